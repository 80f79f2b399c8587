''' <summary>
''' The wall screen (各階の壁耐力) opened from the menu behind the registration check: walls are
''' entered through the detail editor, diagonal walls through the member choice.
''' </summary>
Public Class WallTests

    ''' <summary>
    ''' What the registration check, the outline and the floor areas leave behind: a two-storey
    ''' house whose upper floor covers (0,0)-(4,4), and no wall data yet.
    ''' </summary>
    Private Shared Sub SetUpHouse()
        ' A registration number and name are set first, as a finished registration leaves them,
        ' because the menu's wall button sits behind the registration check.
        sindanINFO.sindanNo = "1234567"
        sindanINFO.sindanName = "山田　太郎"
        getIniDat()
        tINFO.Name = "壁テスト邸"
        tINFO.FlCnt = 1
        tINFO.Kiso = 0
        tINFO.Yuka = 0
        tINFO.Sindan = 1
        tINFO.Keisan = 1
        ' ReDim leaves one record, index 0, whose la, lb, lxe and lye of 4 give the upper floor's
        ' (0,0)-(4,4) extent.
        ReDim flSINFO_2(0)
        flSINFO_2(0).la = 4 : flSINFO_2(0).lb = 4 : flSINFO_2(0).lxe = 4 : flSINFO_2(0).lye = 4
        ' Clearing Wds_X1 starts each test with no wall data, so the row counts in the asserts
        ' start from zero.
        Wds_X1 = Nothing
    End Sub

    ''' <summary>Opens the wall screen with the menu's button, works on it, then closes it.</summary>
    Private Shared Sub OnWallScreen(ByVal work As Action(Of FrmWallT), ByVal ParamArray answers() As Reply)
        ' The menu is shown so its button click can open the wall screen; it is closed only after
        ' Run has returned, when the wall screen is gone.
        Dim menu As New FrmMenuMain
        menu.Show()
        ' The wall screen is the first modal window, so its reply goes first; the caller's answers
        ' then meet, in order, the dialogs that work opens inside it. The save click has to end
        ' the screen, or Run would only return at its timeout.
        Dim all As New List(Of Reply) From {
            OnDialog(Of FrmWallT)(Sub(f)
                                      work(f)
                                      f.btnSave.PerformClick()
                                  End Sub)}
        all.AddRange(answers)
        Ui.Run(Sub() menu.btnGKabe.PerformClick(), all.ToArray())
        menu.Close()
    End Sub

    ''' <summary>Fills the detail editor with the wall's place and members and clicks OK.</summary>
    Private Shared Function Detail(ByVal x As String, ByVal y As String, ByVal len As String,
                                   Optional ByVal wall1 As String = "", Optional ByVal jiku As String = "",
                                   Optional ByVal wall2 As String = "", Optional ByVal kiso As Integer = 0,
                                   Optional ByVal setsugo As Integer = 0, Optional ByVal kaikou As Integer = 0) As Reply
        ' The opening tab and combo are set only when kaikou is positive, so a wall entry leaves
        ' the opening choice alone; in the first test, 2 gives the 掃出開口 row and 1 the 窓型開口 row.
        Return OnDialog(Of FrmWallDetail)(Sub(d)
                                              d.txtWx.Text = x
                                              d.txtWy.Text = y
                                              d.txtWlen.Text = len
                                              If kaikou > 0 Then
                                                  d.TabC.SelectedIndex = 1
                                                  d.cmbKaikou.SelectedIndex = kaikou
                                              End If
                                              d.txtWall1Code.Text = wall1
                                              d.txtJikuCode.Text = jiku
                                              d.txtWall2Code.Text = wall2
                                              ' These take indexes, not texts: kiso 1 and setsugo
                                              ' 2 read back as Ⅱ and Ⅲ when the first test reopens
                                              ' that wall.
                                              d.cmbKiso.SelectedIndex = kiso
                                              d.cmbSetsugo.SelectedIndex = setsugo
                                              d.btnExec.PerformClick()
                                          End Sub)
    End Function

    ''' <summary>Picks brace or board in the diagonal wall's member choice and clicks OK.</summary>
    Private Shared Function Member(ByVal brace As Boolean) As Reply
        ' Both radio buttons are set, so exactly one is checked whatever the default is; brace
        ' True picks rdoSujikai.
        Return OnDialog(Of FrmWallN_CHK)(Sub(c)
                                             c.rdoSujikai.Checked = brace
                                             c.rdoMenzai.Checked = Not brace
                                             c.btnExec.PerformClick()
                                         End Sub)
    End Function

    ''' <summary>Clicks a grid as the user does to pick its current row again (the grid has no PerformClick).</summary>
    Private Shared Sub PickRow(ByVal grid As DataGrid)
        ' Control.OnClick is protected, so reflection calls it to raise the grid's Click with its
        ' current row; the tests do this before cmbAddY and btnDel_N.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Joins eleven columns with single spaces, so an empty cell leaves two spaces side by side,
    ''' which is why the expected rows hold runs of spaces.
    ''' </summary>
    Private Shared Function Cells(ByVal dt As DataTable, ByVal row As Integer) As String
        Dim r As DataRow = dt.Rows(row)
        Return String.Join(" ", r("Wname"), r("Wx"), r("Wy"), r("Wlen"), r("W1"), r("Jiku"), r("W2"), r("SumC"), r("KtypeName"), r("fVal"), r("pwi"))
    End Function

    <Fact>
    Public Sub WallsAreAddedEditedAndSplitFromDiagonalWithKjAndPwiOfTheRecalculation()
        SetUpHouse()
        ' edit keeps the editor's texts when the first wall is reopened, totals keeps two sum
        ' boxes after every entry, and placeFixed records whether the diagonal's X component opens
        ' with its place locked.
        Dim edit As String = "", totals As String = "", placeFixed As Boolean = False
        OnWallScreen(Sub(f)
                         ' Each btnDetail or btnEdit click opens one FrmWallDetail, taken by the
                         ' replies below in the same order; tabs 0 to 3 give the Wdt_X1, Wdt_Y1,
                         ' Wdt_X2 and Wdt_Y2 rows of the assert.
                         f.TabC.SelectedIndex = 0
                         f.btnDetail.PerformClick()
                         ' btnEdit reopens the wall just added; its reply reads the stored texts
                         ' and swaps G301 for G305, so the final row shows OSB and 7.00.
                         f.btnEdit.PerformClick()
                         f.TabC.SelectedIndex = 1
                         f.btnDetail.PerformClick()
                         f.btnDetail.PerformClick()
                         f.TabC.SelectedIndex = 2
                         f.btnDetail.PerformClick()
                         f.TabC.SelectedIndex = 3
                         f.btnDetail.PerformClick()
                         f.TabC.SelectedIndex = 4
                         ' This is a diagonal from (1,1) to (2,2): cmbEntry registers it after the
                         ' brace choice and the completion box, and its components become rows 501
                         ' and 601, both at (1.5,1.5) with length 1.000.
                         f.txtXs.Text = "1" : f.txtYs.Text = "1" : f.txtXe.Text = "2" : f.txtYe.Text = "2"
                         f.cmbEntry.PerformClick()
                         f.cmbAddX.PerformClick()
                         PickRow(f.gdN1)
                         f.cmbAddY.PerformClick()
                         ' 9.53 is the Wdt_X1 sum 7.00 + 2.53; 0.55 equals the pwi of the Wdt_Y1
                         ' opening row.
                         totals = f.txtPwiX1.Text & " " & f.txtQeY1.Text
                     End Sub,
                     Detail("0", "0", "2", wall1:="G301", kiso:=1, setsugo:=2),
                     OnDialog(Of FrmWallDetail)(Sub(d)
                                                    edit = d.cmbWname.Text & " " & d.cmbKiso.Text & " " & d.cmbSetsugo.Text & " " & d.cmbWall1.Text
                                                    d.txtWall1Code.Text = "G305"
                                                    d.btnExec.PerformClick()
                                                End Sub),
                     Detail("0", "0", "1.82", kaikou:=2),
                     Detail("6", "0", "1", wall1:="G305", setsugo:=1),
                     OnDialog(Of FrmWallDetail)(Sub(d)
                                                    ' This wall sets txtWall1 to 1.5 next to G401 and
                                                    ' adds G304 as the second face; the expected row
                                                    ' shows SumC 3.00 and, with fVal 0.60 over 1.5 m,
                                                    ' pwi 2.70.
                                                    d.txtWx.Text = "0" : d.txtWy.Text = "4" : d.txtWlen.Text = "1.5"
                                                    d.txtWall1Code.Text = "G401"
                                                    d.txtWall1.Text = "1.5"
                                                    d.txtWall2Code.Text = "G304"
                                                    d.cmbSetsugo.SelectedIndex = 2
                                                    d.btnExec.PerformClick()
                                                End Sub),
                     Detail("4", "0", "0.91", kaikou:=1),
                     Member(brace:=True),
                     Answer(DialogResult.OK),
                     OnDialog(Of FrmWallDetail)(Sub(d)
                                                    ' placeFixed is True only when the name, x, y and
                                                    ' length fields are all disabled for the component
                                                    ' taken from the diagonal.
                                                    placeFixed = Not (d.cmbWname.Enabled Or d.txtWx.Enabled Or d.txtWy.Enabled Or d.txtWlen.Enabled)
                                                    d.txtJikuCode.Text = "G208"
                                                    d.cmbSetsugo.SelectedIndex = 2
                                                    d.btnExec.PerformClick()
                                                End Sub),
                     OnDialog(Of FrmWallDetail)(Sub(d) d.btnExec.PerformClick()))

        Dim got As New List(Of String) From {edit, totals}
        For Each dt In {Wdt_X1, Wdt_Y1, Wdt_X2, Wdt_Y2}
            For r As Integer = 0 To dt.Rows.Count - 1
                got.Add(Cells(dt, r))
            Next
        Next
        ' Rows come in table order X1, Y1, X2, Y2. A wall's pwi is SumC × fVal × Wlen, as 3.20 ×
        ' 0.79 × 1.000 = 2.528 → 2.53. An opening's pwi is SumC × Wlen, as 0.60 × 0.910 = 0.546 →
        ' 0.55.
        Assert.Equal({"1 Ⅱ Ⅲ G301 構造用合板（耐力壁仕様）",
                      "9.53 0.55",
                      "1 0.000 0.000 2.000 構造用パネル（OSB）   5.00 なし 0.70 7.00",
                      "501 1.500 1.500 1.000  筋かい木材　45×90以上　BP-2または同等品【シングル】  3.20 なし 0.79 2.53",
                      "1 0.000 0.000 1.820    0.30 掃出開口  0.55",
                      "2 6.000 0.000 1.000 構造用パネル（OSB）   5.00 なし *0.85 4.25",
                      "601 1.500 1.500 1.000  筋かい木材　45×90以上　BP-2または同等品【シングル】  3.20 なし 0.79 2.53",
                      "1 0.000 4.000 1.500  その他  構造用合板（準耐力壁仕様）【胴縁仕様】 3.00 なし 0.60 2.70",
                      "1 4.000 0.000 0.910    0.60 窓型開口  0.55"}, got)
        ' The diagonal's completion is the only message box in the whole run, so no detail entry
        ' may raise one.
        Assert.StartsWith("斜め壁の登録が完了しました。", Messages.Single())
        Assert.True(placeFixed)
    End Sub

    <Fact>
    Public Sub DeleteAsksOnceAndKeepsTheWallOnNo()
        SetUpHouse()
        Dim counts As New List(Of Integer)
        Dim pw As New List(Of String)
        ' One G301 wall is added on tab 0, then there are two delete clicks, answered No and then
        ' Yes, with the count and sum read after each.
        OnWallScreen(Sub(f)
                         f.btnDetail.PerformClick()
                         f.btnDel.PerformClick()
                         counts.Add(Wdt_X1.Rows.Count)
                         pw.Add(f.txtPwiX1.Text)
                         f.btnDel.PerformClick()
                         counts.Add(Wdt_X1.Rows.Count)
                         pw.Add(f.txtPwiX1.Text)
                     End Sub,
                     Detail("0", "0", "2", wall1:="G301"),
                     Answer(DialogResult.No), Answer(DialogResult.Yes))
        ' After No the row and the 10.40 sum stay; after Yes they drop to 0 and 0.00. Two messages
        ' mean each click asked once and showed nothing more.
        Assert.Equal({1, 0}, counts)
        Assert.Equal({"10.40", "0.00"}, pw)
        Assert.Equal(2, Messages.Count)
    End Sub

    <Fact>
    Public Sub DiagonalDeleteAsksOnceAndRemovesBothComponents()
        SetUpHouse()
        Dim counts As New List(Of Integer)
        OnWallScreen(Sub(f)
                         f.TabC.SelectedIndex = 4
                         ' This diagonal runs from (0,7) to (2,9); cmbAddX and cmbAddY add its two
                         ' components before the three tables are counted.
                         f.txtXs.Text = "0" : f.txtYs.Text = "7" : f.txtXe.Text = "2" : f.txtYe.Text = "9"
                         f.cmbEntry.PerformClick()
                         f.cmbAddX.PerformClick()
                         PickRow(f.gdN1)
                         f.cmbAddY.PerformClick()
                         counts.AddRange({Wdt_N1.Rows.Count, Wdt_X1.Rows.Count, Wdt_Y1.Rows.Count})
                         ' The diagonal row is picked again before btnDel_N; Yes answers the
                         ' confirmation and OK the deletion notice, which are Messages(1) and
                         ' Messages(2).
                         PickRow(f.gdN1)
                         f.btnDel_N.PerformClick()
                         counts.AddRange({Wdt_N1.Rows.Count, Wdt_X1.Rows.Count, Wdt_Y1.Rows.Count})
                     End Sub,
                     Member(brace:=True),
                     Answer(DialogResult.OK),
                     OnDialog(Of FrmWallDetail)(Sub(d) d.btnExec.PerformClick()),
                     OnDialog(Of FrmWallDetail)(Sub(d) d.btnExec.PerformClick()),
                     Answer(DialogResult.Yes), Answer(DialogResult.OK))
        ' There is one row in each table before the delete and none after, so deleting the
        ' diagonal also removes both of its components.
        Assert.Equal({1, 1, 1, 0, 0, 0}, counts)
        Assert.StartsWith("選択された斜め壁データを削除します", Messages(1))
        Assert.Equal("データが正しく削除されました", Messages(2))
    End Sub

    <Fact>
    Public Sub ADiagonalAddedAfterADeleteGetsANewNumber()
        SetUpHouse()
        Dim numbers As String = ""
        OnWallScreen(Sub(f)
                         f.TabC.SelectedIndex = 4
                         ' Diagonals ending at y 9 and y 8 are added first; before the one ending
                         ' at y 10, row 0 is made current, picked and deleted.
                         For Each ye In {"9", "8", "10"}
                             If ye = "10" Then
                                 f.gdN1.CurrentRowIndex = 0
                                 PickRow(f.gdN1)
                                 f.btnDel_N.PerformClick()
                             End If
                             f.txtXs.Text = "0" : f.txtYs.Text = "7" : f.txtXe.Text = "2" : f.txtYe.Text = ye
                             f.cmbEntry.PerformClick()
                         Next
                         numbers = String.Join(" ", Wdt_N1.Rows.Cast(Of DataRow).Select(Function(r) r("Nno")))
                     End Sub,
                     Member(brace:=True), Answer(DialogResult.OK), Member(brace:=True), Answer(DialogResult.OK),
                     Answer(DialogResult.Yes), Answer(DialogResult.OK), Member(brace:=True), Answer(DialogResult.OK))
        ' The new diagonal is numbered 303, after the remaining 302, rather than taking the number
        ' of the deleted row.
        Assert.Equal("302 303", numbers)
    End Sub

    <Fact>
    Public Sub DiagonalWallOf07IsABoardNotABraceAnd12IsABrace()
        SetUpHouse()
        Dim counts As New List(Of Integer)
        OnWallScreen(Sub(f)
                         f.TabC.SelectedIndex = 4
                         ' (0.42, 0.56) gives √(0.1764 + 0.3136) = 0.70 m and (0.72, 0.96) gives
                         ' √1.44 = 1.20 m. The first is refused as a brace, whether the choice is
                         ' made or closed, and is accepted as a board.
                         For Each xy In {"0.42 0.56", "0.42 0.56", "0.42 0.56", "0.72 0.96"}
                             f.txtXs.Text = "0" : f.txtYs.Text = "0"
                             f.txtXe.Text = xy.Split(" "c)(0) : f.txtYe.Text = xy.Split(" "c)(1)
                             f.cmbEntry.PerformClick()
                             counts.Add(Wdt_N1.Rows.Count)
                         Next
                     End Sub,
                     Member(brace:=True), Answer(DialogResult.OK),
                     OnDialog(Of FrmWallN_CHK)(Sub(c) c.btnClose.PerformClick()), Answer(DialogResult.OK),
                     Member(brace:=False), Answer(DialogResult.OK),
                     Member(brace:=True), Answer(DialogResult.OK))
        ' Counts after each try: none after the two refusals, one after the board, and two after
        ' the 1.20 m brace.
        Assert.Equal({0, 0, 1, 2}, counts)
        Assert.Equal("筋交の場合、壁長は0.9m以上になるように座標を設定してください", Messages(0))
        Assert.Equal("筋交の場合、壁長は0.9m以上になるように座標を設定してください", Messages(1))
        Assert.StartsWith("斜め壁の登録が完了しました。", Messages(2))
        Assert.StartsWith("斜め壁の登録が完了しました。", Messages(3))
    End Sub
End Class
