''' <summary>
''' 診断結果（メニューの「診断結果・印刷」→ FrmReport）：面積・壁・劣化度・算定方法が揃うまで断り、
''' 揃えば必要耐力 Qr・保有耐力 P・その他 Qe・低減係数 E・劣化度 D・各階各方向の評点と総合評点を出す。
''' 建物は登録チェックの後ろから用意する：概要は外形ダイアログが残す tINFO、劣化度は劣化度画面を操作し、
''' 面積は面積画面が残す表・配列・面積計に、壁はデータファイル読込（getKabe_Data）と同じ表・列・書式で入れる。
''' 期待値は FrmReport / M_Calc の式から手で求めたもの。
''' </summary>
Public Class ResultTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own menu, which Dispose
    ''' closes and disposes afterwards.
    ''' </summary>
    Private ReadOnly menu As New FrmMenuMain

    Public Sub New()
        releaseGlobals()
        sindanINFO = Nothing
        sindanINFO.sindanNo = "123456"
        sindanINFO.sindanName = "山田太郎"
        getIniDat()
        sindanINFO.sindanDate = Today
        sindanINFO.houkokuDate = Today
        targetFileName = "new"
        menu.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        menu.Close()
        menu.Dispose()
    End Sub

    <Fact>
    Public Sub ResultRefusesUntilAreasWallsDeteriorationAndMethodAreSet()
        ' needT 0 leaves the method unset. Each step below fills in one more input and expects the
        ' next refusal, which shows the order of checks: 1F area, 1F walls, deterioration, then
        ' method.
        Outline(0, 1, 0)
        Assert.StartsWith("1F面積が設定されていません", Refusal())
        Areas("8 6 0 0")
        Assert.StartsWith("1FX方向壁耐力が設定されていません", Refusal())
        Walls({"0 0 4 2"}, {"0 0 3 2"})
        Assert.StartsWith("劣化度が設定されていません", Refusal())
        Rekka()
        Assert.StartsWith("必要耐力算定方法が設定されていません", Refusal())
        ' With two storeys, the missing 2F area is reported ahead of the still-missing method.
        tINFO.FlCnt = 1
        tINFO.FlJudge = True
        Assert.StartsWith("2F面積が設定されていません", Refusal())
        ' Copying the 1F area array passes the 2F area check, so the next refusal is about the 2F
        ' walls.
        flSINFO_2 = flSINFO_1
        Assert.StartsWith("2FX方向壁耐力を設定してから", Refusal())
        tINFO.FlCnt = 0
        ' Back at one storey with Sindan 2, the missing columns are also reported before the
        ' method.
        tINFO.Sindan = 2
        Assert.StartsWith("1FX方向柱耐力が設定されていません", Refusal())
        Assert.Empty(Application.OpenForms.OfType(Of FrmReport))
    End Sub

    ''' <summary>
    ''' 平屋 8×6 m、4分割法・略算法。Qr = 48 × 0.28 = 13.44、側端部 12 m² ずつで各 3.36。
    ''' X：上端 2、下端 8、中央 4 → 充足率 0.60 / 2.38、E = (0.60 + 2.38) / (2 × 2.38) = 0.626；
    ''' Y：左端 6、右端 4、中央 2 → 1.79 / 1.19、E = 1.000。D = 1 − 2/10 = 0.80。
    ''' 評点 X = 14 × 0.626 × 0.80 / 13.44 = 0.52、Y = 12 × 0.80 / 13.44 = 0.71。
    ''' </summary>
    <Fact>
    Public Sub OneStoreyByFourSplitAndSimpleMethodShowsScores()
        Outline(0, 1, 1)
        Areas("8 6 0 0")
        ' Each wall is "X Y length ΣFw", with strength = length × ΣFw. In X, "0 6 1 2" gives 2
        ' above the upper quarter line Y ≥ 4.5, "0 0 4 2" gives 8 below Y ≤ 1.5, and "2 3 2 2"
        ' gives 4 in between, for a total of 14.
        Walls({"0 6 1 2", "0 0 4 2", "2 3 2 2"}, {"0 0 3 2", "8 0 2 2", "4 2 1 2"})
        Rekka()
        Dim s = Result()
        ' Y's E is 1.000, not (1.19 + 1.79) / (2 × 1.79) = 0.83, because both side ratios are
        ' above 1.
        Assert.Equal("在来 4分割 13.44 | 3.36 2.000 0.60 | 3.36 8.000 2.38 | 3.36 6.000 1.79 | 3.36 4.000 1.19 | 0.626 1.000",
                     Shown(s, "lblSindan lblKeisan lblQr1 | lblKaQr1 lblKaPw1 lblKaJ1 | lblKbQr1 lblKbPw1 lblKbJ1 | lblHaQr1 lblHaPw1 lblHaJ1 | lblHbQr1 lblHbPw1 lblHbJ1 | lblXE1 lblYE1"))
        ' lblJPdx1 is P × E × D: 14 × 0.626 × 0.80 = 7.01 in X and 12 × 1.000 × 0.80 = 9.60 in Y.
        ' Qe is 0.00 because no other elements are counted.
        Assert.Equal("13.44 14.00 0.00 0.626 0.80 7.01 0.52 | 13.44 12.00 0.00 1.000 0.80 9.60 0.71 | 0.52",
                     Shown(s, "lblJQrx1 lblJPx1 lblJQex1 lblJEx1 lblJDx1 lblJPdx1 lblJtx1 | lblJQry1 lblJPy1 lblJQey1 lblJEy1 lblJDy1 lblJPdy1 lblJty1 | lblAllResult"))
    End Sub

    ''' <summary>
    ''' 2階建 1F 8×6、2F 6×4、偏心率・精算法。Rf = 24/48 = 0.5 → Rf1 0.7、K 1.44：
    ''' Qr1 = 48 × 0.72 × 0.7 = 24.19、Qr2 = 24 × 0.28 × 1.44 = 9.68。
    ''' 重心 G1 = (1.43·192 + 2.15·72, 1.43·144 + 2.15·48) / (1.43·48 + 2.15·24) = (3.571, 2.571)、G2 = (3, 2)；
    ''' 剛心 S1 = (4, 2)、S2 = (2, 2)；2F Y：e = 1、Kr = 32 + 48、re = √(80/6) = 3.651、Re = 0.274、
    ''' E = 1/(3.33·0.274 + 0.5) = 0.708、評点 = 6 × 0.708 × 0.80 / 9.6768 = 0.35。
    ''' </summary>
    <Fact>
    Public Sub TwoStoreysByEccentricityAndDetailedMethodShowScores()
        Outline(1, 2, 2)
        Areas("8 6 0 0", "6 4 0 0")
        ' The 2F Y walls are 4 at X = 0 and 2 at X = 6, so S2x = (2 × 6) / 6 = 2 against G2x = 3,
        ' giving e = 1. The 1F walls of 6 each at X = 0 and X = 8 put S1x at 4.
        Walls({"0 0 4 2", "0 6 2 2"}, {"0 0 3 2", "8 0 3 2"}, {"0 0 2 2", "0 4 2 2"}, {"0 0 2 2", "6 0 1 2"})
        Rekka()
        Dim s = Result()
        ' For 1F, Kr = 8·2² + 4·4² + 6·4² + 6·4² = 288, so re = √(288/12) = 4.899 in both
        ' directions. Re is 0.571/4.899 = 0.117 and 0.429/4.899 = 0.088, with E 1.000 at both; for
        ' 2F X, re = √(80/8) = 3.162 with e 0.
        Assert.Equal("偏心率 24.19 9.68 | 3.571 2.571 4.000 2.000 0.429 0.571 | 3.000 2.000 2.000 2.000 1.000 0.000 | 4.899 0.117 1.000 4.899 0.088 1.000 | 3.162 0.000 1.000 3.651 0.274 0.708",
                     Shown(s, "lblKeisan lblQr1 lblQr2 | lblGx1 lblGy1 lblSx1 lblSy1 lblex1 lbley1 | lblGx2 lblGy2 lblSx2 lblSy2 lblex2 lbley2 | lblrex1 lblhenx1 lbltex1 lblrey1 lblheny1 lbltey1 | lblrex2 lblhenx2 lbltex2 lblrey2 lblheny2 lbltey2"))
        ' 1F X gives 12 × 0.80 / 24.19 = 0.397, shown as 0.39, and 2F Y's P×E×D of 3.3996 shows as
        ' 3.39. These values are therefore cut, not rounded, to two places.
        Assert.Equal("24.19 12.00 1.000 0.80 0.39 | 24.19 12.00 1.000 0.80 0.39 | 9.68 8.00 1.000 0.80 0.66 | 9.68 6.00 0.708 0.80 3.39 0.35 | 0.35",
                     Shown(s, "lblJQrx1 lblJPx1 lblJEx1 lblJDx1 lblJtx1 | lblJQry1 lblJPy1 lblJEy1 lblJDy1 lblJty1 | lblJQrx2 lblJPx2 lblJEx2 lblJDx2 lblJtx2 | lblJQry2 lblJPy2 lblJEy2 lblJDy2 lblJPdy2 lblJty2 | lblAllResult"))
        ' 地域係数 Z は一度だけ掛かる（Z 0.8：1F 24.19 × 0.8、2F 9.68 × 0.8、平屋 48 × 0.28 × 0.8）
        tINFO.TiikiZ = 0.8D
        ' lblSt is the rate per m² before Z is applied: 0.72 × 0.7 = 0.504 and 0.28 × 1.44 =
        ' 0.403. Then Qr1 = 24.19 × 0.8 = 19.35.
        Assert.Equal("0.50 19.35 0.40 7.74", Shown(Result(), "lblSt1 lblQr1 lblSt2 lblQr2"))
        tINFO.FlCnt = 0
        tINFO.FlJudge = False
        ' Back at one storey the rate is the plain 0.28: 48 × 0.28 × 0.8 = 10.752, shown as 10.75.
        Assert.Equal("0.28 10.75", Shown(Result(), "lblSt1 lblQr1"))
    End Sub

    ''' <summary>
    ''' 2F のその他耐力要素（有開口壁を積算, SonotaT 1）は 2F の4分割線（2F 6×4：Y ≥ 3 / Y ≤ 1、
    ''' X ≤ 1.5 / X ≥ 4.5）で振り分ける。1F の線（Y ≥ 4.5 / Y ≤ 1.5、X ≤ 2 / X ≥ 6）なら逆になる壁を置く。
    ''' 1F の側端部は 2F が掛かる側だけ2階建の率（0.83）、掛からない上端は平屋の率（0.28）。側端部の P = Pw + Pe。
    ''' </summary>
    <Fact>
    Public Sub SecondFloorOtherElementsAreZonedBySecondFloorQuarterLines()
        Outline(1, 1, 1)
        tINFO.FlSonota = True
        tINFO.SonotaT = 1
        Areas("8 6 0 0", "6 4 0 0")
        ' A fifth field of 1 marks an other element. "0 3.5 1 1 1" adds 1 above 2F's Y ≥ 3 but
        ' would be central by 1F's lines. "0 1.2 1.5 1 1" is central for 2F but lies below 1F's Y
        ' ≤ 1.5; in Y, the wall at 4.6 counts as right and the one at 1.8 as central.
        Walls({"0 0 4 2"}, {"0 0 3 2"}, {"0 0 2 2", "0 3.5 1 1 1", "0 1.2 1.5 1 1"}, {"0 0 2 2", "4.6 0 2 1 1", "1.8 0 2.5 1 1"})
        Rekka()
        Dim s = Result()
        Assert.Equal("1.000 0.000 0.000 2.000", Shown(s, "lblKaPe2 lblKbPe2 lblHaPe2 lblHbPe2"))
        ' P = Pw + Pe for each side: top 0 + 1 = 1, bottom 4 + 0 = 4, left 4 + 0 = 4, right 0 + 2
        ' = 2.
        Assert.Equal("1.000 4.000 4.000 2.000", Shown(s, "lblKaP2 lblKbP2 lblHaP2 lblHbP2"))
        ' KaQr1 is 12 m² × 0.28 = 3.36 for the uncovered top, and KbQr1 is 12 × 0.83 = 9.96.
        ' lblJQex2 2.50 sums both X other elements, 1 + 1.5.
        Assert.Equal("3.36 9.96 2.220 2.50", Shown(s, "lblKaQr1 lblKbQr1 lblKaQr2 lblJQex2"))
    End Sub

    ''' <summary>
    ''' 結果画面のリンクは入力画面を開き、閉じると計算し直す（劣化を外せば D = 1.00、評点 X = 14 × 0.626 /
    ''' 13.44 = 0.65）。柱のリンクは在来では断る。図面倍率の欄は 0 なら 25 を入れ、書けば tINFO.Bairitu になる
    ''' （数値でなければ変えない）。
    ''' </summary>
    <Fact>
    Public Sub LinksReopenInputScreensAndRecomputeAndScaleBoxSetsBairitu()
        Outline(0, 1, 1)
        Areas("8 6 0 0")
        Walls({"0 6 1 2", "0 0 4 2", "2 3 2 2"}, {"0 0 3 2", "8 0 2 2", "4 2 1 2"})
        Rekka()
        Dim before, after As Dictionary(Of String, String)
        Dim bairitu As Integer
        ' The FrmReport handler runs first; the FrmRekka handler answers linkRekka, and the OK
        ' answers linkC's refusal.
        Ui.Run(Sub() menu.btnResult.PerformClick(),
               OnDialog(Of FrmReport)(Sub(r)
                                          before = Texts(r)
                                          ' Outline never sets Bairitu, so the 25 read here was
                                          ' filled into tINFO while the report was opening.
                                          bairitu = tINFO.Bairitu
                                          ' Afterwards the report reads D 1.00, because no
                                          ' deterioration points remain once chkR01 is cleared: 1
                                          ' − 0/10.
                                          ClickLink(r.linkRekka)
                                          ClickLink(r.linkC)
                                          ' "-" is not a number and leaves Bairitu unchanged; the
                                          ' full-width "３０" is accepted as 30.
                                          r.txtBairitu.Text = "-"
                                          r.txtBairitu.Text = "３０"
                                          after = Texts(r)
                                          r.Close()
                                      End Sub),
               OnDialog(Of FrmRekka)(Sub(f)
                                         f.chkR01.Checked = False
                                         f.btnSave.PerformClick()
                                     End Sub),
               Answer(DialogResult.OK))
        Assert.Equal("25 0.80 0.52 0.52", Shown(before, "txtBairitu lblJDx1 lblJtx1 lblAllResult"))
        Assert.Equal(25, bairitu)
        Assert.Equal("30 1.00 0.65 0.65", Shown(after, "txtBairitu lblJDx1 lblJtx1 lblAllResult"))
        Assert.StartsWith("柱耐力の設定は伝統工法での診断の場合のみです", Messages.Single())
        Assert.Equal(30, tINFO.Bairitu)
    End Sub

    ''' <summary>
    ''' 新規（releaseGlobals）は前の建物の三角形面積・斜め壁・柱を残さず、伝統の柱画面は空の表で開く。
    ''' </summary>
    <Fact>
    Public Sub NewDataForgetsTrianglesDiagonalWallsAndColumnsAndColumnScreenOpens()
        Outline(0, 1, 1)
        tINFO.Sindan = 2
        Areas("8 6 0 0")
        Walls({"0 0 4 2"}, {"0 0 3 2"})
        ' A 3-4-5 right triangle, together with a diagonal wall row and a column row below, gives
        ' releaseGlobals something to drop in each kind of data.
        flTRSINFO_1 = {New FLOOR_TR With {.x2 = 3, .y3 = 4, .la = 3, .lb = 4, .lc = 5}}
        Wdt_N1.Rows.Add(1, "0.000", "0.000", "1.000", "1.000")
        Cds_X1 = New DataSet("X1")
        Cdt_X1 = Cds_X1.Tables.Add("X1")
        setCDt(Cdt_X1)
        Cdt_X1.Rows.Add("1", "0.00", "0.00", "105", "1.0", "1.0", "1.00", "0")

        releaseGlobals()

        Assert.True(flTRSINFO_1 Is Nothing AndAlso STRds01 Is Nothing AndAlso STRdt01 Is Nothing AndAlso
                    Wds_N1 Is Nothing AndAlso Wdt_N1 Is Nothing AndAlso Cds_X1 Is Nothing AndAlso Cdt_X1 Is Nothing)
        Outline(0, 1, 1)
        tINFO.Sindan = 2
        Ui.Run(Sub() menu.btnGHashira.PerformClick(), OnDialog(Of FrmCT)(Sub(f) f.Close()))
        Assert.Empty(Messages)
        ' Cdt_X1 was Nothing after releaseGlobals, so this empty table was created by opening
        ' FrmCT.
        Assert.Equal(0, Cdt_X1.Rows.Count)
    End Sub

    ''' <summary>
    ''' プレビュー：PDF\＜物件名＞＜日時＞.pdf を書き、建物名と評点がそのページに出る。
    ''' </summary>
    <Fact>
    Public Sub PreviewWritesPdfReportWithBuildingAndScores()
        Outline(0, 1, 1)
        Areas("8 6 0 0")
        Walls({"0 6 1 2", "0 0 4 2", "2 3 2 2"}, {"0 0 3 2", "8 0 2 2", "4 2 1 2"})
        Rekka()
        targetFileName = IO.Path.Combine(Application.StartupPath, "試験邸.xlsx")
        sindanINFO.genchouName = "調査一郎" : sindanINFO.genchouNo = "123456"
        sindanINFO.kenshuName = "検収花子" : sindanINFO.kenshuNo = "654321"
        sindanINFO.soudanNo1 = "111111"
        ' This goes one second back so that a file stamped in the same second as the click still
        ' counts.
        Dim started = Now.AddSeconds(-1)
        Ui.Run(Sub() menu.btnResult.PerformClick(),
               OnDialog(Of FrmReport)(Sub(r)
                                          r.btnPreview.PerformClick()
                                          r.Close()
                                      End Sub))
        ' Only files written since started count; Single fails if the preview wrote no file or
        ' more than one.
        Dim pdf = IO.Directory.GetFiles(DRADETIX_PrintPdfFile, "試験邸*.pdf").Single(Function(f) IO.File.GetLastWriteTime(f) >= started)
        ' pdftotext with "-" prints the PDF text to standard output, which is read here in full;
        ' the path is passed with forward slashes.
        Dim text = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf.Replace("\", "/") & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
        Assert.Contains("試験邸", text)
        Assert.Contains("0.52", text)
        Assert.Contains("0.71", text)
    End Sub

    ''' <summary>建物概要：外形ダイアログ（FrmInfo）が残す tINFO。</summary>
    Private Sub Outline(ByVal flCnt As Integer, ByVal keisan As Integer, ByVal needT As Integer)
        tINFO.Name = "試験邸"
        tINFO.Tiku = "30"
        tINFO.FlCnt = flCnt
        ' FlJudge is set only for two storeys (flCnt 1). Sindan 1 is conventional construction,
        ' for which the column button refuses.
        tINFO.FlJudge = (flCnt = 1)
        tINFO.Siyou = 0
        tINFO.TiikiZ = 1
        tINFO.Jiban = 0
        tINFO.KonStc = 1
        tINFO.Keijou1 = 2
        tINFO.Keijou2 = 2
        tINFO.Yuka = 0
        tINFO.strKiso = tInfo_KisoCode(0)
        tINFO.strYuka = tInfo_YukaCode(0)
        tINFO.Yane = 0
        tINFO.Sindan = 1
        tINFO.Keisan = keisan
        tINFO.NeedTHouhou = needT
    End Sub

    ''' <summary>
    ''' 面積：面積画面（FrmNeedS）が残す表・配列・面積計に、各階1つの矩形 "a b lx ly" を入れる
    ''' （1つ目が1F、2つ目が2F）。Mono では面積画面が空の表で開くと DataGrid 設定エラーを出すため画面は通さない。
    ''' </summary>
    Private Sub Areas(ByVal ParamArray floors() As String)
        For i = 0 To floors.Length - 1
            ' The fields are a, b, lx and ly, so "8 6 0 0" is an 8 × 6 m rectangle at the origin
            ' with an area of 48.
            Dim v = floors(i).Split(" "c).Select(Function(t) CDec(t)).ToArray()
            Dim ds As New DataSet("SGD" & (i + 1))
            Dim dt = ds.Tables.Add("SGD" & (i + 1))
            For Each c In {"a", "b", "lx", "ly", "bal", "S"}
                dt.Columns.Add(c, GetType(String))
            Next
            ' bal is left empty and S is a × b; the triangle table below gets columns but no rows.
            dt.Rows.Add(ketaMake(v(0), 3), ketaMake(v(1), 3), ketaMake(v(2), 3), ketaMake(v(3), 3), "", ketaMake(v(0) * v(1), 3))
            Dim trs As New DataSet("STRGD" & (i + 1))
            Dim tr = trs.Tables.Add("STRGD" & (i + 1))
            For Each c In {"x1", "y1", "x2", "y2", "x3", "y3", "la", "lb", "lc", "S"}
                tr.Columns.Add(c, GetType(String))
            Next
            Dim fl = {New FLOOR_S With {.la = v(0), .lb = v(1), .lx = v(2), .ly = v(3), .lxe = v(2) + v(0), .lye = v(3) + v(1), .bal = ""}}
            ' Index 0 fills the 1F variables and any later index fills the 2F ones, so a third
            ' string would overwrite the second.
            If i = 0 Then
                Sds01 = ds : Sdt01 = dt : STRds01 = trs : STRdt01 = tr
                flSINFO_1 = fl
                needTINFO.S1 = v(0) * v(1)
            Else
                Sds02 = ds : Sdt02 = dt : STRds02 = trs : STRdt02 = tr
                flSINFO_2 = fl
                needTINFO.S2 = v(0) * v(1)
            End If
        Next
    End Sub

    ''' <summary>劣化度画面：存在 2+2+2+4 点、劣化 2 点 → D = 0.80。</summary>
    Private Sub Rekka()
        Ui.Run(Sub() menu.btnGRekka.PerformClick(),
               OnDialog(Of FrmRekka)(Sub(f)
                                         f.chkS01.Checked = True
                                         f.chkS02.Checked = True
                                         f.chkS03.Checked = True
                                         f.chkS04.Checked = True
                                         f.chkR01.Checked = True
                                         f.btnSave.PerformClick()
                                     End Sub))
    End Sub

    ''' <summary>
    ''' 壁をデータファイル読込と同じ表・列・書式で入れる。1壁 = "X Y 壁長 ΣFw [壁種別]"、基礎・床Ⅰ
    ''' （Kj 1.00）なので耐力 = ΣFw × 壁長。読込と同じく最後に reCalcWallData を通す。
    ''' </summary>
    Private Sub Walls(ByVal x1 As String(), ByVal y1 As String(), Optional ByVal x2 As String() = Nothing, Optional ByVal y2 As String() = Nothing)
        ' Each call builds fresh DataSets, so walls from an earlier call do not remain; the N
        ' tables get columns but no rows.
        setFval()
        setKjList()
        Wds_X1 = New DataSet("X1")
        Wdt_X1 = WallTable(Wds_X1, x1)
        Wds_Y1 = New DataSet("Y1")
        Wdt_Y1 = WallTable(Wds_Y1, y1)
        Wds_N1 = New DataSet("N1")
        Wdt_N1 = Wds_N1.Tables.Add("N1")
        setNwallSeiDt(Wdt_N1)
        If x2 IsNot Nothing Then
            Wds_X2 = New DataSet("X2")
            Wdt_X2 = WallTable(Wds_X2, x2)
            Wds_Y2 = New DataSet("Y2")
            Wdt_Y2 = WallTable(Wds_Y2, y2)
            Wds_N2 = New DataSet("N2")
            Wdt_N2 = Wds_N2.Tables.Add("N2")
            setNwallSeiDt(Wdt_N2)
        End If
        reCalcWallData()
    End Sub

    Private Function WallTable(ByVal ds As DataSet, ByVal walls As String()) As DataTable
        Dim dt = ds.Tables.Add(ds.DataSetName)
        setWallDt(dt)
        For Each w In walls
            Dim v = w.Split(" "c)
            ' A fifth field gives the wall type; with only four fields the type is 0.
            Dim wType = If(v.Length > 4, CInt(v(4)), 0)
            Dim row = dt.NewRow
            ' String columns start as "", so columns not set below are not left DBNull.
            For Each c As DataColumn In dt.Columns
                If c.DataType Is GetType(String) Then row(c) = ""
            Next
            row("Wname") = dt.Rows.Count + 1
            row("Wx") = ketaMake(v(0), 3)
            row("Wy") = ketaMake(v(1), 3)
            row("Wlen") = ketaMake(v(2), 3)
            row("SumC") = v(3)
            row("Kiso") = tInfo_KisoCode(0)
            row("Yuka") = tInfo_YukaCode(0)
            row("fVal") = "1.00"
            ' pwi = length × ΣFw; for example, "4.6 0 2 1 1" gives 2 × 1 = 2.00.
            row("pwi") = Format(Val(v(2)) * Val(v(3)), "##0.00")
            row("Wtype") = wType
            row("WtypeName") = kabeInfo_wType(wType)
            row("Ktype") = 0
            row("KtypeName") = kabeInfo_kType(0)
            row("aw") = 0
            row("KanaRate2") = 0
            dt.Rows.Add(row)
        Next
        Return dt
    End Function

    ''' <summary>「診断結果・印刷」を押し、断りのメッセージを返す。</summary>
    Private Function Refusal() As String
        ' One OK answers the refusal; Single fails if the click showed no message or more than
        ' one.
        Ui.Run(Sub() menu.btnResult.PerformClick(), Answer(DialogResult.OK))
        Return Messages.Single()
    End Function

    ''' <summary>「診断結果・印刷」を押し、結果画面の表示を読んで閉じる。</summary>
    Private Function Result() As Dictionary(Of String, String)
        Dim s As Dictionary(Of String, String) = Nothing
        Ui.Run(Sub() menu.btnResult.PerformClick(),
               OnDialog(Of FrmReport)(Sub(r)
                                          s = Texts(r)
                                          r.Close()
                                      End Sub))
        Assert.Empty(Messages)
        Return s
    End Function

    Private Shared Function Texts(ByVal top As Control) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        ' walk is declared as Nothing first so that the lambda can call itself through walk.
        Dim walk As Action(Of Control) = Nothing
        walk = Sub(c)
                   For Each ch As Control In c.Controls
                       ' Only named controls are kept, from any depth; if a name repeats, the last
                       ' text found is kept.
                       If ch.Name <> "" Then d(ch.Name) = ch.Text
                       walk(ch)
                   Next
               End Sub
        walk(top)
        Return d
    End Function

    ''' <summary>名前を空白で区切って並べた表示（"|" はそのまま）。</summary>
    Private Shared Function Shown(ByVal s As Dictionary(Of String, String), ByVal names As String) As String
        ' A name that is not in the dictionary throws KeyNotFoundException, so a missing label
        ' fails the test.
        Return String.Join(" ", names.Split(" "c).Select(Function(n) If(n = "|", n, s(n))))
    End Function
End Class
