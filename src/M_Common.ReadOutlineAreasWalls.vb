' Moves survey data between an Excel workbook and the module's shared state. Two routines write
' degradation flags and ground/terrain text into a sheet. The rest read the building outline, the
' floor areas and the wall tables back into tINFO, sindanINFO, needTINFO, the floor arrays and
' DataTables. Each Function catches its own exceptions, logs them through C_Trace.LogOut and
' returns False, while the two area Subs log and swallow theirs. Second-floor areas and walls are
' read only when tINFO.FlCnt equals 1, so getInfoGen_Data has to fill tINFO before getMenseki_Data
' or getKabe_Data runs.
Option Strict Off
Imports Microsoft.Office.Interop

Partial Module M_Common
    '***************************************
    '*  グローバル変数の定義
    '***************************************
    '全体情報ワーク

    '地盤・地形情報・その他メモ

#Region "目視図面　標題データ作成"
    ''' <summary>
    ''' [目視劣化情報(1_kashi_1_1)]
    ''' </summary>
    Private Function setRekka_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Const xlPHead As Integer = 4
        Const xlPHead_R As Integer = 5

        ' setRekkaSdat is called before the writes and outside the Try, so an exception it raises
        ' goes to the caller instead of being logged here.
        setRekkaSdat() '対象がどれか調べる

        Try
            ' All values go to column 5 starting at row 4. SdatFlag(0..12) fill rows 4–16 and
            ' RdatFlag(0..12) fill rows 17–29; for example, RdatFlag(0) lands at row 4+13 = 17.
            setDatatoCell(xlSheet, xlPHead, xlPHead_R, SdatFlag(0), False)
            setDatatoCell(xlSheet, xlPHead + 1, xlPHead_R, SdatFlag(1), False)
            setDatatoCell(xlSheet, xlPHead + 2, xlPHead_R, SdatFlag(2), False)
            setDatatoCell(xlSheet, xlPHead + 3, xlPHead_R, SdatFlag(3), False)
            setDatatoCell(xlSheet, xlPHead + 4, xlPHead_R, SdatFlag(4), False)
            setDatatoCell(xlSheet, xlPHead + 5, xlPHead_R, SdatFlag(5), False)
            setDatatoCell(xlSheet, xlPHead + 6, xlPHead_R, SdatFlag(6), False)
            setDatatoCell(xlSheet, xlPHead + 7, xlPHead_R, SdatFlag(7), False)
            setDatatoCell(xlSheet, xlPHead + 8, xlPHead_R, SdatFlag(8), False)
            setDatatoCell(xlSheet, xlPHead + 9, xlPHead_R, SdatFlag(9), False)
            setDatatoCell(xlSheet, xlPHead + 10, xlPHead_R, SdatFlag(10), False)
            setDatatoCell(xlSheet, xlPHead + 11, xlPHead_R, SdatFlag(11), False)
            setDatatoCell(xlSheet, xlPHead + 12, xlPHead_R, SdatFlag(12), False)
            setDatatoCell(xlSheet, xlPHead + 13, xlPHead_R, RdatFlag(0), False)
            setDatatoCell(xlSheet, xlPHead + 14, xlPHead_R, RdatFlag(1), False)
            setDatatoCell(xlSheet, xlPHead + 15, xlPHead_R, RdatFlag(2), False)
            setDatatoCell(xlSheet, xlPHead + 16, xlPHead_R, RdatFlag(3), False)
            setDatatoCell(xlSheet, xlPHead + 17, xlPHead_R, RdatFlag(4), False)
            setDatatoCell(xlSheet, xlPHead + 18, xlPHead_R, RdatFlag(5), False)
            setDatatoCell(xlSheet, xlPHead + 19, xlPHead_R, RdatFlag(6), False)
            setDatatoCell(xlSheet, xlPHead + 20, xlPHead_R, RdatFlag(7), False)
            setDatatoCell(xlSheet, xlPHead + 21, xlPHead_R, RdatFlag(8), False)
            setDatatoCell(xlSheet, xlPHead + 22, xlPHead_R, RdatFlag(9), False)
            setDatatoCell(xlSheet, xlPHead + 23, xlPHead_R, RdatFlag(10), False)
            setDatatoCell(xlSheet, xlPHead + 24, xlPHead_R, RdatFlag(11), False)
            setDatatoCell(xlSheet, xlPHead + 25, xlPHead_R, RdatFlag(12), False)
        Catch ex As Exception
            ' A failed write skips every later row, so those cells keep their earlier contents.
            C_Trace.LogOut("ER", "劣化度出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' [目視地盤・地形情報(1_kashi_1_1_10)]
    ''' </summary>
    Private Function setJibanTikei_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        ' Ground and terrain items use rows 37–42 of column 5, below rows 4–29 used by
        ' setRekka_Data, so the two blocks do not overlap on one sheet.
        Const xlPHead As Integer = 37
        Const xlPHead_R As Integer = 5

        'データ取得
        Try
            setDatatoCell(xlSheet, xlPHead, xlPHead_R, jibanINFO.jibanName, False) '地盤区分
            setDatatoCell(xlSheet, xlPHead + 1, xlPHead_R, jibanINFO.jibanTxt, False) '地盤詳細
            setDatatoCell(xlSheet, xlPHead + 2, xlPHead_R, jibanINFO.tikeiName, False) '地形区分
            setDatatoCell(xlSheet, xlPHead + 3, xlPHead_R, jibanINFO.tikeiTxt, False) '地形詳細
            setDatatoCell(xlSheet, xlPHead + 4, xlPHead_R, jibanINFO.kisoName, False) '基礎形式
            setDatatoCell(xlSheet, xlPHead + 5, xlPHead_R, jibanINFO.kisoTxt, False) '基礎形式詳細
        Catch ex As Exception
            C_Trace.LogOut("ER", "地盤・地形情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True
    End Function
#End Region

#Region "Sheet②len_s　面積データ算出"
    ''' <summary>
    ''' [プロジェクト情報入力(1_0_1_1)]
    ''' 必要項目(別紙２で使用するデータ)を取得
    ''' </summary>
    ''' <remarks>
    ''' 参照：sub GetInfoGen()
    ''' </remarks>
    Private Function getInfoGen_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        '******************************************
        '   Beginning Row/Col
        '******************************************
        Const xlPHead As Integer = 4
        ' Every value is read from column 2. Items 0–29 sit at rows 4–33, the survey fields at
        ' fixed rows 37–54, and the evaluation values at rows 58–68.
        Const xlColPosi As Integer = 2

        '各項目値取得
        Try
            tINFO.Name = getDatatoCell(xlSheet, xlPHead + 0, xlColPosi, "")  '物件名
            tINFO.Place = getDatatoCell(xlSheet, xlPHead + 1, xlColPosi, "")  '所在地
            tINFO.tYear = getDatatoCell(xlSheet, xlPHead + 2, xlColPosi, "")  '建築年
            tINFO.Wareki = getDatatoCell(xlSheet, xlPHead + 3, xlColPosi, "")  '和暦
            tINFO.Tiku = getDatatoCell(xlSheet, xlPHead + 4, xlColPosi, "")  '地区区分
            tINFO.tMonth = getDatatoCell(xlSheet, xlPHead + 5, xlColPosi, "")  '建築月
            ' CInt, CDec and CBool throw on text they cannot convert, including an empty string. A
            ' bad cell therefore ends the read with False, while fields assigned above keep their
            ' new values.
            tINFO.FlCnt = CInt(getDatatoCell(xlSheet, xlPHead + 6, xlColPosi, ""))  '階数: strFlCntからNoに変更
            tINFO.Siyou = CInt(getDatatoCell(xlSheet, xlPHead + 7, xlColPosi, ""))    '仕様
            tINFO.TiikiZ = CDec(getDatatoCell(xlSheet, xlPHead + 8, xlColPosi, ""))   '地域係数
            tINFO.Jiban = CInt(getDatatoCell(xlSheet, xlPHead + 9, xlColPosi, ""))  '地盤
            tINFO.Keijou1 = CInt(getDatatoCell(xlSheet, xlPHead + 10, xlColPosi, ""))  '形状比（X方向）
            tINFO.Keijou2 = CInt(getDatatoCell(xlSheet, xlPHead + 11, xlColPosi, ""))  '形状比（Y方向）
            tINFO.Keijou3 = CInt(getDatatoCell(xlSheet, xlPHead + 12, xlColPosi, ""))  '形状比（両方向）
            tINFO.SnowH = CDec(getDatatoCell(xlSheet, xlPHead + 13, xlColPosi, ""))   '多雪区域
            tINFO.SnowVal = CDec(getDatatoCell(xlSheet, xlPHead + 14, xlColPosi, ""))   '積雪深
            tINFO.KonStc = CInt(getDatatoCell(xlSheet, xlPHead + 15, xlColPosi, ""))  '構造種別
            tINFO.Kiso = CInt(getDatatoCell(xlSheet, xlPHead + 16, xlColPosi, ""))  '基礎

            tINFO.Yuka = CInt(getDatatoCell(xlSheet, xlPHead + 17, xlColPosi, ""))  '床
            tINFO.Sindan = CInt(getDatatoCell(xlSheet, xlPHead + 18, xlColPosi, ""))  '診断
            tINFO.Keisan = CInt(getDatatoCell(xlSheet, xlPHead + 19, xlColPosi, ""))  '計算

            tINFO.strFlCnt = getDatatoCell(xlSheet, xlPHead + 20, xlColPosi, "")  '階数
            ' Only this exact spelling is rewritten; any other floor-count text is kept as read.
            If tINFO.strFlCnt = "二階建て" Then tINFO.strFlCnt = "2階建て"

            tINFO.strSiyou = getDatatoCell(xlSheet, xlPHead + 21, xlColPosi, "")  '仕様の文字列
            tINFO.strKiso = getDatatoCell(xlSheet, xlPHead + 22, xlColPosi, "")  '基礎形式の文字列
            tINFO.strYuka = getDatatoCell(xlSheet, xlPHead + 23, xlColPosi, "")  '床のタイプの文字列

            tINFO.Yane = CInt(getDatatoCell(xlSheet, xlPHead + 24, xlColPosi, ""))  '屋根
            tINFO.Zoukai = CInt(getDatatoCell(xlSheet, xlPHead + 25, xlColPosi, ""))  '増改築
            tINFO.ZoukaiYear = getDatatoCell(xlSheet, xlPHead + 26, xlColPosi, "")  '増改築年

            ' An empty flag cell is mapped to False explicitly, because CBool of an empty string
            ' throws instead of returning False.
            If getDatatoCell(xlSheet, xlPHead + 27, xlColPosi, "") = "" Then
                tINFO.FlJudge = False
            Else
                tINFO.FlJudge = CBool(getDatatoCell(xlSheet, xlPHead + 27, xlColPosi, ""))  'フラッグ判定
            End If

            tINFO.Place2 = getDatatoCell(xlSheet, xlPHead + 28, xlColPosi, "")  '住所（ふりがな）

            '所見・診断
            If IsDate(getDatatoCell(xlSheet, 37, xlColPosi, "")) Then
                sindanINFO.sindanDate = CDate(getDatatoCell(xlSheet, 37, xlColPosi, ""))  '診断日
            End If
            sindanINFO.sindanSonota = getDatatoCell(xlSheet, 45, xlColPosi, "")  '診断実施時報告-○-その他
            sindanINFO.hokyoPlan = getDatatoCell(xlSheet, 47, xlColPosi, "")  '特に危険な区域にあって補強を行わない計画にある場合
            If IsDate(getDatatoCell(xlSheet, 48, xlColPosi, "")) Then
                sindanINFO.houkokuDate = CDate(getDatatoCell(xlSheet, 48, xlColPosi, ""))  '報告日
            End If
            sindanINFO.chouName = getDatatoCell(xlSheet, 49, xlColPosi, "")
            sindanINFO.nyuName = getDatatoCell(xlSheet, 51, xlColPosi, "")
            sindanINFO.soudanNo2 = getDatatoCell(xlSheet, 52, xlColPosi, "")
            sindanINFO.kenName = getDatatoCell(xlSheet, 53, xlColPosi, "")
            sindanINFO.soudanNo3 = getDatatoCell(xlSheet, 54, xlColPosi, "")

            '宝塚・芦屋市補正
            If getDatatoCell(xlSheet, xlPHead + 29, xlColPosi, "") = "" Then
                ' An empty multiplier cell falls back to 25; a non-empty one must hold an integer
                ' or the whole read fails.
                tINFO.Bairitu = 25
            Else
                tINFO.Bairitu = CInt(getDatatoCell(xlSheet, xlPHead + 29, xlColPosi, ""))  '倍率
            End If

            tINFO.NeedTHouhou = CInt(getDatatoCell(xlSheet, xlPHead + 54, xlColPosi, "0"))  '必要評価点の採用(1階建て、外側 (H.O.K)）
            tINFO.FlSonota = CBool(getDatatoCell(xlSheet, xlPHead + 55, xlColPosi, "0"))
            tINFO.SonotaT = CInt(getDatatoCell(xlSheet, xlPHead + 56, xlColPosi, "0"))  '必要耐震性能指標(その他)
            tINFO.FlMukX1 = CBool(getDatatoCell(xlSheet, xlPHead + 57, xlColPosi, "0"))  '無補強紙や木造の場合X方向
            tINFO.FlMukY1 = CBool(getDatatoCell(xlSheet, xlPHead + 58, xlColPosi, "0"))  '無補強紙や木造の場合Y方向
            tINFO.FlMukX2 = CBool(getDatatoCell(xlSheet, xlPHead + 59, xlColPosi, "0"))
            tINFO.FlMukY2 = CBool(getDatatoCell(xlSheet, xlPHead + 60, xlColPosi, "0"))
            tINFO.AwX1 = CSng(getDatatoCell(xlSheet, xlPHead + 61, xlColPosi, "0"))  '各階上部構造評点(1階X方向)
            tINFO.AwY1 = CSng(getDatatoCell(xlSheet, xlPHead + 62, xlColPosi, "0"))  '各階上部構造評点(1階Y方向)
            tINFO.AwX2 = CSng(getDatatoCell(xlSheet, xlPHead + 63, xlColPosi, "0"))  '各階上部構造評点(2階X方向)
            tINFO.AwY2 = CSng(getDatatoCell(xlSheet, xlPHead + 64, xlColPosi, "0"))  '各階上部構造評点(2階Y方向)
        Catch ex As Exception
            C_Trace.LogOut("ER", "建物概要データ取得時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' 各階の面積データ（別紙２）を取得
    ''' </summary>
    Public Function getMenseki_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        '面積算出動作
        Try
            ' Both first-floor arrays are reset to one element. The detail subs grow them from
            ' index 0, so the first data row overwrites that element, and it stays as a default
            ' element when no rows are found.
            ReDim flSINFO_1(0) '1階用を確保
            Dim counts As Integer = tINFO.FlCnt '階数を取得

            ReDim flTRSINFO_1(0)

            'テーブル生成
            Sds01 = New DataSet("SGD1")
            ' Fresh DataSets replace any tables from an earlier read, so the column names added by
            ' the detail subs cannot clash with existing ones.
            Sdt01 = Sds01.Tables.Add("SGD1")

            '1階の面積データを取得
            Call setMensekiDetail(1, xlSheet)

            ' setTRMensekiDetail must follow setMensekiDetail for the same floor. The first
            ' assigns needTINFO.S1 and the second adds the triangle areas to it, so the reverse
            ' order would lose the triangle total.
            STRds01 = New DataSet("STRGD1")
            STRdt01 = STRds01.Tables.Add("STRGD1")

            '耐震壁面積
            Call setTRMensekiDetail(1, xlSheet)

            ' Second-floor data is read only when tINFO.FlCnt equals 1. Any other value jumps to
            ' the label and returns True with only first-floor data loaded.
            If counts <> 1 Then GoTo Exit_getMenseki_Data

            '2階の面積データを取得
            ReDim flSINFO_2(0)

            Sds02 = New DataSet("SGD2")
            Sdt02 = Sds02.Tables.Add("SGD2")
            Call setMensekiDetail(2, xlSheet)

            ReDim flTRSINFO_2(0)

            '耐震壁面積
            STRds02 = New DataSet("STRGD2")
            STRdt02 = STRds02.Tables.Add("STRGD2")
            Call setTRMensekiDetail(2, xlSheet)

        Catch ex As Exception
            ' Errors inside setMensekiDetail and setTRMensekiDetail are logged there and not
            ' rethrown, so they never reach this Catch and the function still returns True.
            C_Trace.LogOut("ER", "面積データ取得時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

Exit_getMenseki_Data:
        Return True
    End Function

    ''' <summary>
    ''' 取得した床面積データを計算書シート(別紙２)へのデータのセット
    ''' </summary>
    Private Sub setMensekiDetail(ByVal flNo As Integer, ByVal xlSheet As Excel.Worksheet)
        Dim xlLPHead As Integer
        Const xlPHead_R As Integer = 7
        Dim wSINFO As FLOOR_S() = Nothing
        Dim wSdt As DataTable = Nothing

        Dim flCnt As Integer

        Dim r_sMS As Decimal
        Dim r_exMS As Decimal '手計算用面積データ

        Try
            ' Floor 1 reads from sheet row 5 and floor 2 from row 48. Any other flNo leaves wSdt
            ' as Nothing, so the Columns.Add below throws and the error is only logged.
            If flNo = 1 Then
                wSINFO = flSINFO_1
                wSdt = Sdt01
                xlLPHead = 5
            ElseIf flNo = 2 Then
                xlLPHead = 48
                wSINFO = flSINFO_2
                wSdt = Sdt02
            End If

            '床面積データテーブル見出しをセット
            With wSdt
                .Columns.Add("a", Type.GetType("System.String"))        '見出しの設定
                .Columns.Add("b", Type.GetType("System.String"))
                .Columns.Add("lx", Type.GetType("System.String"))
                .Columns.Add("ly", Type.GetType("System.String"))
                .Columns.Add("bal", Type.GetType("System.String"))
                .Columns.Add("S", Type.GetType("System.String"))
            End With

            '面積データを取得
            For i As Integer = xlLPHead To xlLPHead + 25
                ' At most 26 rows are read: rows 5–30 for floor 1 and rows 48–73 for floor 2. The
                ' loop stops at the first row whose column-7 cell is empty, so a blank row hides
                ' every row below it.
                If getDatatoCell(xlSheet, i, xlPHead_R, "") = "" Then
                    Exit For
                End If
                Dim mS As Decimal
                Dim myRow As DataRow
                ' The working array grows by one element per row, so flCnt is both the number of
                ' rows read and the next free index.
                ReDim Preserve wSINFO(flCnt)
                With wSINFO(flCnt)
                    .la = CDec(getDatatoCell(xlSheet, i, xlPHead_R, ""))
                    .lb = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 1, ""))
                    .lx = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 2, ""))
                    .ly = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 3, ""))
                    .lxe = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 4, ""))
                    .lye = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 5, ""))
                    .bal = getDatatoCell(xlSheet, i, xlPHead_R + 6, "")

                    myRow = wSdt.NewRow()
                    myRow("a") = ketaMake(.la, 3)
                    myRow("b") = ketaMake(.lb, 3)
                    myRow("lx") = ketaMake(.lx, 3)
                    myRow("ly") = ketaMake(.ly, 3)
                    myRow("bal") = .bal

                    ' A non-empty bal cell counts the rectangle at 40 percent. For example, la
                    ' 2.73 and lb 3.64 give 9.9372, or 3.97488 with bal set. Only la and lb enter
                    ' the area; lx, ly, lxe and lye are stored but not used here.
                    If .bal <> "" Then
                        mS = CDec(.la * .lb * 0.4)
                    Else
                        mS = .la * .lb
                    End If
                End With
                myRow("S") = ketaMake(mS, 3)
                r_sMS += mS
                wSdt.Rows.Add(myRow)

                flCnt += 1
            Next

            ' The hand-calculated area comes from column 8 of row 30 for floor 1 or row 73 for
            ' floor 2, and stays 0 when that cell is empty.
            If flNo = 1 Then
                '計算書に手計算用面積を出力
                If getDatatoCell(xlSheet, 30, 8, "") <> "" Then     '左側bal7
                    r_exMS = CDec(getDatatoCell(xlSheet, 30, 8, ""))
                End If
                ' The module array and the needTINFO totals are updated only after the loop
                ' finishes. An exception during reading leaves them as they were before this call,
                ' because ReDim Preserve has been growing a new array.
                flSINFO_1 = wSINFO
                needTINFO.S1 = r_sMS
                needTINFO.S1_ex = r_exMS

            ElseIf flNo = 2 Then
                '計算書に手計算用面積を出力
                If getDatatoCell(xlSheet, 73, 8, "") <> "" Then     '左側bal7
                    r_exMS = CDec(getDatatoCell(xlSheet, 73, 8, ""))
                End If
                flSINFO_2 = wSINFO
                needTINFO.S2 = r_sMS
                needTINFO.S2_ex = r_exMS
            End If
        Catch ex As Exception
            C_Trace.LogOut("ER", "面積データ（画面）情報をセット時にエラーが発生しました。詳細：" & ex.Message, True)
        End Try
    End Sub

    Private Sub setTRMensekiDetail(ByVal flNo As Integer, ByVal xlSheet As Excel.Worksheet)
        Dim xlLPHead As Integer
        Const xlPHead_R As Integer = 45
        Dim wTRSINFO As FLOOR_TR() = Nothing
        Dim wSTRdt As DataTable = Nothing

        Dim flCnt As Integer
        Dim r_sMS As Decimal

        Try
            ' Triangle rows start at column 45 and number at most 11: rows 5–15 for floor 1 and
            ' rows 27–37 for floor 2. Reading ends at the first empty x1 cell, and an unexpected
            ' flNo leaves wSTRdt as Nothing, so the Columns.Add below throws and the error is
            ' logged.
            If flNo = 1 Then
                wTRSINFO = flTRSINFO_1
                wSTRdt = STRdt01
                xlLPHead = 5
            ElseIf flNo = 2 Then
                xlLPHead = 27
                wTRSINFO = flTRSINFO_2
                wSTRdt = STRdt02
            End If

            '耐震壁面積データテーブル見出しをセット
            With wSTRdt
                .Columns.Add("x1", Type.GetType("System.String"))        '見出しの設定
                .Columns.Add("y1", Type.GetType("System.String"))
                .Columns.Add("x2", Type.GetType("System.String"))
                .Columns.Add("y2", Type.GetType("System.String"))
                .Columns.Add("x3", Type.GetType("System.String"))
                .Columns.Add("y3", Type.GetType("System.String"))
                .Columns.Add("la", Type.GetType("System.String"))
                .Columns.Add("lb", Type.GetType("System.String"))
                .Columns.Add("lc", Type.GetType("System.String"))
                .Columns.Add("S", Type.GetType("System.String"))
            End With

            '面積データを取得
            For i As Integer = xlLPHead To xlLPHead + 10
                If getDatatoCell(xlSheet, i, xlPHead_R, "") = "" Then
                    Exit For
                End If
                ReDim Preserve wTRSINFO(flCnt)
                With wTRSINFO(flCnt)
                    ' The vertex coordinates are stored and shown in the table but do not enter
                    ' the area; only la, lb and lc do.
                    .x1 = CDec(getDatatoCell(xlSheet, i, xlPHead_R, ""))
                    .y1 = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 1, ""))
                    .x2 = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 2, ""))
                    .y2 = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 3, ""))
                    .x3 = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 4, ""))
                    .y3 = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 5, ""))
                    .la = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 6, ""))
                    .lb = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 7, ""))
                    .lc = CDec(getDatatoCell(xlSheet, i, xlPHead_R + 8, ""))

                    Dim a, b, c, s As Decimal

                    a = .la
                    b = .lb
                    c = .lc
                    s = (a + b + c) / 2

                    ' Heron's formula gives the triangle area from its three sides. For sides 3, 4
                    ' and 5, s = 6 and the area is √(6·3·2·1) = 6. Math.Sqrt works in Double, so
                    ' the product is converted and the root converted back to Decimal. Sides
                    ' that cannot form a triangle give area 0.
                    Dim ms As Decimal = CDec(Math.Sqrt(Math.Max(0D, s * (s - a) * (s - b) * (s - c))))
                    r_sMS += ms  '面積

                    Dim myRow As DataRow
                    myRow = wSTRdt.NewRow()
                    myRow("x1") = ketaMake(.x1, 3)
                    myRow("y1") = ketaMake(.y1, 3)
                    myRow("x2") = ketaMake(.x2, 3)
                    myRow("y2") = ketaMake(.y2, 3)
                    myRow("x3") = ketaMake(.x3, 3)
                    myRow("y3") = ketaMake(.y3, 3)
                    myRow("la") = ketaMake(.la, 3)
                    myRow("lb") = ketaMake(.lb, 3)
                    myRow("lc") = ketaMake(.lc, 3)
                    myRow("S") = ketaMake(ms, 3)
                    wSTRdt.Rows.Add(myRow)
                End With
                flCnt += 1
            Next

            If flNo = 1 Then
                ' The triangle total is added to the rectangle total that setMensekiDetail left in
                ' needTINFO, so running this sub twice for one floor would count the triangles
                ' twice.
                flTRSINFO_1 = wTRSINFO
                '必要評価面積に加算
                needTINFO.S1 = needTINFO.S1 + r_sMS '総面積
            ElseIf flNo = 2 Then
                flTRSINFO_2 = wTRSINFO
                '必要評価面積に加算
                needTINFO.S2 = needTINFO.S2 + r_sMS '総面積
            End If

        Catch ex As Exception
            C_Trace.LogOut("ER", "面積データ（画面）情報をセット時にエラーが発生しました。詳細：" & ex.Message, True)
        End Try

    End Sub
#End Region

#Region "Wallデータの取得"
    ''' <summary>
    ''' タイトルシートから(1_kashi_3_1_～）
    ''' </summary>
    Private Function getKabe_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Try
            ' getBuzaiDat is called on a new SfrmOrgWallSet before any wall table is built; the
            ' instance is not used again in this function.
            Dim frmSWS As New SfrmOrgWallSet
            frmSWS.getBuzaiDat()

            '1階の壁情報をデータセットに取込む
            Wds_X1 = New DataSet("X1")
            Wdt_X1 = Wds_X1.Tables.Add("X1")
            Wds_Y1 = New DataSet("Y1")
            Wdt_Y1 = Wds_Y1.Tables.Add("Y1")

            Wds_N1 = New DataSet("N1")
            Wdt_N1 = Wds_N1.Tables.Add("N1")

            ' The four direction blocks start 103 rows apart: X1 at row 5, Y1 at 108, X2 at 211
            ' and Y2 at 314.
            Call setKabeDetail(Wdt_X1, 5, xlSheet) 'X方向壁　各1階X方向5行目から始まるデータの1行目から9行目まで、1段ずつ
            Call setKabeDetail(Wdt_Y1, 108, xlSheet) 'Y方向壁　各1階Y方向108行目から始まるデータの1行目から9行目まで、1段ずつ

            ' setFval and setKjList run after both first-floor direction tables are loaded and
            ' before the N1 table is read.
            Call setFval() 'フラグの設定
            Call setKjList()

            ' setNwallSeiDt receives the empty N1 table before setKabeDetail_N reads into it from
            ' row 5. Floor 2 repeats this order starting at row 78, with the same last argument of
            ' 57.
            Call setNwallSeiDt(Wdt_N1) 'フラグの設定
            Call setKabeDetail_N(Wdt_N1, 5, xlSheet, 57) '内外壁の定義

            '2階建の時のみ
            If tINFO.FlCnt <> 1 Then GoTo reFlag
            '2階の壁情報をデータセットに取込む
            Wds_X2 = New DataSet("X2")
            ' These second-floor tables are created only when tINFO.FlCnt equals 1. Otherwise the
            ' GoTo skips the block and the X2, Y2 and N2 fields keep whatever they held before.
            Wdt_X2 = Wds_X2.Tables.Add("X2")
            Wds_Y2 = New DataSet("Y2")
            Wdt_Y2 = Wds_Y2.Tables.Add("Y2")
            Wds_N2 = New DataSet("N2")
            Wdt_N2 = Wds_N2.Tables.Add("N2")
            Call setKabeDetail(Wdt_X2, 211, xlSheet) 'X方向壁　各2階X方向211行目から始まるデータの1行目から9行目まで、1段ずつ
            Call setKabeDetail(Wdt_Y2, 314, xlSheet) 'Y方向壁　各2階Y方向314行目から始まるデータの1行目から9行目まで、1段ずつ

            Call setNwallSeiDt(Wdt_N2) 'フラグの設定
            Call setKabeDetail_N(Wdt_N2, 78, xlSheet, 57) '内外壁の定義
reFlag:
            ' reCalcWallData runs on both paths, because the GoTo above lands on this label.
            Call reCalcWallData() 'フラグの再設定(遅い）

        Catch ex As Exception
            ' Returning False does not undo anything: tables created before the failure stay
            ' assigned to the module fields.
            C_Trace.LogOut("ER", "壁情報取得時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True
    End Function

#End Region
End Module
