''' <summary>
''' The column screen (各階の柱耐力) of a traditional-construction building: columns are entered
''' through the column detail dialog, and Qc comes from the column-strength tables of setC_tai.
''' </summary>
Public Class ColumnTests
    <Fact>
    Public Sub ColumnsAreAddedEditedAndDeletedAtOnceWithQcFromTheTables()
        sindanINFO.sindanNo = "1234567"
        sindanINFO.sindanName = "山田　太郎"
        getIniDat()
        tINFO = New T_INFO With {.Name = "伝統邸", .FlCnt = 0, .Sindan = 2}
        Cds_X1 = Nothing
        Dim menu As New FrmMenuMain
        menu.Show()
        Dim totals As New List(Of String)
        Dim buttonsShown As Boolean

        Ui.Run(Sub() menu.btnGHashira.PerformClick(),
               OnDialog(Of FrmCT)(Sub(f)
                                      f.btnDetail.PerformClick()
                                      f.btnDetail.PerformClick()
                                      totals.Add(f.txtPeiX1.Text)
                                      f.btnEdit.PerformClick()
                                      totals.Add(f.txtPeiX1.Text)
                                      f.gdX1.CurrentRowIndex = 1
                                      f.btnDel.PerformClick()
                                      totals.Add(f.txtPeiX1.Text)
                                      buttonsShown = f.ClientRectangle.Contains(f.btnSave.Bounds) AndAlso f.ClientRectangle.Contains(f.btnDel.Bounds)
                                      f.btnSave.PerformClick()
                                  End Sub),
               OnDialog(Of FrmCDetail)(Sub(d) Enter(d, "C1", "120", "2", "1.0", 0)),
               OnDialog(Of FrmCDetail)(Sub(d) Enter(d, "C2", "150", "3", "2.0", 1)),
               OnDialog(Of FrmCDetail)(Sub(d)
                                           Assert.Equal("C1", d.cmbCno.Text)
                                           Assert.Equal("垂れ壁", d.cmbWallType.Text)
                                           d.txtS1.Text = "180"
                                           d.txttw.Text = "4"
                                           d.btnExec.PerformClick()
                                       End Sub))
        menu.Close()

        ' 0.39 = cTai1(2, 1), 2.98 = ckTai2(4, 2), 0.93 = cTai1(5, 3)
        Assert.Equal({"3.37", "3.91", "0.93"}, totals)
        Assert.True(buttonsShown)
        Assert.Equal(1, Cdt_X1.Rows.Count)
        Assert.Equal({"C1", "1.00", "2.00", "180", "4", "1.0", "0.93", "垂れ壁"}, Cdt_X1.Rows(0).ItemArray.Cast(Of String))
    End Sub

    Private Sub Enter(d As FrmCDetail, cno As String, size As String, tw As String, lw As String, wType As Integer)
        d.cmbCno.Text = cno
        d.txtCx.Text = "1"
        d.txtCy.Text = "2"
        d.txtS1.Text = size
        d.txttw.Text = tw
        d.txtLw.Text = lw
        d.cmbWallType.SelectedIndex = wType
        d.btnExec.PerformClick()
    End Sub

    ''' <summary>
    ''' Wall type picks cTai or ckTai, a small wall of 1.82 m or more the second table, the column
    ''' size the row (under 105 mm row 0, always 0) and the base strength the column (under 1.0 gives
    ''' 0, above 6.0 stays on the last column).
    ''' </summary>
    <Theory>
    <InlineData("100", "3", "1", 0, "0")>
    <InlineData("120", "0.5", "1", 0, "0")>
    <InlineData("120", "2.9", "1.81", 0, "0.39")>
    <InlineData("120", "2", "1.82", 0, "0.68")>
    <InlineData("240", "9", "1", 1, "3.4")>
    <InlineData("105", "1", "3", 1, "0.9")>
    Public Sub QcComesFromTheTableOfTheWallTypeAndSmallWallLength(size As String, tw As String, lw As String, wType As Integer, qc As String)
        setC_tai()
        Dim d As New FrmCDetail
        d.txtS1.Text = size
        d.txttw.Text = tw
        d.txtLw.Text = lw
        d.cmbWallType.SelectedIndex = wType
        Assert.Equal(CDec(qc), d.getQc())
    End Sub
End Class
