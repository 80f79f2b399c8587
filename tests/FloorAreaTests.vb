Imports System.Reflection

''' <summary>
''' The menu as a passed registration check and a new building outline leave it: the diagnoser is
''' set, the ini is read, the globals are cleared as 新規 does, and tINFO is set as the outline
''' dialog would.
''' </summary>
Public Module MenuStart
    Public Function OpenMenu(ByVal flCnt As Integer, ByVal tiku As String) As FrmMenuMain
        sindanINFO.sindanNo = "123456"
        sindanINFO.sindanName = "山田　太郎"
        ' The ini must be read before the globals are cleared, and tINFO is filled only after
        ' releaseGlobals so the clearing doesn't wipe it. The caller must close the menu that is
        ' returned.
        Assert.True(getIniDat())
        releaseGlobals()
        targetFileName = "new"
        tINFO.Name = "試験邸"
        tINFO.FlCnt = flCnt
        tINFO.Tiku = tiku
        tINFO.Sindan = 1
        Dim menu As New FrmMenuMain
        menu.Show()
        Return menu
    End Function

    ''' <summary>Raises a control's event as a user's click would, through its On... method.</summary>
    Public Sub Raise(ByVal ctl As Control, ByVal onMethod As String, Optional ByVal e As EventArgs = Nothing)
        If e Is Nothing Then e = EventArgs.Empty
        ' Looks up the non-public instance On… method whose parameter is e's runtime type and
        ' calls it with e. When e is omitted, EventArgs.Empty makes the lookup use EventArgs.
        ctl.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(ctl, {e})
    End Sub

    Public Sub ClickLink(ByVal lnk As LinkLabel)
        ' The event args carry the label's first link, as a click on that link would.
        Raise(lnk, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(lnk.Links(0)))
    End Sub
End Module

