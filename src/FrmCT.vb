' Keeps the column strength tables for up to four sets (X1, Y1, X2, Y2), each a module-level
' DataTable shown in a DataGrid on its own tab, with a text box holding the sum of the Qc column.
' On load the tables are created and styled when none exist yet; otherwise the existing tables are
' styled, bound and summed. Adding and editing open FrmCDetail, which receives this form through
' tmpFrm. Rows are written by the public setFromDetail from the values in datVal. Grid row numbers
' go through viewToTableRow before any row is read, changed or removed.
Imports System.Data.OleDb

Public Class FrmCT

    ''' <summary>
    ''' Values for one row, which setDataToGd reads from indexes 0 to 7 in the order Cno, Cx, Cy,
    ''' Csize, tw, Lw, pei, Wtype. Index 8 is not read in this file.
    ''' </summary>
    Public datVal(8) As String

    ''' <summary>
    ''' M_Calc.setC_tai runs before any table is touched. The X1 and Y1 grids are always styled; X2
    ''' and Y2 are styled only when tINFO.FlCnt is not zero.
    ''' </summary>
    Private Function setListView(ByVal flag As String) As Boolean

        ' flag:新規作成 or データをロード

        Call M_Calc.setC_tai()  ' 値のセット

        Call setListViewDetail(Cdt_X1, Cds_X1, gdX1, flag, txtPeiX1)
        Call setListViewDetail(Cdt_Y1, Cds_Y1, gdY1, flag, txtPeiY1)

        If tINFO.FlCnt <> 0 Then
            Call setListViewDetail(Cdt_X2, Cds_X2, gdX2, flag, txtPeiX2)
            Call setListViewDetail(Cdt_Y2, Cds_Y2, gdY2, flag, txtPeiY2)
        End If

    End Function

    ''' <summary>
    ''' The eight styled columns are placed by index 0 to 7, so the table's column order must match
    ''' these headers. Column 6 is the Qc value that the subtotal sums. With "new", setCDt prepares
    ''' the table first; with any other flag, the subtotal box is filled.
    ''' </summary>
    Private Sub setListViewDetail(ByVal dt As DataTable, ByVal ds As DataSet, ByVal gd As DataGrid, ByVal flag As String, Optional ByVal txtPwi As TextBox = Nothing)

        ' flag: 新規作成 or Access dbからインポート
        If flag = "new" Then Call setCDt(dt)

        Dim cDt_Col As New DataGridTableStyle

        Call setDGCol(cDt_Col, dt, gd, 0, "柱No", 35, 0)
        Call setDGCol(cDt_Col, dt, gd, 1, "X", 35, 0)
        Call setDGCol(cDt_Col, dt, gd, 2, "Y", 35, 0)
        Call setDGCol(cDt_Col, dt, gd, 3, "柱小径", 80, 0)
        Call setDGCol(cDt_Col, dt, gd, 4, "基準耐力(kN)", 80, 0)
        Call setDGCol(cDt_Col, dt, gd, 5, "小壁長(m)", 80, 0)
        Call setDGCol(cDt_Col, dt, gd, 6, "耐力Qc(kN)", 100, 0)
        Call setDGCol(cDt_Col, dt, gd, 7, "壁種類", 100, 0)

        gd.TableStyles.Add(cDt_Col)

        ' 各データ

        If flag <> "new" Then txtPwi.Text = getPe(dt, gd)

    End Sub

    ''' <summary>
    ''' Adds column 6 of every table row. Each value goes through Val, so text that does not start
    ''' with a number counts as 0. The Decimal total goes to Kirisute. This runs only on load; later
    ''' changes use getPc.
    ''' </summary>
    Private Function getPe(ByVal dt As DataTable, ByVal dg As DataGrid) As String

        Dim intCnt As Integer, intPe As Decimal

        For intCnt = 0 To dt.Rows.Count - 1
            intPe = intPe + Val(dt.Rows(intCnt).Item(6))
        Next

        getPe = Kirisute(intPe)

    End Function

    Private Sub FrmCT_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' データセットが空の場合
        If Cds_X1 Is Nothing Then

            Cds_X1 = New DataSet("X1")
            Cds_Y1 = New DataSet("Y1")

            Cdt_X1 = Cds_X1.Tables.Add(“X1”)
            Cdt_Y1 = Cds_Y1.Tables.Add(“Y1”)

            ' X2 and Y2 are created only when tINFO.FlCnt is exactly 1.
            If tINFO.FlCnt = 1 Then

                Cds_X2 = New DataSet("X2")
                Cds_Y2 = New DataSet("Y2")

                Cdt_X2 = Cds_X2.Tables.Add(“X2”)
                Cdt_Y2 = Cds_Y2.Tables.Add(“Y2”)

            End If

            Call setListView("new")

        Else

            Call setListView("exist")

            gdX1.SetDataBinding(Cdt_X1.DefaultView, "")
            gdY1.SetDataBinding(Cdt_Y1.DefaultView, "")

            If tINFO.FlCnt = 1 Then
                gdX2.SetDataBinding(Cdt_X2.DefaultView, "")
                gdY2.SetDataBinding(Cdt_Y2.DefaultView, "")
            End If

        End If

        ' The file name is added to the title unless targetFileName is empty or "new".
        If targetFileName <> "new" And targetFileName <> "" Then Me.Text = Me.Text & " ■" & targetFileName

    End Sub

    ''' <summary>
    ''' The selected tab picks the table: 0 is X1, 1 is Y1, 2 is X2 and 3 is Y2. The current row is
    ''' read only when the grid shows rows; otherwise tmpRow stays 0, which a "new" load ignores.
    ''' </summary>
    Public Sub setFromDetail(ByVal loadType As String)

        Dim tmpRow As Integer

        ' タブ参照

        Select Case TabC.SelectedIndex
            Case 0

                If gdX1.VisibleRowCount > 0 Then tmpRow = gdX1.CurrentCell.RowNumber
                Call setDataToGd(Cdt_X1, gdX1, txtPeiX1, loadType, tmpRow)

            Case 1

                If gdY1.VisibleRowCount > 0 Then tmpRow = gdY1.CurrentCell.RowNumber
                Call setDataToGd(Cdt_Y1, gdY1, txtPeiY1, loadType, tmpRow)

            Case 2

                If gdX2.VisibleRowCount > 0 Then tmpRow = gdX2.CurrentCell.RowNumber
                Call setDataToGd(Cdt_X2, gdX2, txtPeiX2, loadType, tmpRow)

            Case 3

                If gdY2.VisibleRowCount > 0 Then tmpRow = gdY2.CurrentCell.RowNumber
                Call setDataToGd(Cdt_Y2, gdY2, txtPeiY2, loadType, tmpRow)

        End Select

    End Sub

    Private Sub setDataToGd(ByVal dt As DataTable, ByVal dg As DataGrid, ByVal txtPei As TextBox, ByVal loadType As String, Optional ByVal tmpRow As Integer = 0)

        Dim dRow As DataRow

        If loadType = "new" Then
            dRow = dt.NewRow
        Else
            ' The grid row number is mapped through the default view, which a header click sorts.
            dRow = dt.Rows(viewToTableRow(dt, tmpRow))
        End If

        ' Columns are set by name here, while the grid style and EditData use indexes, so both
        ' orders must agree.
        dRow("Cno") = datVal(0)
        dRow("Cx") = datVal(1)
        dRow("Cy") = datVal(2)
        dRow("Csize") = datVal(3)
        dRow("tw") = datVal(4)
        dRow("Lw") = datVal(5)
        dRow("pei") = datVal(6)
        dRow("Wtype") = datVal(7)

        ' The new row joins the table only after all fields are set.
        ' Mono の DataGrid は空の表に連結したまま最初の行が入ると以後の行選択を受け付けないため、追加の間は外す（下で再連結）
        If dt.Rows.Count = 0 Then dg.SetDataBinding(Nothing, "")
        If loadType = "new" Then dt.Rows.Add(dRow)

        ' Hides the grid's append row so only stored rows show. The rebinding below applies this
        ' and moves the cursor to the first row.
        dt.DefaultView.AllowNew = False

        dg.SetDataBinding(dt.DefaultView, "")
        dg.CurrentRowIndex = 0

        ' 壁小計算出

        txtPei.Text = getPc(dt, dg)

    End Sub

    ''' <summary>
    ''' Sums column 6 as the grid shows it, reading as many grid rows as the table has; the view's
    ''' row order does not change the total. For example, 12.5 and 3.25 give "15.75", and an empty
    ''' table gives "0.00".
    ''' </summary>
    Private Function getPc(ByVal dt As DataTable, ByVal dg As DataGrid) As String

        Dim intCnt As Integer
        Dim dbPe As Decimal

        For intCnt = 0 To dt.Rows.Count - 1
            dbPe = dbPe + Val(dg(intCnt, 6))
        Next

        getPc = Format(dbPe, "##0.00")

    End Function

    ''' <summary>
    ''' Opens the detail form for a new row in the selected tab's table. A tab index outside 0 to 3
    ''' passes Nothing.
    ''' </summary>
    Private Sub btnDetail_Click(sender As Object, e As EventArgs) Handles btnDetail.Click

        ' 耐力壁　詳細設定画面呼び出し

        Dim FrmDt As DataTable

        ' 選択されているタブのタイプにより
        Select Case TabC.SelectedIndex
            Case 0
                FrmDt = Cdt_X1
            Case 1
                FrmDt = Cdt_Y1
            Case 2
                FrmDt = Cdt_X2
            Case 3
                FrmDt = Cdt_Y2
            Case Else
                FrmDt = Nothing
        End Select

        Dim FrmCD As New FrmCDetail

        FrmCD.tmpFrm = Me
        FrmCD.setLoadType("new", FrmDt)
        FrmCD.ShowDialog(Me)

    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click

        ' 各階柱耐力入力

        Dim FrmDt As DataTable
        Dim tmpRow As Integer

        ' 選択されているタブのタイプにより

        Select Case TabC.SelectedIndex
            ' CurrentCell.RowNumber is a row of the view; EditData converts it to a table row.
            Case 0
                FrmDt = Cdt_X1
                tmpRow = gdX1.CurrentCell.RowNumber
            Case 1
                FrmDt = Cdt_Y1
                tmpRow = gdY1.CurrentCell.RowNumber
            Case 2
                FrmDt = Cdt_X2
                tmpRow = gdX2.CurrentCell.RowNumber
            Case 3
                FrmDt = Cdt_Y2
                tmpRow = gdY2.CurrentCell.RowNumber
            Case Else
                FrmDt = Nothing
        End Select

        Call EditData(FrmDt, tmpRow)

    End Sub

    ''' <summary>
    ''' excelSaveFL is cleared after Close returns, because closing does not end this handler.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Me.Close()
        excelSaveFL = False

    End Sub

    Private Sub gdX1_DoubleClick(sender As Object, e As EventArgs) Handles gdX1.DoubleClick
        Call EditData(Cdt_X1, gdX1.CurrentCell.RowNumber)
    End Sub

    Private Sub gdX2_DoubleClick(sender As Object, e As EventArgs) Handles gdX2.DoubleClick
        Call EditData(Cdt_X2, gdX2.CurrentCell.RowNumber)
    End Sub

    Private Sub gdY1_DoubleClick(sender As Object, e As EventArgs) Handles gdY1.DoubleClick
        Call EditData(Cdt_Y1, gdY1.CurrentCell.RowNumber)
    End Sub

    Private Sub gdY2_DoubleClick(sender As Object, e As EventArgs) Handles gdY2.DoubleClick
        Call EditData(Cdt_Y2, gdY2.CurrentCell.RowNumber)
    End Sub

    ''' <summary>
    ''' Copies columns 0 to 5 and 7 of the chosen row into the detail form; column 6 (Qc) is not
    ''' copied. Any exception here, such as a row index out of range, is shown in a message box and
    ''' not thrown further.
    ''' </summary>
    Private Sub EditData(ByVal tmpDt As DataTable, ByVal tmpRow As Integer)

        Try

            ' An empty table returns before any row index is used.
            If tmpDt.Rows.Count = 0 Then
                Exit Sub
            End If
            tmpRow = viewToTableRow(tmpDt, tmpRow)

            Dim FrmCD As New FrmCDetail

            FrmCD.tmpFrm = Me
            FrmCD.setLoadType("exist", tmpDt)

            FrmCD.cmbCno.Text = tmpDt.Rows(tmpRow).Item(0)
            FrmCD.txtCx.Text = tmpDt.Rows(tmpRow).Item(1)
            FrmCD.txtCy.Text = tmpDt.Rows(tmpRow).Item(2)
            FrmCD.txtS1.Text = tmpDt.Rows(tmpRow).Item(3)
            FrmCD.txttw.Text = tmpDt.Rows(tmpRow).Item(4)
            FrmCD.txtLw.Text = tmpDt.Rows(tmpRow).Item(5)
            FrmCD.cmbWallType.Text = tmpDt.Rows(tmpRow).Item(7)

            ' setLoadType is called again with the same arguments after the fields are filled.
            FrmCD.setLoadType("exist", tmpDt)
            FrmCD.ShowDialog(Me)

        Catch ex As Exception
            Call MsgBoxErr("各階の壁耐力データ編集処理時にエラーが発生しました。エラー詳細：" & ex.Message)
        End Try

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        Dim FrmDt As DataTable = Nothing
        ' Nothing becomes 0 for an Integer. If no tab case matches, FrmDt and FrmDg stay Nothing.
        Dim tmpRow As Integer = Nothing
        Dim FrmDg As DataGrid = Nothing

        Select Case TabC.SelectedIndex
            Case 0
                FrmDt = Cdt_X1
                tmpRow = gdX1.CurrentCell.RowNumber
                FrmDg = gdX1
            Case 1
                FrmDt = Cdt_Y1
                tmpRow = gdY1.CurrentCell.RowNumber
                FrmDg = gdY1
            Case 2
                FrmDt = Cdt_X2
                tmpRow = gdX2.CurrentCell.RowNumber
                FrmDg = gdX2
            Case 3
                FrmDt = Cdt_Y2
                tmpRow = gdY2.CurrentCell.RowNumber
                FrmDg = gdY2
        End Select

        Call DelData(FrmDt, tmpRow, FrmDg)

    End Sub

    Private Sub DelData(ByVal tmpDt As DataTable, ByVal tmpRow As Integer, ByVal tmpdg As DataGrid)

        If tmpDt.Rows.Count = 0 Then
            Exit Sub
        End If

        If MsgBoxYN("選択されているデータを削除します。よろしいですか？", "YN") = DialogResult.No Then
            Exit Sub
        End If

        ' The view row is mapped to its table index first, so a sorted grid still deletes the row
        ' the user selected.
        tmpDt.Rows.RemoveAt(viewToTableRow(tmpDt, tmpRow))

        ' Rebinding refreshes the grid after the removal.
        tmpdg.SetDataBinding(tmpDt.DefaultView, "")

        ' 壁小計算出
        Dim txtPei As TextBox = Nothing
        ' The subtotal box is found by comparing grid references, because DelData receives only
        ' the grid.
        If tmpdg Is gdX1 Then txtPei = txtPeiX1
        If tmpdg Is gdY1 Then txtPei = txtPeiY1
        If tmpdg Is gdX2 Then txtPei = txtPeiX2
        If tmpdg Is gdY2 Then txtPei = txtPeiY2
        If txtPei IsNot Nothing Then txtPei.Text = getPc(tmpDt, tmpdg)

    End Sub

End Class
