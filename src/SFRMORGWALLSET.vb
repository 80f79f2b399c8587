' Loads user-defined wall members from a comma-separated file into the array wallListOrg, shows
' them in the DataGrid gdBuzai through the table SBdt, and rewrites the whole file from the table
' after each add, edit or delete. On load, getBuzaiDat runs before showBuzaiDat, and OrgCnt counts
' the filled slots of wallListOrg and marks the next free one. Each file line holds four key=value
' fields: code, reference strength, name and a category index. The grid shows the category label
' from cntCategory, so getCategoryCode turns the label back into the index when saving. Deleting
' rewrites the file from the table and then reloads the array from it.
Imports System.IO
Imports System.Text

Public Class SfrmOrgWallSet
    ''' <summary>
    ''' 壁直床参照リストの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private cntCategory() As String = {"土塗壁", "軸組", "外壁", "内壁"}

    ''' <summary>
    ''' Counts the filled slots of wallListOrg, and a new entry is written at this index. It is set
    ''' only by a successful read and by an add.
    ''' </summary>
    Private OrgCnt As Integer

    ''' <summary>
    ''' オリジナル壁リスト取得処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Function getBuzaiDat() As Integer
        Dim sr As StreamReader = Nothing
        'グリッドへ表示
        Dim dgCol(5) As String
        'ファイルデータ
        Dim datStr As String
        Dim strLine() As String
        Dim cnt As Integer = 0
        Dim strs() As String
        Dim i As Integer
        Dim strPath(5) As String
        Try
            ' Dir returns an empty string when the file is absent. The function then returns 0 and
            ' leaves wallListOrg and OrgCnt as they were.
            If (Dir(M_Common.DRADETIX_BuzaiFile, FileAttribute.Normal) = "") Then ' 部材ファイル存在なしの場合は処理抜け
                getBuzaiDat = 0
                Exit Function
            Else
                sr = New StreamReader(M_Common.DRADETIX_BuzaiFile, System.Text.Encoding.Default) '格納ファイル読込
                datStr = sr.ReadLine

                ' Clearing only when slot 0 already holds a code empties the array left by an
                ' earlier load. Without it, a reload after a delete would leave stale entries past
                ' the new count.
                If wallListOrg(0).code <> "" Then
                    Call clearWallListOrg()
                End If

                Do Until datStr Is Nothing
                    ' A blank line ends the read, so any lines after it are ignored.
                    If datStr <> "" Then
                        strLine = datStr.Split(",")
                        ' Only the first four comma fields are used, each split on "=" with the
                        ' part after the first "=" kept. For example,
                        ' "CODE=A1,KIJUNT=2.5,NM=X,CATEGORY=1" gives A1, 2.5, X and 1. A field
                        ' without "=" throws, and the function returns -1.
                        For i = 0 To 3
                            strs = strLine(i).Split("=")
                            strPath(i) = strs(1)
                        Next
                        wallListOrg(cnt).code = strPath(0)
                        wallListOrg(cnt).kijunT = Val(strPath(1))
                        wallListOrg(cnt).name = strPath(2)
                        wallListOrg(cnt).category = Val(strPath(3))

                        cnt = cnt + 1
                        datStr = sr.ReadLine()
                    Else
                        Exit Do
                    End If
                Loop
            End If
            ' When an exception is thrown this line is skipped, so OrgCnt keeps its old value
            ' while the slots read before the failure stay filled.
            OrgCnt = cnt
        Catch ex As Exception
            Call LogOut("ER", "部材リスト取得時にエラーが発生しました。詳細：" + ex.Message, True)
            getBuzaiDat = -1
            Exit Function
        Finally
            If Not sr Is Nothing Then sr.Close()
        End Try
        getBuzaiDat = cnt
    End Function

    ''' <summary>
    ''' オリジナル壁リストクリア
    ''' </summary>
    Private Sub clearWallListOrg()
        For i As Integer = 0 To wallListOrg.Length - 1
            wallListOrg(i).code = ""
            ' Assigning Nothing to the numeric fields sets them to zero.
            wallListOrg(i).kijunT = Nothing
            wallListOrg(i).douT = Nothing
            wallListOrg(i).name = ""
            wallListOrg(i).category = Nothing
        Next
    End Sub

    ''' <summary>
    ''' データグリッドにオリジナル部材表示
    ''' </summary>
    ''' <returns></returns>
    Private Function showBuzaiDat() As Boolean
        ' Returns False if any step throws, without logging.
        showBuzaiDat = True

        Try
            SBds = New DataSet("ORG_BUZAI")
            SBdt = SBds.Tables.Add("ORG_BUZAI")

            'データグリッドにカラム追加
            SBdt.Columns.Add("code", Type.GetType("System.String"))
            SBdt.Columns.Add("name", Type.GetType("System.String"))
            SBdt.Columns.Add("kijunT", Type.GetType("System.String"))
            SBdt.Columns.Add("category", Type.GetType("System.String"))

            'グリッドのカラムを設定します
            Dim dgt As New System.Windows.Forms.DataGridTableStyle
            ' Column positions 0 to 3 are code, name, kijunT and category, and the double-click
            ' handler reads row items by these positions.
            Call setDGCol(dgt, SBdt, gdBuzai, 0, "コード", 50, 0)
            Call setDGCol(dgt, SBdt, gdBuzai, 1, "部材名", 140, 0)
            Call setDGCol(dgt, SBdt, gdBuzai, 2, "基準耐力", 50, 0)
            Call setDGCol(dgt, SBdt, gdBuzai, 3, "カテゴリ", 100, 0)

            '上記設定を、DataGridに設定する
            gdBuzai.TableStyles.Add(dgt)

            Dim dr As DataRow

            'オリジナル壁リストのデータをグリッドに表示させるデータとしてセット
            For i As Integer = 0 To OrgCnt - 1
                ' Stopping at the first empty code keeps table row i paired with wallListOrg slot
                ' i, which the edit search relies on.
                If wallListOrg(i).code = "" Then Exit For
                dr = SBdt.NewRow()
                dr.Item("code") = wallListOrg(i).code
                dr.Item("name") = wallListOrg(i).name
                dr.Item("kijunT") = wallListOrg(i).kijunT
                ' The stored category must be 0 to 3. A file value such as 5 throws here, leaving
                ' a partly filled table with no grid binding and a False result.
                dr.Item("category") = cntCategory(wallListOrg(i).category)
                SBdt.Rows.Add(dr)
            Next
            ' With no append row, every grid row number maps to a row of SBdt.DefaultView, which
            ' the edit and delete paths rely on.
            SBdt.DefaultView.AllowNew = False
            gdBuzai.SetDataBinding(SBdt.DefaultView, "")
        Catch ex As Exception
            showBuzaiDat = False
        End Try

    End Function

    ''' <summary>
    ''' オリジナル部材情報リスト登録
    ''' </summary>
    ''' <returns></returns>
    Public Function setBuzaiDat(Optional delFL As Boolean = False) As Boolean
        Dim sw As StreamWriter = Nothing
        Dim str() As String = {"CODE=", "KIJUNT=", "NM=", "CATEGORY="}
        Dim i As Integer
        Dim work As String
        Dim buzaiRow As DataRow
        setBuzaiDat = True

        Try
#Region "入力されたオリジナル壁情報のチェック"
            ' With delFL True, validation and the array update are skipped and only the file is
            ' rewritten from SBdt. The delete handler uses this.
            If delFL = False Then
                If Not DatValidate() Then
                    ' A failed validation skips the file write and leaves the array and table
                    ' unchanged, while the result stays True.
                    Exit Try
                End If

                '新規登録追加
                If chkNew() Then
                    ' The code is stored in upper case so that chkNew and the edit search, which
                    ' compare against UCase of the text box, find it.
                    wallListOrg(OrgCnt).code = UCase(txtCode.Text)
                    wallListOrg(OrgCnt).kijunT = Val(txtKijun.Text)
                    wallListOrg(OrgCnt).name = txtName.Text
                    wallListOrg(OrgCnt).category = Val(cmbCategory.SelectedIndex)
                    OrgCnt = OrgCnt + 1

                    buzaiRow = SBdt.NewRow()
                    buzaiRow.Item("code") = wallListOrg(OrgCnt - 1).code
                    buzaiRow.Item("name") = wallListOrg(OrgCnt - 1).name
                    buzaiRow.Item("kijunT") = wallListOrg(OrgCnt - 1).kijunT
                    buzaiRow.Item("category") = cntCategory(wallListOrg(OrgCnt - 1).category)

                    ' Mono の DataGrid は空の表に連結したまま最初の行が入ると以後の行選択を受け付けないため、追加の間は外す（下で再連結）
                    If SBdt.Rows.Count = 0 Then gdBuzai.SetDataBinding(Nothing, "")
                    SBdt.Rows.Add(buzaiRow)

                    SBdt.DefaultView.AllowNew = False
                    gdBuzai.SetDataBinding(SBdt.DefaultView, "")
                Else   ' 編集の場合

                    ' The slot that holds this code indexes both SBdt and wallListOrg.
                    Dim rowNoNew As Integer = 0
                    ' This loop always ends, because chkNew has just found this code among the
                    ' first OrgCnt slots.
                    Do While wallListOrg(rowNoNew).code <> UCase(txtCode.Text)
                        rowNoNew = rowNoNew + 1
                    Loop
                    buzaiRow = SBdt.Rows(rowNoNew)

                    'gridに部材反映

                    buzaiRow.Item("code") = UCase(txtCode.Text)
                    buzaiRow.Item("kijunT") = Val(txtKijun.Text)
                    buzaiRow.Item("name") = txtName.Text
                    buzaiRow.Item("category") = cntCategory(cmbCategory.SelectedIndex)

                    wallListOrg(rowNoNew).code = UCase(txtCode.Text)
                    wallListOrg(rowNoNew).kijunT = Val(txtKijun.Text)
                    wallListOrg(rowNoNew).name = txtName.Text
                    wallListOrg(rowNoNew).category = Val(cmbCategory.SelectedIndex)
                End If
            End If
#End Region

            'ファイル存在有りの場合は削除
            If File.Exists(M_Common.DRADETIX_BuzaiFile) Then
                File.Delete(M_Common.DRADETIX_BuzaiFile)
            End If
            sw = New StreamWriter(M_Common.DRADETIX_BuzaiFile, False, System.Text.Encoding.Default)
            For i = 0 To SBdt.Rows.Count - 1
                buzaiRow = SBdt.Rows(i)
                work = str(0) & buzaiRow.Item("code") & ","
                work += str(1) & buzaiRow.Item("kijunT") & ","
                work += str(2) & buzaiRow.Item("name") & ","
                ' The table holds the category label, which is mapped back to its index here.
                work += str(3) & getCategoryCode(buzaiRow.Item("category"))
                sw.WriteLine(work)
            Next
        Catch ex As Exception
            setBuzaiDat = False
            Call LogOut("ER", "部材情報セット時にエラーが発生しました。詳細：" + ex.Message, True)
        Finally
            If Not sw Is Nothing Then sw.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the position of the label in cntCategory, so "外壁" gives 2. A label that is not found
    ''' gives 0, the default of code.
    ''' </summary>
    Private Function getCategoryCode(category As String) As Integer
        Dim code As Integer
        For i As Integer = 0 To cntCategory.Length - 1
            If cntCategory(i) = category Then
                code = i
                Exit For
            End If
        Next
        Return code
    End Function

    ''' <summary>
    ''' 壁リストに同一コード存在有無
    ''' </summary>
    ''' <returns></returns>
    Private Function chkNew() As Boolean
        Dim cnt As Integer
        Dim wkCode As String
        chkNew = True

        ' An empty list means any code is new.
        If OrgCnt = 0 Then ' 登録データ無しは新規
            Return chkNew
        End If

        For cnt = 0 To OrgCnt - 1
            ' The upper-cased text is compared, so typing "a1" matches a stored "A1" and leads to
            ' an edit rather than a new entry.
            wkCode = UCase(txtCode.Text)
            '既に登録済のコードがあった場合、falseを返す
            If wkCode = wallListOrg(cnt).code Then
                chkNew = False
                Return chkNew
            End If
        Next
    End Function

    '-------------------------------------------
    '入力チェック
    '-------------------------------------------
    Private Function DatValidate() As Boolean
        ' Returns True only when every check passes. The first check that fails shows its message,
        ' focuses the field and returns False.
        DatValidate = True

        With Me
            If Trim(.txtCode.Text) = "" Then
                MsgBoxErr("コードは必須です")
                .txtCode.Focus()
                Return False
            ElseIf InStr(Trim(.txtCode.Text), "G") > 0 Then
                MsgBoxErr("G*** は既に登録済のコードです。他のコードをセットして下さい")
                .txtCode.Focus()
                Return False
            ElseIf Trim(.txtName.Text) = "" Then
                MsgBoxErr("名前は必須です")
                .txtName.Focus()
                Return False
            ElseIf InStr(.txtName.Text, ",") > 0 OrElse InStr(.txtName.Text, "=") > 0 Then
                MsgBoxErr("名前に「,」「=」は使用できません")
                .txtName.Focus()
                Return False
            ElseIf Trim(.txtKijun.Text) = "" Then
                MsgBoxErr("基準耐力は必須です")
                .txtKijun.Focus()
                Return False
            ElseIf Not IsNumeric(.txtKijun.Text) Then
                MsgBoxErr("基準耐力数値のみです")
                .txtKijun.Focus()
                Return False
            ElseIf .cmbCategory.SelectedIndex < 0 Then
                MsgBoxErr("カテゴリは必須です")
                .cmbCategory.Focus()
                Return False
            End If
        End With
    End Function

    '-------------------------------------------
    '保存ボタン
    '-------------------------------------------
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If MsgBoxYN("部材情報を保存してよろしいですか？", "Q") = DialogResult.No Then
            Exit Sub
        End If

        ' The result is not checked, and failures are reported only through LogOut and the
        ' validation messages.
        Call setBuzaiDat()
    End Sub


    '-------------------------------------------
    'グリッドダブルクリック
    '-------------------------------------------
    Private Sub gdBuzai_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdBuzai.DoubleClick
        ' With no rows there is no current row to read.
        If SBdt.Rows.Count = 0 Then Exit Sub
        ' The converted index is used against SBdt.Rows, not the grid's row number directly.
        Dim rowNo As Integer = viewToTableRow(SBdt, gdBuzai.CurrentCell.RowNumber)
        ' Loading an existing code into the fields means the next save takes the edit path in
        ' setBuzaiDat.
        Me.txtCode.Text = CStr(SBdt.Rows(rowNo).Item(0))
        Me.txtName.Text = CStr(SBdt.Rows(rowNo).Item(1))
        Me.txtKijun.Text = CStr(SBdt.Rows(rowNo).Item(2))
        Me.cmbCategory.Text = CStr(SBdt.Rows(rowNo).Item(3))
    End Sub

    '-------------------------------------------
    'クリアボタン
    '-------------------------------------------
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.txtCode.Text = ""
        Me.txtName.Text = ""
        Me.txtKijun.Text = ""
        Me.cmbCategory.Text = ""
    End Sub

    '-------------------------------------------
    '削除ボタン
    '-------------------------------------------
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If SBdt.Rows.Count = 0 Then Exit Sub
        ' The row is taken before the confirmation, and nothing changes if the user answers No.
        Dim rowNo As Integer = viewToTableRow(SBdt, gdBuzai.CurrentCell.RowNumber)
        If MsgBoxYN("選択されているデータを削除します。よろしいですか？", "Q") = DialogResult.No Then
            Exit Sub
        End If

        'グリッドデータ削除
        SBdt.Rows.RemoveAt(rowNo)
        gdBuzai.SetDataBinding(SBdt.DefaultView, "")

        '部材リスト更新
        Call setBuzaiDat(True)
        ' Reloading clears and refills wallListOrg from the rewritten file and resets OrgCnt, so
        ' slot i again matches table row i after the removal.
        Call getBuzaiDat()
    End Sub

    Private Sub SfrmOrgWallSet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The array must be filled first, because showBuzaiDat builds its rows from wallListOrg
        ' and OrgCnt.
        getBuzaiDat()
        showBuzaiDat()
    End Sub

    Private Sub txtCode_TextChanged(sender As Object, e As EventArgs) Handles txtCode.TextChanged

    End Sub

    Private Sub txtCode_LostFocus(sender As Object, e As EventArgs) Handles txtCode.LostFocus
        ' Upper-casing on leaving the field keeps the visible code the same as the stored form.
        txtCode.Text = txtCode.Text.ToUpper
    End Sub


    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        ' Enter moves focus through code, name, strength and category in the order that
        ' DatValidate checks them.
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        End If
    End Sub

    Private Sub txtName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtKijun.Focus()
        End If
    End Sub

    Private Sub txtKijun_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKijun.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbCategory.Focus()
        End If
    End Sub
End Class