''' <summary>
''' Floor areas: rectangles and triangles on 1F and 2F through their input dialogs, the totals,
''' edit, delete, save and cancel.
''' </summary>
Public Class FloorAreaTests

    ''' <summary>
    ''' Fills the rectangle dialog: lx and ly give the position, a and b the sides, and bal ticks
    ''' the balcony. It then executes the entry and closes the dialog. For example, a 4 and b 5 add
    ''' 20 to the floor area.
    ''' </summary>
    Private Shared Function Square(ByVal lx As String, ByVal ly As String, ByVal a As String, ByVal b As String, Optional ByVal bal As Boolean = False) As Reply
        Return OnDialog(Of SfrmSqInput)(Sub(d)
                                            d.txt_lx.Text = lx
                                            d.txt_ly.Text = ly
                                            d.txt_a.Text = a
                                            d.txt_b.Text = b
                                            d.chkBal.Checked = bal
                                            d.btnExec.PerformClick()
                                            d.Close()
                                        End Sub)
    End Function

    ''' <summary>
    ''' Takes the three corners as x1, y1, x2, y2, x3, y3, so it needs six strings. For example,
    ''' (0,0), (3,0), (0,4) is a right triangle of area 6.
    ''' </summary>
    Private Shared Function Triangle(ParamArray xy() As String) As Reply
        Return OnDialog(Of SfrmTrSInput)(Sub(d)
                                             d.txt_x1.Text = xy(0) : d.txt_y1.Text = xy(1)
                                             d.txt_x2.Text = xy(2) : d.txt_y2.Text = xy(3)
                                             d.txt_x3.Text = xy(4) : d.txt_y3.Text = xy(5)
                                             d.btnExec.PerformClick()
                                             d.Close()
                                         End Sub)
    End Function

    <Fact>
    Public Sub AreasOfBothFloorsAreAddedEditedDeletedAndSaved()
        Dim menu = OpenMenu(1, "20")
        Dim s1, s2, editA As String
        ' The replies follow the order in which the form opens dialogs: two rectangles and a
        ' triangle for 1F, then a rectangle and a triangle for 2F. Next comes the edit dialog from
        ' the double click, and finally Yes to confirm the delete.
        Ui.Run(Sub() menu.btnGMenseki.PerformClick(),
               OnDialog(Of FrmNeedS)(Sub(f)
                                         ClickLink(f.linkSq)
                                         ClickLink(f.linkSq)
                                         ClickLink(f.linkTr)
                                         f.tabS.SelectedIndex = 1
                                         ClickLink(f.linkSq2)
                                         ClickLink(f.linkTr2)
                                         f.tabS.SelectedIndex = 0
                                         ' Double-clicking row 0 opens that rectangle with its
                                         ' stored values, which is why the edit dialog sees a =
                                         ' 4.000 and can change it to 5.
                                         f.gd1.CurrentRowIndex = 0
                                         Raise(f.gd1, "OnDoubleClick")
                                         ' Clicking the triangle grid makes the triangle the
                                         ' target of btnDelete instead of the rectangle just
                                         ' edited.
                                         Raise(f.gdTr1, "OnClick")
                                         f.btnDelete.PerformClick()
                                         ' 1F: 5×5 + 2×3×0.4 = 27.4, with the triangle gone. 2F:
                                         ' 4×4 + 2×2/2 = 18.
                                         s1 = f.txtS1.Text
                                         s2 = f.txtS2.Text
                                         f.btnSave.PerformClick()
                                     End Sub),
               Square("0", "0", "4", "5"), Square("4", "0", "2", "3", True), Triangle("0", "0", "3", "0", "0", "4"),
               Square("0", "0", "4", "4"), Triangle("0", "0", "2", "0", "0", "2"),
               OnDialog(Of SfrmSqInput)(Sub(d)
                                            editA = d.txt_a.Text
                                            d.txt_a.Text = "5"
                                            d.btnExec.PerformClick()
                                            d.Close()
                                        End Sub),
               Answer(DialogResult.Yes))
        menu.Close()
        Assert.Empty(Messages.Where(Function(m) m.StartsWith("UNEXPECTED")))
        Assert.Equal("4.000", editA)
        ' 5×5 + 2×3×0.4 (balcony), the triangle deleted; 4×4 + 2.
        Assert.Equal("27.400", s1)
        Assert.Equal("18.000", s2)
        Assert.Equal(27.4D, needTINFO.S1)
        Assert.Equal(18D, needTINFO.S2)
        ' The edit replaced the first rectangle's side in place rather than adding a third
        ' rectangle, and the second rectangle keeps its balcony mark.
        Assert.Equal(2, flSINFO_1.Length)
        Assert.Equal(5D, flSINFO_1(0).la)
        Assert.Equal("●", flSINFO_1(1).bal)
        Assert.Empty(flTRSINFO_1)
        Assert.Single(flTRSINFO_2)
    End Sub

    <Fact>
    Public Sub ThreePointsOnALineAddATriangleOfNoArea()
        ' The corners (0,0), (1,1) and (3,3) are collinear: (1-0)(3-0) - (1-0)(3-0) = 0. The
        ' triangle is still added as a row, with area 0.000, and S1 stays at the rectangle's 20.
        Dim menu = OpenMenu(0, "20")
        Dim s1 As String
        Ui.Run(Sub() menu.btnGMenseki.PerformClick(),
               OnDialog(Of FrmNeedS)(Sub(f)
                                         ClickLink(f.linkSq)
                                         ClickLink(f.linkTr)
                                         s1 = f.txtS1.Text
                                         f.btnSave.PerformClick()
                                     End Sub),
               Square("0", "0", "4", "5"), Triangle("0", "0", "1", "1", "3", "3"))
        menu.Close()
        Assert.Empty(Messages.Where(Function(m) m.StartsWith("UNEXPECTED")))
        Assert.Equal("20.000", s1)
        ' Column 9 of the triangle table holds the area as text with three decimals.
        Assert.Equal("0.000", STRdt01.Rows(0)(9))
        Assert.Equal(20D, needTINFO.S1)
    End Sub

    <Fact>
    Public Sub SecondRowIsEditedOnTheFirstVisit()
        Dim menu = OpenMenu(1, "20")
        Dim editA, s1 As String
        Ui.Run(Sub() menu.btnGMenseki.PerformClick(),
               OnDialog(Of FrmNeedS)(Sub(f)
                                         ClickLink(f.linkSq)
                                         ClickLink(f.linkSq)
                                         f.gd1.CurrentRowIndex = 1
                                         ' With row 1 current, the double click must open the
                                         ' second rectangle, not the first, even on the form's
                                         ' first visit.
                                         Raise(f.gd1, "OnDoubleClick")
                                         s1 = f.txtS1.Text
                                         ' The form is left with btnClose, yet the edited side
                                         ' must already be in flSINFO_1.
                                         f.btnClose.PerformClick()
                                     End Sub),
               Square("0", "0", "4", "5"), Square("4", "0", "2", "3"),
               OnDialog(Of SfrmSqInput)(Sub(d)
                                            editA = d.txt_a.Text
                                            d.txt_a.Text = "6"
                                            d.btnExec.PerformClick()
                                            d.Close()
                                        End Sub))
        menu.Close()
        ' The second rectangle's a was 2, and the edit sets it to 6, so the total is 4×5 + 6×3 =
        ' 38.
        Assert.Equal("2.000", editA)
        Assert.Equal(4D, flSINFO_1(0).la)
        Assert.Equal(6D, flSINFO_1(1).la)
        ' 4×5 + 6×3.
        Assert.Equal("38.000", s1)
    End Sub

    <Fact>
    Public Sub AfterAHeaderSortTheChosenRowIsDeleted()
        Dim menu = OpenMenu(0, "20")
        Dim s1 As String
        ' The final Yes confirms the delete. After the sort, view row 0 is the 2×3 rectangle,
        ' while table row 0 is still the 4×5 one. Deleting must therefore go through the view to
        ' leave 20.
        Ui.Run(Sub() menu.btnGMenseki.PerformClick(),
               OnDialog(Of FrmNeedS)(Sub(f)
                                         ClickLink(f.linkSq)
                                         ClickLink(f.linkSq)
                                         ' What a click on the 「a」 header does: the grid's view is sorted, 2×3 first.
                                         Sdt01.DefaultView.Sort = "a"
                                         f.gd1.CurrentRowIndex = 0
                                         ' The click after the sort makes row 0 of the sorted view
                                         ' the chosen row.
                                         Raise(f.gd1, "OnClick")
                                         f.btnDelete.PerformClick()
                                         s1 = f.txtS1.Text
                                         f.btnClose.PerformClick()
                                     End Sub),
               Square("0", "0", "4", "5"), Square("4", "0", "2", "3"), Answer(DialogResult.Yes))
        menu.Close()
        Assert.Equal("20.000", s1)
    End Sub

    <Fact>
    Public Sub InputDialogsRefuseMissingCoordinates()
        Dim menu = OpenMenu(1, "20")
        ' Each dialog gets only one coordinate, and each refusal shows one message, closed by the
        ' OK answer that follows it.
        Ui.Run(Sub() menu.btnGMenseki.PerformClick(),
               OnDialog(Of FrmNeedS)(Sub(f)
                                         ClickLink(f.linkSq)
                                         ClickLink(f.linkTr)
                                         f.btnClose.PerformClick()
                                     End Sub),
               OnDialog(Of SfrmSqInput)(Sub(d)
                                            d.txt_a.Text = "4"
                                            d.btnExec.PerformClick()
                                            d.Close()
                                        End Sub),
               Answer(DialogResult.OK),
               OnDialog(Of SfrmTrSInput)(Sub(d)
                                             d.txt_x1.Text = "1"
                                             d.btnExec.PerformClick()
                                             d.Close()
                                         End Sub),
               Answer(DialogResult.OK))
        menu.Close()
        ' Both dialogs give the same message, and neither adds a row to its table.
        Assert.Equal({"座標はすべてセットして下さい", "座標はすべてセットして下さい"}, Messages)
        Assert.Equal(0, Sdt01.Rows.Count)
        Assert.Equal(0, STRdt01.Rows.Count)
    End Sub

    <Fact>
    Public Sub OneStoreyCancelAndRefusedDeleteKeepRowsButNotTheExtraArea()
        ' One storey: the 2F area is disabled, and the 2F table stays Nothing.
        Dim menu = OpenMenu(0, "20")
        Dim s2Enabled As Boolean
        Dim rows As Integer
        Dim s1, s1ex As String
        Ui.Run(Sub() menu.btnGMenseki.PerformClick(),
               OnDialog(Of FrmNeedS)(Sub(f)
                                         s2Enabled = f.S2.Enabled
                                         ClickLink(f.linkSq)
                                         ' The extra area is typed but the form is left without
                                         ' saving, so it must be empty when the form opens again.
                                         f.txtS1_ex.Text = "3"
                                         ' The click selects the only row, and the No answer
                                         ' refuses the delete, so the row stays.
                                         Raise(f.gd1, "OnClick")
                                         f.btnDelete.PerformClick()
                                         f.btnClose.PerformClick()
                                     End Sub),
               Square("0", "0", "4", "5"), Answer(DialogResult.No))
        Ui.Run(Sub() menu.btnGMenseki.PerformClick(),
               OnDialog(Of FrmNeedS)(Sub(f)
                                         ' The count comes from the grid's CurrencyManager, so it
                                         ' is the number of rows seen through the grid's bound
                                         ' source.
                                         rows = f.gd1.BindingContext(f.gd1.DataSource).Count
                                         s1 = f.txtS1.Text
                                         s1ex = f.txtS1_ex.Text
                                         f.btnClose.PerformClick()
                                     End Sub))
        menu.Close()
        Assert.Empty(Messages)
        Assert.False(s2Enabled)
        Assert.Equal(1, rows)
        Assert.Equal("20.000", s1)
        ' On reopening, the row and S1 = 20 remain, but the extra area is gone both from the text
        ' box and from needTINFO.S1_ex.
        Assert.Equal("", s1ex)
        Assert.Null(Sdt02)
        Assert.Equal(20D, needTINFO.S1)
        Assert.Equal(0D, needTINFO.S1_ex)
    End Sub
End Class
