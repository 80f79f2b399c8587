''' <summary>
''' Collects a building's floor areas floor by floor, as rectangles and as triangles. Each shape's
''' rows are kept in a DataTable bound to a DataGrid on one tab per floor. The tables sit in shared
''' variables (Sds01/Sdt01, STRds01/STRdt01 and the matching ...02 pair), so their rows survive
''' closing and reopening the form: the first load creates the columns, and later loads only rebind.
''' Rows are added or edited through SfrmSqInput and SfrmTrSInput, which are given this form;
''' setFromDetail then copies the values held in datVal_Sq or datVal_Tr into the open floor's table.
''' Each add, edit or delete rebuilds the flSINFO/flTRSINFO arrays from the tables and recomputes
''' the floor total in needTINFO and its text box. Saving copies the text boxes into needTINFO and
''' calls reCalcWallData.
''' </summary>
Public Class FrmNeedS
    ''' <summary>
    ''' 四角形床面積入力用に一時的にデータを格納する配列
    ''' </summary>
    Public datVal_Sq(6) As String
    ''' <summary>
    ''' 三角形床面積入力用に一時的にデータを格納する配列
    ''' </summary>
    Public datVal_Tr(10) As String

    ''' <summary>
    ''' 削除対象が四角形なのか三角形なのか
    ''' (SQ or TR)
    ''' </summary>
    Public delShape As String

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 床面積用のグリッドコントロールの設定を行う
    ''' </summary>
    ''' <param name="gd">対象のグリッドコントロール</param>
    ''' <param name="gdName">グリッドコントロール名（メモリ内データセットテーブル名）</param>
    ''' <param name="dt">対象のデータテーブル</param>
    ''' <param name="ds">対象のデータセット</param>
    ''' <param name="loadType">newかexist</param>
    ''' <returns>True:成功 False:失敗</returns>
    Private Function setListView(ByVal gd As DataGrid, ByVal gdName As String, ByVal dt As DataTable, ByVal ds As DataSet, ByVal loadType As String) As Boolean
        ' Adds the six rectangle columns only for a "new" table, because an "exist" table already
        ' carries them from an earlier opening; the table style is built and added every time. All
        ' columns hold strings, so values stay as typed text until getValS or setInfoStructure
        ' convert them. The gdName and ds arguments are not read.
        Dim blnRtn As Boolean = True
        Dim dgCol As DataGridTableStyle

        Try
            If loadType = "new" Then
                'カラム設定
                With dt
                    .Columns.Add("a", Type.GetType("System.String"))
                    .Columns.Add("b", Type.GetType("System.String"))
                    .Columns.Add("lx", Type.GetType("System.String"))
                    .Columns.Add("ly", Type.GetType("System.String"))
                    .Columns.Add("bal", Type.GetType("System.String"))
                    .Columns.Add("S", Type.GetType("System.String"))
                End With
            End If
            'スタイル作成
            dgCol = New DataGridTableStyle()

            setDGCol(dgCol, dt, gd, 0, "a", 60, 0)
            setDGCol(dgCol, dt, gd, 1, "b", 60, 0)
            setDGCol(dgCol, dt, gd, 2, "lx", 60, 0)
            setDGCol(dgCol, dt, gd, 3, "ly", 60, 0)
            setDGCol(dgCol, dt, gd, 4, "ﾊﾞﾙｺﾆｰ", 60, 0)
            setDGCol(dgCol, dt, gd, 5, "S", 60, 0)
            gd.TableStyles.Add(dgCol)

            ' With AllowNew off, the grid offers no blank row for typing, so rows enter the table
            ' only through setDataToGd.
            dt.DefaultView.AllowNew = False
            gd.SetDataBinding(dt.DefaultView, "")
            If dt.Rows.Count > 0 Then gd.CurrentRowIndex = 0

        Catch ex As Exception
            blnRtn = False
            MsgBoxErr("DataGrid設定時にエラーが発生しました。詳細：" & ex.Message)
        End Try
        Return blnRtn
    End Function

    ''' <summary>
    ''' 三角形床面積用のグリッドコントロールの設定を行う
    ''' </summary>
    ''' <param name="gd">対象のグリッドコントロール</param>
    ''' <param name="dt">対象のデータテーブル</param>
    ''' <param name="ds">対象のデータセット</param>
    ''' <param name="loadType">newかexist</param>
    ''' <returns>True:成功 False:失敗</returns>
    Private Function setListView_TR(ByVal gd As DataGrid, ByVal dt As DataTable, ByVal ds As DataSet, ByVal loadType As String) As Boolean
        ' Follows the same steps as setListView for the ten triangle columns; the function name
        ' doubles as the result, set True first and False on any exception.
        Dim dgCol As DataGridTableStyle
        Try
            setListView_TR = True
            If loadType = "new" Then
                With dt
                    .Columns.Add("x1", Type.GetType("System.String"))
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
            End If
            dgCol = New DataGridTableStyle()

            setDGCol(dgCol, dt, gd, 0, "x1", 40, 0)
            setDGCol(dgCol, dt, gd, 1, "y1", 40, 0)
            setDGCol(dgCol, dt, gd, 2, "x2", 40, 0)
            setDGCol(dgCol, dt, gd, 3, "y2", 40, 0)
            setDGCol(dgCol, dt, gd, 4, "x3", 40, 0)
            setDGCol(dgCol, dt, gd, 5, "y3", 40, 0)
            setDGCol(dgCol, dt, gd, 6, "a", 40, 0)
            setDGCol(dgCol, dt, gd, 7, "b", 40, 0)
            setDGCol(dgCol, dt, gd, 8, "c", 40, 0)
            setDGCol(dgCol, dt, gd, 9, "S", 60, 0)
            gd.TableStyles.Add(dgCol)

            dt.DefaultView.AllowNew = False
            gd.SetDataBinding(dt.DefaultView, "")
            If dt.Rows.Count > 0 Then gd.CurrentRowIndex = 0

        Catch ex As Exception
            setListView_TR = False
            MsgBoxErr("DataGrid設定時にエラーが発生しました。詳細：" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Load時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FrmNeedS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim loadType As String
        Dim fc As Integer

        'S2の階を選択不可にしておく
        S2.Enabled = False

        '階数をみてGRIDを表示
        If ReportType = 1 Then
            ' Both report types read the floor count the same way; for any other ReportType, fc
            ' stays 0 and the second-floor tab stays disabled.
            fc = tINFO.FlCnt
        ElseIf ReportType = 2 Then
            fc = tINFO.FlCnt
        End If

        ' Sds01 being Nothing marks the first opening: the first-floor tables are created,
        ' second-floor ones only when fc is 1, and loadType "new" makes setListView add the
        ' columns. On later openings the existing tables keep their rows and are just rebound.
        If Sds01 Is Nothing Then
            Sds01 = New DataSet("SGD1")
            Sdt01 = Sds01.Tables.Add("SGD1")
            STRds01 = New DataSet("STRGD1")
            STRdt01 = STRds01.Tables.Add("STRGD1")

            If fc = 1 Then
                Sds02 = New DataSet("SGD2")
                Sdt02 = Sds02.Tables.Add("SGD2")
                STRds02 = New DataSet("STRGD2")
                STRdt02 = STRds02.Tables.Add("STRGD2")
            End If
            loadType = "new"
        Else
            loadType = "exist"
            gd1.SetDataBinding(Sdt01.DefaultView, "")
            gdTr1.SetDataBinding(STRdt01.DefaultView, "")
            ' Second-floor tables exist only if an earlier opening had fc equal to 1, hence the
            ' Nothing check.
            If fc = 1 AndAlso Sdt02 IsNot Nothing Then
                gd2.SetDataBinding(Sdt02.DefaultView, "")
                gdTr2.SetDataBinding(STRdt02.DefaultView, "")
            End If

        End If

        '1階フレームの一般
        setListView(gd1, "SGD1", Sdt01, Sds01, loadType)
        setListView_TR(gdTr1, STRdt01, STRds01, loadType)

        '面積計を設定（1F)
        If needTINFO.S1 > 0 Then
            ' A stored total is shown only when positive, so a zero total leaves the box empty;
            ' btnSave then keeps the stored S1 instead of overwriting it.
            txtS1.Text = Format(needTINFO.S1, "##0.000")
        End If
        If needTINFO.S1_ex > 0 Then
            txtS1_ex.Text = Format(needTINFO.S1_ex, "##0.000")
        End If

        'S2の作成
        If fc = 1 Then
            S2.Enabled = True
            setListView(gd2, "SGD2", Sdt02, Sds02, loadType)
            setListView_TR(gdTr2, STRdt02, STRds02, loadType)

            '面積計を設定（2F)
            If needTINFO.S2 > 0 Then
                txtS2.Text = Format(needTINFO.S2, "##0.000")
            End If
            If needTINFO.S2_ex > 0 Then
                txtS2_ex.Text = Format(needTINFO.S2_ex, "##0.000")
            End If
        End If

        ' Any ReportType other than 1 shows the group holding FukiS, passed through ketaMake with
        ' 3 as its second argument.
        If ReportType = 1 Then
            grpSei.Visible = False
        Else
            grpSei.Visible = True
            txtFukiS.Text = ketaMake(needTINFO.FukiS, 3)
        End If

        ' A targetFileName of "new" or empty is labelled as a new file in the title.
        If Not targetFileName = "new" And Not targetFileName = "" Then
            Text = Text & " " & "■" & targetFileName
        Else
            Text = Text & " " & "■新規ファイル"
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds flSINFO_1 from gd1 and shows the plain sum of a × b in txtS1, but only when
    ''' validateDat accepts every filled row.
    ''' </summary>
    Private Sub btnGetS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If validateDat(gd1) = True Then
            setSdata(flSINFO_1, gd1, txtS1)
        End If
    End Sub

    Private Sub btnGetS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If validateDat(gd2) = True Then
            setSdata(flSINFO_2, gd2, txtS2)
        End If
    End Sub

    ''' <summary>
    ''' 各階面積を取得する時のデータ検証
    ''' （数値以外のデータがあるとエラー）
    ''' </summary>
    ''' <param name="gd">対象とするグリッドコントロール</param>
    ''' <returns>True:全データ数値 False:数値でないデータがある</returns>
    Private Function validateDat(ByVal gd As DataGrid) As Boolean
        ' Scans grid rows 0 to 19 and stops at the first row whose first cell is null or empty, so
        ' rows after a blank one are never checked. Columns 0–3 (a, b, lx, ly) must pass
        ' IsNumeric. The function's own name serves as an error flag, set True at the first
        ' failing cell; the message then names that column, the row is selected and False is
        ' returned.
        Dim i As Integer
        Dim errItem As String = Nothing
        i = 0
        Do
            If gd.Item(i, 0) Is DBNull.Value OrElse gd.Item(i, 0) = "" Then
                'データなしの行にたどりついたのでbreak
                Exit Do
            Else
                '数値チェック
                If Not IsNumeric(gd.Item(i, 0)) Then
                    errItem = "a"
                    validateDat = True
                    Exit Do
                End If
                If Not IsNumeric(gd.Item(i, 1)) Then
                    errItem = "b"
                    validateDat = True
                    Exit Do
                End If
                If Not IsNumeric(gd.Item(i, 2)) Then
                    errItem = "lx"
                    validateDat = True
                    Exit Do
                End If
                If Not IsNumeric(gd.Item(i, 3)) Then
                    errItem = "ly"
                    validateDat = True
                    Exit Do
                End If
            End If
            i = i + 1
        Loop While i <= 19

        If validateDat Then
            MsgBoxErr(errItem & "に数値以外のデータは入力できません。")
            ' i still points at the failing row, because Exit Do leaves the loop before the
            ' increment.
            gd.Select(i)
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' 情報構造体のセットを行う
    ''' </summary>
    ''' <param name="tmpInfo">対象とする情報構造体配列</param>
    ''' <param name="gd">対象のグリッドコントロール</param>
    ''' <param name="resTxt">対象の結果表示テキストボックス</param>
    Private Sub setSdata(ByRef tmpInfo() As FLOOR_S, ByVal gd As DataGrid, Optional ByVal resTxt As TextBox = Nothing)
        ' Rebuilds tmpInfo from the filled rows of gd, up to 20 and stopping at the first blank a.
        ' Each cell is normalised through ketaMake, the rectangle's start and far corner are
        ' recorded, and a × b is added to the sum. The array starts with one element and grows
        ' with ReDim Preserve to the row index, so an empty grid leaves one default entry and a
        ' total of 0.000.
        Dim i As Integer
        Dim decS As Decimal

        ReDim tmpInfo(0)
        Dim tmplx As String
        Dim tmply As String

        i = 0
        Do
            If gd.Item(i, 0) Is DBNull.Value OrElse gd.Item(i, 0) = "" Then
                'データなしの行にたどりついたのでbreak
                Exit Do
            Else
                ReDim Preserve tmpInfo(i)

                '数値の整形処理
                gd.Item(i, 0) = ketaMake(gd.Item(i, 0), 3)
                gd.Item(i, 1) = ketaMake(gd.Item(i, 1), 3)
                gd.Item(i, 2) = ketaMake(gd.Item(i, 2), 3)
                gd.Item(i, 3) = ketaMake(gd.Item(i, 3), 3)

                'データ取り込み
                tmpInfo(i).la = gd.Item(i, 0)
                tmpInfo(i).lb = gd.Item(i, 1)
                tmpInfo(i).lx = gd.Item(i, 2)
                tmpInfo(i).ly = gd.Item(i, 3)

                '床面積座標を作成
                tmpInfo(i).lxe = Val(gd.Item(i, 2)) + Val(gd.Item(i, 0))
                ' lxe and lye are the far corner, start plus size: lx 1.5 with a 2 gives lxe 3.5,
                ' and ly with b gives lye the same way.
                tmpInfo(i).lye = Val(gd.Item(i, 3)) + Val(gd.Item(i, 1))

                ' No balcony factor is applied here, unlike getValS, so this total is the plain
                ' sum of a × b over the rows.
                decS = decS + Val(gd.Item(i, 0)) * Val(gd.Item(i, 1))


                ' Cells are rewritten in three-decimal form only after their values have been
                ' taken: 2 becomes 2.000.
                gd.Item(i, 0) = Format(Val(gd.Item(i, 0)), "##0.000")
                gd.Item(i, 1) = Format(Val(gd.Item(i, 1)), "##0.000")
                gd.Item(i, 2) = Format(Val(gd.Item(i, 2)), "##0.000")
                gd.Item(i, 3) = Format(Val(gd.Item(i, 3)), "##0.000")

            End If
            i = i + 1
        Loop While i <= 19

        '面積計を設定
        If resTxt IsNot Nothing Then
            resTxt.Text = Format(decS, "##0.000")
        End If

    End Sub

    ''' <summary>
    ''' FrmDetailから呼ばれる時に呼ばれるメソッド
    ''' </summary>
    ''' <param name="loadType">新規の入力か、既存データの追加か</param>
    ''' <param name="Stype">四角か三角か（"SQ" or "TR"）</param>
    Public Sub setFromDetail(ByVal loadType As String, ByVal Stype As String)
        ' Stype picks the rectangle or the triangle grids and tables, and the open tab picks the
        ' floor. For "exist", the row to overwrite is the table row behind the grid's current
        ' cell, mapped with viewToTableRow; for "new", setDataToGd ignores gdRowNum. The floor
        ' total is then recomputed from both shape tables of that floor, so it covers every row of
        ' both shapes.
        Dim gdRowNum As Integer = 0

        Dim tgtGd As DataGrid = Nothing
        Dim tgtGd2 As DataGrid = Nothing
        Dim setDt As DataTable = Nothing
        Dim setDt2 As DataTable = Nothing

        If Stype = "SQ" Then
            tgtGd = gd1
            tgtGd2 = gd2
            setDt = Sdt01
            setDt2 = Sdt02
        ElseIf Stype = "TR" Then
            tgtGd = gdTr1
            tgtGd2 = gdTr2
            setDt = STRdt01
            setDt2 = STRdt02
        End If

        Select Case tabS.SelectedIndex
            Case 0
                ' A VisibleRowCount of 0 means an empty grid with no current row to read, so
                ' gdRowNum stays 0.
                If tgtGd.VisibleRowCount > 0 Then
                    gdRowNum = viewToTableRow(setDt, tgtGd.CurrentCell.RowNumber)
                End If
                setDataToGd(setDt, tgtGd, loadType, gdRowNum)
                needTINFO.S1 = getValS(Sdt01, loadType) + getValS_TR(STRdt01, loadType)

                txtS1.Text = Format(needTINFO.S1, "##0.000")

            Case 1
                If tgtGd2.VisibleRowCount > 0 Then
                    gdRowNum = viewToTableRow(setDt2, tgtGd2.CurrentCell.RowNumber)
                End If
                setDataToGd(setDt2, tgtGd2, loadType, gdRowNum)
                needTINFO.S2 = getValS(Sdt02, loadType) + getValS_TR(STRdt02, loadType)

                txtS2.Text = Format(needTINFO.S2, "##0.000")

        End Select

    End Sub

    ''' <summary>
    ''' 詳細画面から戻ってきたら呼ばれる。一時記憶Datに入っているデータを
    ''' DataTableに設定する
    ''' </summary>
    ''' <param name="dt">対象データテーブル</param>
    ''' <param name="dg">対象データグリッド</param>
    ''' <param name="loadType">データの状態が"new"か"exist"か</param>
    ''' <param name="tmpRow">"exist"の場合の行数[省略可] (0 スタート)</param>
    Private Sub setDataToGd(ByVal dt As DataTable, ByVal dg As DataGrid, ByVal loadType As String, Optional ByVal tmpRow As Integer = 0)
        ' Writes the values held in datVal_Tr or datVal_Sq into a fresh row ("new") or into row
        ' tmpRow ("exist"). The table is rebound afterwards, and the matching structure array is
        ' rebuilt so it agrees with the table.
        Dim dr As DataRow

        Try

            If loadType = "new" Then
                dr = dt.NewRow
            Else
                dr = dt.Rows(tmpRow)
            End If

            ' The table name decides the layout: "STRGD1" and "STRGD2" contain "TR", while "SGD1"
            ' and "SGD2" do not. datVal_Tr indexes 0–9 map to x1…y3, la, lb, lc, S, and datVal_Sq
            ' indexes 0–5 map to a, b, lx, ly, bal, S.
            If InStr(dt.TableName, "TR") > 0 Then
                dr("x1") = datVal_Tr(0)
                dr("y1") = datVal_Tr(1)
                dr("x2") = datVal_Tr(2)
                dr("y2") = datVal_Tr(3)
                dr("x3") = datVal_Tr(4)
                dr("y3") = datVal_Tr(5)
                dr("la") = datVal_Tr(6)
                dr("lb") = datVal_Tr(7)
                dr("lc") = datVal_Tr(8)
                dr("S") = datVal_Tr(9)
            Else
                dr("a") = datVal_Sq(0)
                dr("b") = datVal_Sq(1)
                dr("lx") = datVal_Sq(2)
                dr("ly") = datVal_Sq(3)
                dr("bal") = datVal_Sq(4)
                dr("S") = datVal_Sq(5)
            End If

            ' Only a fresh row needs Rows.Add; an existing row has already been changed in place
            ' by the assignments above.
            If loadType = "new" Then
                ' Mono の DataGrid は空の表に連結したまま最初の行が入ると以後の行選択を受け付けないため、追加の間は外す（下で再連結）
                If dt.Rows.Count = 0 Then dg.SetDataBinding(Nothing, "")
                dt.Rows.Add(dr)
            End If
            ' Rebinding and selecting row 0 make the grid show the change. It also restores the
            ' binding that was removed before the first row was added.
            dt.DefaultView.AllowNew = False
            dg.SetDataBinding(dt.DefaultView, "")
            dg.CurrentRowIndex = 0

            '構造体に再設定
            setInfoStructure(dt)

        Catch ex As Exception
            MsgBoxErr("各階の面積データ設定時にエラーが発生しました。エラー詳細：" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' グリッドコントロールから構造体へ情報を設定する
    ''' </summary>
    ''' <param name="dt">対象のデータテーブル</param>
    Public Sub setInfoStructure(ByVal dt As DataTable)

        ' Rebuilds one of four shared arrays from every row of dt, chosen by table name: "TR"
        ' selects the triangle arrays, and a "1" in the name selects the first floor, otherwise
        ' the second. ReDim to Rows.Count - 1 sizes the array exactly, and an empty table gives an
        ' empty array. Triangle entries copy columns 0–8 but not the area S.
        Dim i As Integer

        If InStr(dt.TableName, "TR") > 0 Then
            If InStr(dt.TableName, "1") <> 0 Then
                flTRSINFO_1 = Nothing
                ReDim flTRSINFO_1(dt.Rows.Count - 1)

                For i = 0 To dt.Rows.Count - 1
                    flTRSINFO_1(i).x1 = dt.Rows(i)(0)
                    flTRSINFO_1(i).y1 = dt.Rows(i)(1)
                    flTRSINFO_1(i).x2 = dt.Rows(i)(2)
                    flTRSINFO_1(i).y2 = dt.Rows(i)(3)
                    flTRSINFO_1(i).x3 = dt.Rows(i)(4)
                    flTRSINFO_1(i).y3 = dt.Rows(i)(5)
                    flTRSINFO_1(i).la = dt.Rows(i)(6)
                    flTRSINFO_1(i).lb = dt.Rows(i)(7)
                    flTRSINFO_1(i).lc = dt.Rows(i)(8)
                Next
            Else
                flTRSINFO_2 = Nothing

                ReDim flTRSINFO_2(dt.Rows.Count - 1)

                For i = 0 To dt.Rows.Count - 1
                    flTRSINFO_2(i).x1 = dt.Rows(i)(0)
                    flTRSINFO_2(i).y1 = dt.Rows(i)(1)
                    flTRSINFO_2(i).x2 = dt.Rows(i)(2)
                    flTRSINFO_2(i).y2 = dt.Rows(i)(3)
                    flTRSINFO_2(i).x3 = dt.Rows(i)(4)
                    flTRSINFO_2(i).y3 = dt.Rows(i)(5)
                    flTRSINFO_2(i).la = dt.Rows(i)(6)
                    flTRSINFO_2(i).lb = dt.Rows(i)(7)
                    flTRSINFO_2(i).lc = dt.Rows(i)(8)
                Next
            End If
        Else
            If InStr(dt.TableName, "1") <> 0 Then
                flSINFO_1 = Nothing
                ReDim flSINFO_1(dt.Rows.Count - 1)

                For i = 0 To dt.Rows.Count - 1
                    flSINFO_1(i).la = dt.Rows(i)(0)
                    flSINFO_1(i).lb = dt.Rows(i)(1)
                    flSINFO_1(i).lx = dt.Rows(i)(2)
                    flSINFO_1(i).ly = dt.Rows(i)(3)
                    ' lxe and lye are recomputed as in setSdata; Val reads the leading number of
                    ' the text and gives 0 when it does not start with one.
                    flSINFO_1(i).lxe = Val(dt.Rows(i)(2)) + Val(dt.Rows(i)(0))
                    flSINFO_1(i).lye = Val(dt.Rows(i)(3)) + Val(dt.Rows(i)(1))
                    ' Column 4 carries the balcony mark that getValS and EditData_Sq read.
                    flSINFO_1(i).bal = dt.Rows(i)(4)
                Next
            Else
                flSINFO_2 = Nothing
                ReDim flSINFO_2(dt.Rows.Count - 1)

                For i = 0 To dt.Rows.Count - 1
                    flSINFO_2(i).la = dt.Rows(i)(0)
                    flSINFO_2(i).lb = dt.Rows(i)(1)
                    flSINFO_2(i).lx = dt.Rows(i)(2)
                    flSINFO_2(i).ly = dt.Rows(i)(3)
                    flSINFO_2(i).lxe = Val(dt.Rows(i)(2)) + Val(dt.Rows(i)(0))
                    flSINFO_2(i).lye = Val(dt.Rows(i)(3)) + Val(dt.Rows(i)(1))
                    flSINFO_2(i).bal = dt.Rows(i)(4)
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sums a × b over all rows, treating column 4 as a balcony mark: any non-empty value counts
    ''' the rectangle at 40 %. For example, a 2 and b 3 give 6, or 2.4 with a mark. The string cells
    ''' convert to Decimal implicitly, so each row must hold numeric a and b. loadType is not read.
    ''' </summary>
    Private Function getValS(ByVal tmpDt As DataTable, Optional ByVal loadType As String = "") As Decimal
        Dim i As Integer
        Dim decLx As Decimal
        Dim decLy As Decimal
        Dim retDat As Decimal

        For i = 0 To tmpDt.Rows.Count - 1
            decLx = tmpDt.Rows(i).Item(0)
            decLy = tmpDt.Rows(i).Item(1)

            If tmpDt.Rows(i).Item(4) <> "" Then
                retDat = retDat + (decLx * decLy) * 0.4
            Else
                retDat = retDat + (decLx * decLy)
            End If

        Next
        getValS = retDat
    End Function

    ''' <summary>
    ''' Adds up the triangle areas of every row; setFromDetail and btnDelete add this to getValS to
    ''' get a floor total.
    ''' </summary>
    Private Function getValS_TR(ByVal tmpDt As DataTable, Optional ByVal loadType As String = "") As Decimal
        Dim i As Integer
        Dim tmpx1 As Decimal
        Dim tmpy1 As Decimal
        Dim tmpx2 As Decimal
        Dim tmpy2 As Decimal
        Dim tmpx3 As Decimal
        Dim tmpy3 As Decimal

        Dim lenA As Decimal
        Dim lenB As Decimal
        Dim lenC As Decimal
        Dim lenS As Decimal
        Dim retDat As Decimal

        For i = 0 To tmpDt.Rows.Count - 1
            tmpx1 = tmpDt.Rows(i).Item(0)
            tmpy1 = tmpDt.Rows(i).Item(1)
            tmpx2 = tmpDt.Rows(i).Item(2)
            tmpy2 = tmpDt.Rows(i).Item(3)
            tmpx3 = tmpDt.Rows(i).Item(4)
            tmpy3 = tmpDt.Rows(i).Item(5)

            lenA = tmpDt.Rows(i).Item(6)
            lenB = tmpDt.Rows(i).Item(7)
            lenC = tmpDt.Rows(i).Item(8)

            'Creates variable 's'.
            lenS = (lenA + lenB + lenC) / 2
            ' Heron's formula on the three side lengths la, lb, lc; the x/y corner values are read
            ' but play no part in the area. Sides 3, 4, 5 give s = 6 and sqrt(6 × 3 × 2 × 1) = 6.
            ' Sides that cannot close a triangle, such as the rounded sides of three points on a
            ' line, make the product negative; such a triangle counts with area 0.
            retDat = retDat + Math.Sqrt(Math.Max(0D, lenS * (lenS - lenA) * (lenS - lenB) * (lenS - lenC)))

        Next
        getValS_TR = retDat
    End Function

    ''' <summary>
    ''' Copies the on-screen totals into needTINFO before reCalcWallData. An empty S1 or S2 box
    ''' keeps the stored value, while an empty extra-area box resets S1_ex or S2_ex to 0, and Val
    ''' turns non-numeric text into 0. S1, S2 and FukiS are assigned from text by implicit
    ''' conversion. fc is computed but not read here.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim fc As Integer
        '階数をみてGRIDを表示
        If ReportType = 1 Then
            fc = tINFO.FlCnt
        ElseIf ReportType = 2 Then
            fc = tINFO.FlCnt
        End If

        If txtS1.Text <> "" Then
            needTINFO.S1 = txtS1.Text
        End If
        If txtS1_ex.Text <> "" Then
            needTINFO.S1_ex = Val(txtS1_ex.Text)
        Else
            needTINFO.S1_ex = 0
        End If
        If txtS2.Text <> "" Then
            needTINFO.S2 = txtS2.Text
        End If
        If txtS2_ex.Text <> "" Then
            needTINFO.S2_ex = Val(txtS2_ex.Text)
        Else
            needTINFO.S2_ex = 0
        End If

        ' FukiS is taken only for report type 2, the case where its group is shown.
        If ReportType = 2 Then
            If txtFukiS.Text <> "" Then
                needTINFO.FukiS = txtFukiS.Text
            End If
        End If

        ' Wall data is recalculated from the updated totals before the form closes, and the save
        ' flag is cleared afterwards.
        reCalcWallData()
        Close()

        'メニュー画面に移る（データセーブ）
        excelSaveFL = False

    End Sub

    ''' <summary>
    ''' Opens the rectangle dialog in "exist" mode, pre-filled from row tmpRow; an empty table does
    ''' nothing. The dialog is not given tmpRow. When setFromDetail writes the values back, it finds
    ''' the row again from the grid's current cell, which is still the double-clicked row because
    ''' ShowDialog is modal.
    ''' </summary>
    Private Sub EditData_Sq(ByVal tmpDt As DataTable, ByVal tmpRow As Integer)
        Try
            If tmpDt.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim fSquare As New SfrmSqInput
            fSquare.tmpFrm = Me
            fSquare.setLoadType("exist", tmpDt, Nothing)
            fSquare.txt_a.Text = tmpDt.Rows(tmpRow).Item(0)
            fSquare.txt_b.Text = tmpDt.Rows(tmpRow).Item(1)
            fSquare.txt_lx.Text = tmpDt.Rows(tmpRow).Item(2)
            fSquare.txt_ly.Text = tmpDt.Rows(tmpRow).Item(3)
            ' A "●" in column 4 marks a balcony, which getValS counts at 40 %.
            If tmpDt.Rows(tmpRow).Item(4) = "●" Then
                fSquare.chkBal.Checked = True
            Else
                fSquare.chkBal.Checked = False
            End If

            ' Tables whose name contains "2" belong to the second floor; their balcony box is
            ' cleared and hidden, so editing there cannot set the mark.
            If InStr(tmpDt.TableName, "2") > 0 Then
                fSquare.chkBal.Checked = False
                fSquare.chkBal.Visible = False
            Else
                fSquare.chkBal.Visible = True
            End If

            fSquare.ShowDialog(Me)

        Catch ex As Exception
            MsgBoxErr("各階の四角形床面積データ編集処理時にエラーが発生しました。エラー詳細：" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same pattern for triangles, but only the six corner coordinates are put into the
    ''' dialog, not the side lengths or the area.
    ''' </summary>
    Private Sub EditData_Tr(ByVal tmpDt As DataTable, ByVal tmpRow As Integer)
        Try
            If tmpDt.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim fSTriangle As New SfrmTrSInput
            fSTriangle.tmpFrm = Me
            fSTriangle.setLoadType("exist", tmpDt, Nothing)
            fSTriangle.txt_x1.Text = tmpDt.Rows(tmpRow).Item(0)
            fSTriangle.txt_y1.Text = tmpDt.Rows(tmpRow).Item(1)
            fSTriangle.txt_x2.Text = tmpDt.Rows(tmpRow).Item(2)
            fSTriangle.txt_y2.Text = tmpDt.Rows(tmpRow).Item(3)
            fSTriangle.txt_x3.Text = tmpDt.Rows(tmpRow).Item(4)
            fSTriangle.txt_y3.Text = tmpDt.Rows(tmpRow).Item(5)

            fSTriangle.ShowDialog(Me)

        Catch ex As Exception
            MsgBoxErr("各階の三角形床面積データ編集処理時にエラーが発生しました。エラー詳細：" & ex.Message)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    '床面積データ入力（四角形ボタン）
    Private Sub linkSq_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkSq.LinkClicked
        Dim tmpDT As DataTable

        ' Whichever table is handed to the dialog, setFromDetail adds the returned row to the
        ' table of the open tab.
        tmpDT = Sdt01
        'SfrmSqInputに結果を返すためにFormをわたす
        Dim fSqInput As New SfrmSqInput
        fSqInput.tmpFrm = Me
        fSqInput.setLoadType("new", tmpDT, Nothing)
        fSqInput.ShowDialog(Me)
    End Sub
    '床面積データ入力（四角形ボタン）2F
    Private Sub linkSq2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkSq2.LinkClicked
        Dim tmpDT As DataTable

        tmpDT = Sdt02
        'SfrmSqInputに結果を返すためにFormをわたす
        Dim fSqInput As New SfrmSqInput
        fSqInput.tmpFrm = Me
        fSqInput.setLoadType("new", tmpDT, Nothing)
        fSqInput.ShowDialog(Me)
    End Sub

    '床面積データ入力（三角形ボタン）
    Private Sub linkTr_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkTr.LinkClicked
        Dim tmpDT As DataTable

        tmpDT = STRdt01

        '三角形の面積入力
        Dim fSInput As New SfrmTrSInput
        fSInput.tmpFrm = Me
        fSInput.setLoadType("new", tmpDT, Nothing)
        fSInput.ShowDialog(Me)

    End Sub

    '床面積データ入力（三角形ボタン）2F
    Private Sub linkTr2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkTr2.LinkClicked
        Dim tmpDT As DataTable

        tmpDT = STRdt02

        '三角形の面積入力
        Dim fSInput As New SfrmTrSInput
        fSInput.tmpFrm = Me
        fSInput.setLoadType("new", tmpDT, Nothing)
        fSInput.ShowDialog(Me)

    End Sub

    Private Sub gdTr1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdTr1.DoubleClick
        ' The grid's row number is mapped through the view to the DataTable row index.
        EditData_Tr(STRdt01, viewToTableRow(STRdt01, gdTr1.CurrentCell.RowNumber))
    End Sub

    Private Sub gdTr2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdTr2.DoubleClick
        EditData_Tr(STRdt02, viewToTableRow(STRdt02, gdTr2.CurrentCell.RowNumber))
    End Sub

    ''' <summary>
    ''' A double-click on a rectangle grid edits the row under the current cell; an empty table
    ''' makes EditData_Sq return at once.
    ''' </summary>
    Private Sub gd1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gd1.DoubleClick
        EditData_Sq(Sdt01, viewToTableRow(Sdt01, gd1.CurrentCell.RowNumber))
    End Sub

    Private Sub gd2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gd2.DoubleClick
        EditData_Sq(Sdt02, viewToTableRow(Sdt02, gd2.CurrentCell.RowNumber))
    End Sub

    '選択データ削除
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' delShape, set by the last Click on a grid, decides whether the rectangle or the triangle
        ' table of the open tab loses its selected row. If no grid has been clicked yet, nothing
        ' is deleted, but the total is still recomputed. After a removal, the structure array is
        ' rebuilt and the floor total is recalculated from both shape tables.
        Dim tmpDt As DataTable
        Dim tmpIdx As Integer
        Dim tmpgd As DataGrid

        Select Case tabS.SelectedIndex
            Case 0
                If delShape = "SQ" Then
                    tmpDt = Sdt01
                    tmpIdx = viewToTableRow(tmpDt, gd1.CurrentCell.RowNumber)
                    tmpgd = gd1
                    DelData(tmpDt, tmpIdx, tmpgd) '関数内で参照渡しされて呼び出し元のtmpが書き換えられる
                    setInfoStructure(tmpDt)
                    Sdt01 = tmpDt
                ElseIf delShape = "TR" Then
                    tmpDt = STRdt01
                    tmpIdx = viewToTableRow(tmpDt, gdTr1.CurrentCell.RowNumber)
                    tmpgd = gdTr1
                    DelData(tmpDt, tmpIdx, tmpgd) '関数内で参照渡しされて呼び出し元のtmpが書き換えられる
                    setInfoStructure(tmpDt)
                    STRdt01 = tmpDt
                End If
                needTINFO.S1 = getValS(Sdt01) + getValS_TR(STRdt01)

                txtS1.Text = Format(needTINFO.S1, "##0.000")
            Case 1
                If delShape = "SQ" Then
                    tmpDt = Sdt02
                    tmpIdx = viewToTableRow(tmpDt, gd2.CurrentCell.RowNumber)
                    tmpgd = gd2
                    DelData(tmpDt, tmpIdx, tmpgd) '関数内で参照渡しされて呼び出し元のtmpが書き換えられる
                    setInfoStructure(tmpDt)
                    Sdt02 = tmpDt
                ElseIf delShape = "TR" Then
                    tmpDt = STRdt02
                    tmpIdx = viewToTableRow(tmpDt, gdTr2.CurrentCell.RowNumber)
                    tmpgd = gdTr2
                    DelData(tmpDt, tmpIdx, tmpgd) '関数内で参照渡しされて呼び出し元のtmpが書き換えられる
                    setInfoStructure(tmpDt)
                    STRdt02 = tmpDt
                End If
                needTINFO.S2 = getValS(Sdt02) + getValS_TR(STRdt02)

                txtS2.Text = Format(needTINFO.S2, "##0.000")

        End Select

    End Sub

    ''' <summary>
    ''' Removes row tmpRow after a Yes/No confirmation and rebinds the grid. An empty table or a No
    ''' answer leaves the table unchanged, and btnDelete still rebuilds the array and total from it.
    ''' </summary>
    Private Sub DelData(ByRef tmpDt As DataTable, ByVal tmpRow As Integer, ByVal tmpdg As DataGrid)
        If tmpDt.Rows.Count = 0 Then
            Exit Sub
        End If
        If MsgBoxYN("選択されているデータを削除します。よろしいですか？", "Q") = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        tmpDt.Rows.RemoveAt(tmpRow)
        tmpdg.SetDataBinding(tmpDt.DefaultView, "")
    End Sub

    ''' <summary>
    ''' Each grid click records which shape's grid was used last, so btnDelete knows which table to
    ''' delete from.
    ''' </summary>
    Private Sub gd1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gd1.Click
        delShape = "SQ"
    End Sub

    Private Sub gd2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gd2.Click
        delShape = "SQ"
    End Sub

    Private Sub gdTr1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdTr1.Click
        delShape = "TR"
    End Sub

    Private Sub gdTr2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdTr2.Click
        delShape = "TR"
    End Sub
End Class
