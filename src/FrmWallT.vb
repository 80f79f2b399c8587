Public Class FrmWallT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values for one ordinary wall row, read by setDataToGd. Index 0 is the wall number, which
    ''' also routes diagonal-tab saves in setFromDetail. Indexes 21 to 24 hold codes, and several
    ''' other indexes are never read here.
    ''' </summary>
    Public datVal(25) As String
    ''' <summary>
    ''' Second-framing values for setDataToGd: indexes 0 to 3 go to Jiku2, JikuVal2, KanaRate2 and
    ''' jikuCode2.
    ''' </summary>
    Public datJiku2(6) As String
    ''' <summary>
    ''' Index 0 is the wall type and index 1 the opening type; setDataToGd converts both with CInt,
    ''' so each must hold an integer string.
    ''' </summary>
    Public datSonota(3) As String
    ''' <summary>
    ''' Picks the minimum-length check in SetDataToGd_N: 0 needs 0.6 and 1 needs 0.9. nDatClear sets
    ''' it to -1, which matches neither, so no length check runs until it is set again.
    ''' </summary>
    Public datN_Buzai As Integer '0:面材　1：筋交い

    ''' <summary>
    ''' Builds the grid table styles for every floor and direction. flag "new" also prepares the
    ''' empty tables, and any other value recomputes the totals from existing rows.
    ''' </summary>
    Private Function setListView(ByVal flag As String) As Boolean
        setListView = True
        Try
            '1階X方向
            setListViewDetail(Wdt_X1, Wds_X1, gdX1, flag, txtPwiX1, txtQeX1)
            '1階Y方向
            setListViewDetail(Wdt_Y1, Wds_Y1, gdY1, flag, txtPwiY1, txtQeY1)
            '1階のななめ壁
            setListViewDetail_N(Wdt_N1, Wds_N1, gdN1, flag)

            ' A single-storey building stops here, so second-floor grids and tables are never
            ' touched; Load leaves those tables unset in that case.
            If tINFO.FlCnt = 0 Then Exit Try

            '2階
            '2階X方向
            setListViewDetail(Wdt_X2, Wds_X2, gdX2, flag, txtPwiX2, txtQeX2)
            '2階Y方向
            setListViewDetail(Wdt_Y2, Wds_Y2, gdY2, flag, txtPwiY2, txtQeY2)
            '2階のななめ壁
            setListViewDetail_N(Wdt_N2, Wds_N2, gdN2, flag)

        Catch ex As System.Exception
            ' The detail builders catch and report their own errors, so this branch only sees a
            ' failure that escapes them.
            setListView = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Adds a 30-column style to gd for a straight-wall table and optionally fills the total text
    ''' boxes. The column order here must match the column indexes that setWallDt, GetPwQe and the
    ''' rest of the form use.
    ''' </summary>
    Private Function setListViewDetail(ByVal dt As DataTable, ByVal ds As DataSet, ByVal gd As DataGrid _
                                        , ByVal flag As String, Optional ByVal txtPwi As TextBox = Nothing, Optional ByVal txtQe As TextBox = Nothing) As Boolean
        Dim ts As DataGridTableStyle

        Try
            setListViewDetail = True

            '各階テーブル設定
            If flag = "new" Then
                ' A new table gets its columns from setWallDt before any style refers to them.
                setWallDt(dt)
            End If

            ts = New DataGridTableStyle()

            'テーブルスタイル作成
            setDGCol(ts, dt, gd, 0, "壁No", 35, 0)          'No
            setDGCol(ts, dt, gd, 1, "X", 25, 0)
            setDGCol(ts, dt, gd, 2, "Y", 25, 0)
            setDGCol(ts, dt, gd, 3, "壁種類", 80, 0)          '壁の種類
            setDGCol(ts, dt, gd, 4, "壁面1", 100, 0)          '壁面1
            setDGCol(ts, dt, gd, 5, "Fw", 30, 0)
            setDGCol(ts, dt, gd, 6, "軸組1", 100, 0)          '軸組1
            setDGCol(ts, dt, gd, 7, "Fw", 30, 0)          '軸組1
            setDGCol(ts, dt, gd, 8, "軸組2", 100, 0)          '軸組2
            setDGCol(ts, dt, gd, 9, "Fw", 30, 0)          '軸組2
            setDGCol(ts, dt, gd, 10, "土塗壁", 100, 0)          '土塗壁
            setDGCol(ts, dt, gd, 11, "Fw", 30, 0)
            setDGCol(ts, dt, gd, 12, "壁面2", 100, 0)          '壁面2
            setDGCol(ts, dt, gd, 13, "Fw", 30, 0)
            setDGCol(ts, dt, gd, 14, "壁長さ", 40, 0)          '壁長さ
            setDGCol(ts, dt, gd, 15, "開口種類", 60, 0)          '開口部
            ' Width 0 keeps a column out of view while still carrying its value. That applies to
            ' αw here and to the code columns 22 to 29, which EditData hands to the detail form.
            setDGCol(ts, dt, gd, 16, "αw", 0, 0)          '開口補正
            setDGCol(ts, dt, gd, 17, "ΣFw", 50, 0)          'αwΣFw
            setDGCol(ts, dt, gd, 18, "基礎", 30, 0)          '基礎
            setDGCol(ts, dt, gd, 19, "接合", 30, 0)          '取り付け床
            setDGCol(ts, dt, gd, 20, "Kj", 40, 0)
            setDGCol(ts, dt, gd, 21, "耐力(kN)", 50, 0)
            setDGCol(ts, dt, gd, 22, "dokabeCode", 0, 0)
            setDGCol(ts, dt, gd, 23, "jikuCode", 0, 0)
            setDGCol(ts, dt, gd, 24, "wall1Code", 0, 0)
            setDGCol(ts, dt, gd, 25, "wall2Code", 0, 0)
            setDGCol(ts, dt, gd, 26, "KanaRate2", 0, 0)
            setDGCol(ts, dt, gd, 27, "jikuCode2", 0, 0)
            setDGCol(ts, dt, gd, 28, "wTypeCode", 0, 0)
            setDGCol(ts, dt, gd, 29, "kTypeCode", 0, 0)

            gd.TableStyles.Add(ts)

            ' A freshly created table has no rows, so totals are only worked out when an existing
            ' table is reopened.
            If flag = "new" Then Exit Try

            'PWi,Qeを所定のテキストボックスに転記
            txtPwi.Text = GetPwQe(dt, gd, 0)
            ' Index 0 sums Pw and index 1 sums Qe, picked by the value in each row's wall-type
            ' column.
            txtQe.Text = GetPwQe(dt, gd, 1)

        Catch ex As System.Exception
            setListViewDetail = False
            MsgBoxErr("各階の壁耐力データ設定時にエラーが発生しました。エラー詳細：" & ex.Message)
            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' The diagonal-wall version of setListViewDetail. It has 13 columns: start and end points,
    ''' length, the X and Y component positions and lengths, and the angle. It has no total boxes.
    ''' </summary>
    Private Function setListViewDetail_N(ByVal dt As DataTable, ByVal ds As DataSet, ByVal gd As DataGrid, ByVal flag As String) As Boolean
        Dim ts As DataGridTableStyle

        Try
            setListViewDetail_N = True

            If flag = "new" Then
                '各階テーブル設定
                setNwallSeiDt(dt)
            End If
            ts = New DataGridTableStyle()

            'テーブルスタイル作成
            setDGCol(ts, dt, gd, 0, "斜め壁No", 60, 1)          'No

            setDGCol(ts, dt, gd, 1, "始点Xs", 40, 1)          '始点X座標
            setDGCol(ts, dt, gd, 2, "始点Ys", 40, 1)          '始点Y座標
            setDGCol(ts, dt, gd, 3, "終点Xe ", 40, 1)          '終点X座標
            setDGCol(ts, dt, gd, 4, "終点Ye", 40, 1)          '終点Y座標
            setDGCol(ts, dt, gd, 5, "壁長", 35, 1)

            setDGCol(ts, dt, gd, 6, "X成分X", 50, 1)
            setDGCol(ts, dt, gd, 7, "X成分Y", 50, 1)
            setDGCol(ts, dt, gd, 8, "X成分壁長", 60, 1)
            setDGCol(ts, dt, gd, 9, "Y成分X", 50, 1)
            setDGCol(ts, dt, gd, 10, "Y成分Y", 50, 1)
            setDGCol(ts, dt, gd, 11, "Y成分壁長", 60, 1)
            setDGCol(ts, dt, gd, 12, "角度", 40, 1)
            gd.TableStyles.Add(ts)

        Catch ex As System.Exception
            setListViewDetail_N = False
            MsgBoxErr("各階の壁耐力データ設定時にエラーが発生しました。エラー詳細：" & ex.Message)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' The first opening creates the shared DataSets and tables and sets them up. A later opening
    ''' finds Wds_X1 already set, only rebuilds the styles and rebinds the grids, and so keeps the
    ''' rows entered earlier.
    ''' </summary>
    Private Sub FrmWallT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Kj係数辞書
        setKjList()

        ' Wds_X1 alone serves as the "already created" marker for all six tables.
        If Wds_X1 Is Nothing Then

            Wds_X1 = New System.Data.DataSet("X1")
            Wds_Y1 = New System.Data.DataSet("Y1")
            Wdt_X1 = Wds_X1.Tables.Add("X1")
            Wdt_Y1 = Wds_Y1.Tables.Add("Y1")

            Wds_N1 = New System.Data.DataSet("N1")
            Wdt_N1 = Wds_N1.Tables.Add("N1")

            If tINFO.FlCnt > 0 Then

                Wds_X2 = New System.Data.DataSet("X2")
                Wds_Y2 = New System.Data.DataSet("Y2")
                Wdt_X2 = Wds_X2.Tables.Add("X2")
                Wdt_Y2 = Wds_Y2.Tables.Add("Y2")

                Wds_N2 = New System.Data.DataSet("N2")
                Wdt_N2 = Wds_N2.Tables.Add("N2")

            End If

            'Fval設定
            setFval()

            'リストビュー設定
            setListView("new")
        Else
            ' Styles are built with "exist" before binding, so the grids show existing rows with
            ' the widths and headers set above.
            setListView("exist")
            'グリッドリンク

            gdX1.SetDataBinding(Wdt_X1.DefaultView, "")
            gdY1.SetDataBinding(Wdt_Y1.DefaultView, "")
            gdN1.SetDataBinding(Wdt_N1.DefaultView, "")

            If tINFO.FlCnt > 0 Then
                gdX2.SetDataBinding(Wdt_X2.DefaultView, "")
                gdY2.SetDataBinding(Wdt_Y2.DefaultView, "")
                gdN2.SetDataBinding(Wdt_N2.DefaultView, "")
            End If

        End If

        '2007.09.02 部材設定データの取得
        Dim w_buzai As New SfrmOrgWallSet()
        ' Runs on every load, on both branches, after the tables are ready.
        Call w_buzai.getBuzaiDat()

    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Writes the wall held in datVal, datJiku2 and datSonota into the table of the selected tab.
    ''' loadType "new" appends a row; any other value overwrites the grid's current row. On diagonal
    ''' tabs the wall number picks the table: 501 goes to X and 601 to Y. A number of 500 or below
    ''' stores nothing.
    ''' </summary>
    Public Function setFromDetail(ByVal loadType As String) As Boolean

        Dim intRow As Integer

        Try
            setFromDetail = True

            Select Case TabC.SelectedIndex
                Case 0
                    ' intRow stays 0 for an empty grid, where CurrentCell would have no meaningful
                    ' row.
                    If gdX1.VisibleRowCount > 0 Then intRow = gdX1.CurrentCell.RowNumber
                    setDataToGd(Wdt_X1, gdX1, txtPwiX1, txtQeX1, loadType, intRow)
                Case 1
                    If gdY1.VisibleRowCount > 0 Then intRow = gdY1.CurrentCell.RowNumber
                    setDataToGd(Wdt_Y1, gdY1, txtPwiY1, txtQeY1, loadType, intRow)
                Case 2
                    If gdX2.VisibleRowCount > 0 Then intRow = gdX2.CurrentCell.RowNumber
                    setDataToGd(Wdt_X2, gdX2, txtPwiX2, txtQeX2, loadType, intRow)
                Case 3
                    If gdY2.VisibleRowCount > 0 Then intRow = gdY2.CurrentCell.RowNumber
                    setDataToGd(Wdt_Y2, gdY2, txtPwiY2, txtQeY2, loadType, intRow)

                Case 4
                    ' Component walls are numbered Nno+200 (X) or Nno+300 (Y), with Nno starting
                    ' at 301. So above 600 means a Y component and 501 to 600 means an X
                    ' component. Example: Nno 301 gives 501 for X and 601 for Y.
                    If Val(datVal(0)) > 500 Then
                        If Val(datVal(0)) > 600 Then
                            If gdY1.VisibleRowCount > 0 Then intRow = gdY1.CurrentCell.RowNumber
                            setDataToGd(Wdt_Y1, gdY1, txtPwiY1, txtQeY1, loadType, intRow)
                        Else
                            If gdX1.VisibleRowCount > 0 Then intRow = gdX1.CurrentCell.RowNumber
                            setDataToGd(Wdt_X1, gdX1, txtPwiX1, txtQeX1, loadType, intRow)
                        End If
                    End If

                Case 5
                    If Val(datVal(0)) > 500 Then
                        If Val(datVal(0)) > 600 Then
                            If gdY2.VisibleRowCount > 0 Then intRow = gdY2.CurrentCell.RowNumber
                            setDataToGd(Wdt_Y2, gdY2, txtPwiY2, txtQeY2, loadType, intRow)
                        Else
                            If gdX2.VisibleRowCount > 0 Then intRow = gdX2.CurrentCell.RowNumber
                            setDataToGd(Wdt_X2, gdX2, txtPwiX2, txtQeX2, loadType, intRow)
                        End If
                    End If
            End Select

        Catch ex As System.Exception
            setFromDetail = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Fills one straight-wall row from the shared arrays, adds it when new, rebinds the grid and
    ''' refreshes the two totals. Any failure, such as a non-numeric datSonota value, shows an error
    ''' message and returns False.
    ''' </summary>
    Private Function setDataToGd(ByVal dt As DataTable, ByVal dg As DataGrid _
                                        , ByVal txtPwi As TextBox, ByVal txtQe As TextBox _
                                        , ByVal loadType As String, Optional ByVal tmpRow As Integer = 0) As Boolean
        Dim drNew As DataRow
        setDataToGd = True

        Try


            If loadType = "new" Then
                drNew = dt.NewRow()
            Else
                ' On an update the grid row number is mapped through the default view, which a
                ' header click sorts; btnSort instead rebuilds the table in sorted order.
                drNew = dt.Rows(viewToTableRow(dt, tmpRow))
            End If

            drNew("Wname") = datVal(0)   '壁No
            drNew("Wx") = datVal(15)     'X座標
            drNew("Wy") = datVal(16)     'Y座標
            drNew("W1") = datVal(1)   '方向1
            drNew("W1Val") = datVal(2)   '長さ1
            drNew("Jiku") = datVal(3)  '軸組1
            drNew("JikuVal") = datVal(4) 'Fw1
            drNew("Jiku2") = datJiku2(0)  '軸組2
            drNew("JikuVal2") = datJiku2(1) 'Fw2
            drNew("Dokabe") = datVal(5)  '土塗壁
            drNew("DokabeVal") = datVal(6) 'Fw4
            drNew("W2") = datVal(7)   '方向2
            drNew("W2Val") = datVal(8)   '長さ2
            drNew("Wlen") = datVal(10)   '壁長さ
            drNew("SumC") = datVal(9)        'ΣFw
            drNew("Kiso") = datVal(11)        '基礎Kj
            drNew("Yuka") = datVal(12)  '床・取合
            drNew("fVal") = datVal(13)  'Kj
            drNew("pwi") = datVal(14)  '耐力

            drNew("dokabeCode") = datVal(21)        'dokabe S-NO INTに変換済で格納
            drNew("jikuCode") = datVal(22)        '軸組 S-NO  INTに変換済で格納
            drNew("wall1Code") = datVal(23)
            drNew("wall2Code") = datVal(24)
            drNew("KanaRate2") = datJiku2(2)
            drNew("jikuCode2") = datJiku2(3)

            drNew("Wtype") = datSonota(0)        '壁の種類
            ' The stored code and its display name are both written, so the grid can show the name
            ' while EditData reads the code back.
            drNew("WtypeName") = kabeInfo_wType(CInt(datSonota(0)))        '壁の種類
            drNew("Ktype") = datSonota(1)        '開口部
            drNew("KtypeName") = kabeInfo_kType(CInt(datSonota(1)))        '開口部

            ' Mono の DataGrid は空の表に連結したまま最初の行が入ると以後の行選択を受け付けないため、追加の間は外す（下で再連結）
            If dt.Rows.Count = 0 Then dg.SetDataBinding(Nothing, "")
            If loadType = "new" Then dt.Rows.Add(drNew)
            ' Stops the bound view from offering a blank new row at the bottom of the grid.
            dt.DefaultView.AllowNew = False

            dg.SetDataBinding(dt.DefaultView, "")
            ' After rebinding, the selection moves back to the first row.
            ' Mono refuses this while the grid's tab has not been shown yet (a component made from the diagonal tab).
            If dg.IsHandleCreated Then dg.CurrentRowIndex = 0

            'PWi,Qeを所定のテキストボックスに転記
            txtPwi.Text = GetPwQe(dt, dg, 0)
            txtQe.Text = GetPwQe(dt, dg, 1)

        Catch ex As System.Exception
            setDataToGd = False
            MsgBoxErr("各階の壁耐力データ設定時にエラーが発生しました。エラー詳細：" & ex.Message)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Checks and stores a diagonal wall from the coordinate boxes of the selected diagonal tab. It
    ''' returns 1 on success, 2 when the wall is too short for datN_Buzai, and -1 on an exception.
    ''' On an update it also moves the matching X and Y component rows.
    ''' </summary>
    Private Function SetDataToGd_N(ByVal dt As DataTable _
                                         , ByVal dg As DataGrid _
                                         , ByVal loadType As String _
                                          , ByVal txt_n As TextBox _
                                          , Optional ByVal tmpRow As Integer = 0) As Integer

        Dim drNew As DataRow
        Dim nNo As Integer
        Dim Xs, Ys, Xe, Ye As Single
        Dim Xa, Ya As Single
        Dim Xlen, Xrate, Yrate, Sita As Single
        Dim Xwlen, Xxs, Xys As Single
        Dim Ywlen, Yxs, Yys As Single

        SetDataToGd_N = 1

        Try

            'X1,Y1,X2,Y2の設定（編集時はここで値は更新出来ないので、始点・終点座標もそのまま）
            Select Case Me.TabC.SelectedIndex

                Case 4  '1階のななめ壁なら
                    ' CSng throws on non-numeric text; the Catch turns that into -1 and a message.
                    Xs = CSng(txtXs.Text)
                    Ys = CSng(txtYs.Text)
                    Xe = CSng(txtXe.Text)
                    Ye = CSng(txtYe.Text)
                Case 5  '2階のななめ壁なら
                    Xs = CSng(txtXs2.Text)
                    Ys = CSng(txtYs2.Text)
                    Xe = CSng(txtXe2.Text)
                    Ye = CSng(txtYe2.Text)
            End Select

            '斜め壁の種類：面材（０）　筋交い（小サイズ）　筋交い（大サイズ）（３８，４５）
            'grid再描画の為の再検査変数
            Dim tmpNanameBuzai As Integer = datN_Buzai

            '角度の計算
            Sita = CSng(Math.Atan2(Ye - Ys, Xe - Xs))
            Sita = CSng(180 / Math.PI * Sita)
            ' Angles within 1 degree of ±45 or ±135 are snapped to exactly that value. The range
            ' test below keeps both components only at exactly ±45 or ±135, so a nearly diagonal
            ' wall still gets an X and a Y part.
            If Sita >= 44 And Sita <= 46 Then Sita = 45
            If Sita >= -46 And Sita <= -44 Then Sita = -45
            If Sita >= 134 And Sita <= 136 Then Sita = 135
            If Sita >= -136 And Sita <= -134 Then Sita = -135

            ' The component walls are placed at the midpoint of the diagonal.
            Xa = (Xs + Xe) / 2
            Ya = (Ys + Ye) / 2

            ' Example: (0,0) to (3,1) gives a length of √10 ≈ 3.162.
            Xlen = CSng(Math.Sqrt(((Xs - Xe) ^ 2 + (Ys - Ye) ^ 2)))

            '選択された斜め壁種類による、壁長のチェック
            If tmpNanameBuzai = 0 Then
                '面材なら0.6未満はエラー
                If Xlen < 0.6 Then
                    MsgBoxErr("面材の場合、壁長が0.6m以上になるように座標を設定してください")
                    SetDataToGd_N = 2
                    Exit Try
                End If
            ElseIf tmpNanameBuzai = 1 Then
                ' 筋交いの場合
                If Xlen < 0.9 Then
                    MsgBoxErr("筋交の場合、壁長は0.9m以上になるように座標を設定してください")
                    SetDataToGd_N = 2
                    Exit Try
                End If
            End If


            '各階テーブル設定
            If loadType = "new" Then
                'データセット生成

                drNew = dt.NewRow()

                '壁No.表示
                nNo = 301
                ' New numbers start at 301 and go one past the highest existing Nno. Rows 301 and
                ' 303 give 304, so a deleted number is reused only if it was the highest.
                For Each r As DataRow In dt.Rows
                    If Val(r("Nno")) >= nNo Then nNo = CInt(Val(r("Nno"))) + 1
                Next

                txt_n.Text = CStr(nNo)

            Else
                ' An update overwrites the row at the grid's row number and keeps its Nno, since
                ' txt_n is not regenerated.
                drNew = dt.Rows(tmpRow)
            End If

            drNew("Nno") = txt_n.Text

            drNew("Xs") = ketaMake(CStr(Xs), 3)
            drNew("Ys") = ketaMake(CStr(Ys), 3)
            drNew("Xe") = ketaMake(CStr(Xe), 3)
            drNew("Ye") = ketaMake(CStr(Ye), 3)
            '成分とか
            Xrate = Math.Abs(Xe - Xs) / Xlen  'Cos
            Xwlen = Xlen * Xrate
            Xxs = Xa
            Xys = Ya
            Yrate = Math.Abs(Ys - Ye) / Xlen    'Sin
            Ywlen = Xlen * Yrate
            Yxs = Xa
            Yys = Ya

            ' Walls nearer the X axis drop their Y part, and walls nearer the Y axis drop their X
            ' part. Only exactly ±45 or ±135 matches neither branch and keeps both. Example: 18.43
            ' degrees keeps Xwlen 3.0 and sets Ywlen to 0.
            If Sita > -45 And Sita < 45 Or Sita > 135 And Sita <= 180 Or Sita < -135 And Sita >= -180 Then
                Ywlen = 0
            ElseIf Sita > 45 And Sita < 135 Or Sita < -45 And Sita > -135 Then
                Xwlen = 0
            End If

            drNew("Wlen") = ketaMake(CStr(Xlen), 3)
            drNew("X_xs") = ketaMake(CStr(Xxs), 3)
            drNew("X_ys") = ketaMake(CStr(Xys), 3)
            drNew("X_Wlen") = ketaMake(CStr(Xwlen), 3)

            drNew("Y_xs") = ketaMake(CStr(Yxs), 3)
            drNew("Y_ys") = ketaMake(CStr(Yys), 3)
            drNew("Y_Wlen") = ketaMake(CStr(Ywlen), 3)

            ' The angle is stored with 0 decimal places, and doEntry shows it in its completion
            ' message.
            drNew("Sita") = ketaMake(CStr(Sita), 0)

            ' Mono の DataGrid は空の表に連結したまま最初の行が入ると以後の行選択を受け付けないため、追加の間は外す（下で再連結）
            If dt.Rows.Count = 0 Then dg.SetDataBinding(Nothing, "")
            If loadType = "new" Then dt.Rows.Add(drNew)
            dt.DefaultView.AllowNew = False

            dg.SetDataBinding(dt.DefaultView, "")
            dg.CurrentRowIndex = 0

            ' A new diagonal has no component rows yet; those are made later through the Add
            ' buttons.
            If loadType = "new" Then Exit Try

            'X成分登録　参照元が１階か２階か
            Dim blnRet As Boolean = False
            Dim tgtRow As Integer
            Dim tgtDt As DataTable, tgtGd As DataGrid
            ' The diagonal table's name ("N1" or "N2") picks the floor, so the component tables
            ' must sit on the same floor.
            If InStr(dt.TableName, "1") <> 0 Then
                tgtDt = Wdt_X1
                tgtGd = gdX1
            Else
                tgtDt = Wdt_X2
                tgtGd = gdX2
            End If

            '座標更新
            drNew = Nothing
            ' getTargetNo adds 200 for a table whose name contains "X". A diagonal with Nno 301
            ' therefore updates wall 501 here and wall 601 below, if they exist.
            tgtRow = getTargetNo(CInt(Val(txt_n.Text)), tgtDt)
            If tgtRow >= 0 Then
                drNew = tgtDt.Rows(tgtRow)

                drNew("Wx") = ketaMake(CStr(Xxs), 3)
                drNew("Wy") = ketaMake(CStr(Xys), 3)

                drNew("Wlen") = ketaMake(CStr(Xwlen), 3)
                blnRet = True
            End If
            ' blnRet is not reset between the X and Y parts, so a found X row also causes the Y
            ' grid to be rebound.
            If blnRet = True Then
                tgtDt.DefaultView.AllowNew = False
                tgtGd.SetDataBinding(tgtDt.DefaultView, "")
                tgtGd.CurrentRowIndex = 0
            End If

            'Y成分登録　参照元が１階か２階か
            drNew = Nothing
            If InStr(dt.TableName, "1") <> 0 Then
                tgtDt = Wdt_Y1
                tgtGd = gdY1
            Else
                tgtDt = Wdt_Y2
                tgtGd = gdY2
            End If

            '座標更新
            tgtRow = getTargetNo(CInt(Val(txt_n.Text)), tgtDt)
            If tgtRow >= 0 Then
                drNew = tgtDt.Rows(tgtRow)

                drNew("Wx") = ketaMake(CStr(Yxs), 3)
                drNew("Wy") = ketaMake(CStr(Yys), 3)

                drNew("Wlen") = ketaMake(CStr(Ywlen), 3)
                blnRet = True
            End If
            If blnRet = True Then
                tgtDt.DefaultView.AllowNew = False
                tgtGd.SetDataBinding(tgtDt.DefaultView, "")
                tgtGd.CurrentRowIndex = 0
            End If

        Catch ex As System.Exception
            SetDataToGd_N = -1
            MsgBoxErr("各階の壁耐力データ設定時にエラーが発生しました。エラー詳細：" & ex.Message)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Sums the strength column over the rows whose type column equals wType (0 = Pw, 1 = Qe),
    ''' skipping null types, and returns the total through Kirisute. An empty table gives
    ''' Kirisute(0).
    ''' </summary>
    Private Function GetPwQe(ByVal dt As DataTable, ByVal dg As DataGrid, ByVal wType As Integer) As String
        '合計算出（Pw=0,Qe=1）
        Dim dblSum As Decimal = 0
        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            If IsDBNull(dt.Rows(i)(wTypeColNo)) = False Then
                If Val(dt.Rows(i)(wTypeColNo)) = wType Then
                    ' Val turns a blank or non-numeric strength into 0, so such rows add nothing.
                    dblSum = CDec(CDbl(dblSum) + Val(dt.Rows(i)(pwColNo)))
                End If
            End If
        Next
        GetPwQe = Kirisute(dblSum)

    End Function

    ''' <summary>
    ''' Opens the detail form in "new" mode for the selected X/Y tab. On tabs 4 and 5 tmpTb stays
    ''' Nothing, but the tab handler disables this button there.
    ''' </summary>
    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnDetail.Click

        Dim tmpTb As DataTable = Nothing

        Try
            Select Case Me.TabC.SelectedIndex
                Case 0
                    '1F-X方向
                    tmpTb = Wdt_X1
                Case 1
                    '1F-Y方向
                    tmpTb = Wdt_Y1
                Case 2
                    '2F-X方向
                    tmpTb = Wdt_X2
                Case 3
                    '2F-Y方向
                    tmpTb = Wdt_Y2
            End Select

            '詳細入力画面呼び出し
            Dim frmDtl As New FrmWallDetail
            frmDtl.tmpFrm = Me
            frmDtl.setLoadType("new", tmpTb, Nothing)
            ' Shown modally, so control returns here only after the detail form closes.
            frmDtl.ShowDialog(Me)

        Catch ex As System.Exception
            Exit Sub
        End Try

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' excelSaveFL is cleared after Close is requested; the shared tables keep their rows for
        ' the next opening.
        Me.Close()

        excelSaveFL = False

    End Sub

    '耐力壁データの編集（詳細入力フォームに切り替える）
    Private Sub gdX1_DoubleClick(sender As Object, e As EventArgs) Handles gdX1.DoubleClick
        Call EditData(Wdt_X1, gdX1.CurrentCell.RowNumber)
    End Sub
    Private Sub gdX2_DoubleClick(sender As Object, e As EventArgs) Handles gdX2.DoubleClick
        Call EditData(Wdt_X2, gdX2.CurrentCell.RowNumber)
    End Sub
    Private Sub gdY1_DoubleClick(sender As Object, e As EventArgs) Handles gdY1.DoubleClick
        Call EditData(Wdt_Y1, gdY1.CurrentCell.RowNumber)
    End Sub
    Private Sub gdY2_DoubleClick(sender As Object, e As EventArgs) Handles gdY2.DoubleClick
        Call EditData(Wdt_Y2, gdY2.CurrentCell.RowNumber)
    End Sub

    ''' <summary>
    ''' Opens the detail form in "exist" mode filled from one row. tmpRow is a grid row number and
    ''' is mapped through viewToTableRow, so it stays correct after header sorting. An empty table
    ''' opens nothing.
    ''' </summary>
    Private Function EditData(ByVal tmpDt As DataTable, ByVal tmpRow As Integer) As Boolean

        Try
            EditData = True

            'レコード数0はNG
            If tmpDt.Rows.Count = 0 Then Exit Try


            Dim tmpFrm As New FrmWallDetail
            tmpFrm.tmpFrm = Me 'FrmWallTより呼び出し

            tmpFrm.setLoadType("exist", tmpDt, Nothing)
            Dim ldr As DataRow = tmpDt.Rows(viewToTableRow(tmpDt, tmpRow))

            '基礎の設定
            If InStr(tmpDt.TableName, "2") > 0 Then
                tmpFrm.cmbKiso.Items.Add("Ⅰ")
                tmpFrm.cmbKiso.SelectedIndex = 0
            Else
                tmpFrm.cmbKiso.Items.Add("Ⅰ")
                tmpFrm.cmbKiso.Items.Add("Ⅱ")
                tmpFrm.cmbKiso.Items.Add("Ⅲ")
                tmpFrm.cmbKiso.Text = CStr(ldr("Kiso"))
            End If

            '各項目の表示
            tmpFrm.cmbWname.Text = CStr(ldr("Wname"))         '壁Ｎｏ「Wname」
            tmpFrm.txtWx.Text = CStr(ldr("Wx"))             'X座標
            tmpFrm.txtWy.Text = CStr(ldr("Wy"))             'Y座標
            tmpFrm.txtWlen.Text = CStr(ldr("Wlen"))           '壁長さ

            tmpFrm.cmbSetsugo.Text = CStr(ldr("Yuka"))        '接合

            tmpFrm.txtDokabeCode.Text = CStr(ldr("dokabeCode"))      '土壁寸法
            tmpFrm.txtJikuCode.Text = CStr(ldr("jikuCode"))        '軸寸法
            tmpFrm.txtWall1Code.Text = CStr(ldr("wall1Code"))      '軸組1
            ' The stored length values are loaded only for rows whose code is "G401".
            If ldr("wall1Code") = "G401" Then tmpFrm.txtWall1.Text = CStr(ldr("W1Val"))
            '特殊分割寸法の対応
            tmpFrm.txtWall2Code.Text = CStr(ldr("wall2Code"))      '軸組2
            If ldr("wall2Code") = "G401" Then tmpFrm.txtWall2.Text = CStr(ldr("W2Val"))

            tmpFrm.txtJikuCode2.Text = CStr(ldr("jikuCode2"))

            'その他壁の登録確認
            If IsDBNull(ldr("Wtype")) = True Then
                tmpFrm.cmbKaikou.SelectedIndex = 0
            Else
                ' The detail form's tab index is the stored wall type number.
                tmpFrm.TabC.SelectedIndex = CInt(ldr("Wtype"))
            End If
            'その他壁の開口部情報
            '壁種類のコンボボックスのイベント後に設定しないと値がクリアされてしまう
            If IsDBNull(ldr("Wtype")) = False Then

                tmpFrm.cmbKaikou.SelectedIndex = CInt(ldr("Ktype"))
            Else
                tmpFrm.cmbKaikou.SelectedIndex = 0
            End If

            tmpFrm.ShowDialog(Me)

        Catch ex As System.Exception
            EditData = False
            MsgBoxErr("各階の壁耐力データ編集処理時にエラーが発生しました。エラー詳細：" & ex.Message)
            Exit Function
        End Try


    End Function

    ''' <summary>
    ''' Asks for confirmation and then removes a table row by index. -1, which getTargetNo returns
    ''' when it finds nothing, removes nothing. Totals are refreshed only for the four X/Y grids,
    ''' because the diagonal grids have no total boxes.
    ''' </summary>
    Private Function DelData(ByVal tmpDt As DataTable, ByVal tmpRow As Integer, ByVal tmpdg As DataGrid) As Boolean

        Dim dlgRet As DialogResult

        DelData = True

        Try

            'レコード数0はNG
            If tmpDt.Rows.Count = 0 Then Exit Try

            '削除確認
            dlgRet = MsgBoxYN("選択されているデータを削除します。よろしいですか？", "YN")
            If dlgRet = System.Windows.Forms.DialogResult.No Then Exit Try

            If tmpRow = -1 Then Exit Try

            ' tmpRow must be a table index, not a sorted-view index; btnDel_Click maps it before
            ' calling.
            tmpDt.Rows.RemoveAt(tmpRow)

            tmpdg.SetDataBinding(tmpDt.DefaultView, "")

            'PWi,Qeを所定のテキストボックスに転記
            Dim txtPwi As TextBox = Nothing, txtQe As TextBox = Nothing
            If tmpdg Is gdX1 Then txtPwi = txtPwiX1 : txtQe = txtQeX1
            If tmpdg Is gdY1 Then txtPwi = txtPwiY1 : txtQe = txtQeY1
            If tmpdg Is gdX2 Then txtPwi = txtPwiX2 : txtQe = txtQeX2
            If tmpdg Is gdY2 Then txtPwi = txtPwiY2 : txtQe = txtQeY2
            If txtPwi IsNot Nothing Then txtPwi.Text = GetPwQe(tmpDt, tmpdg, 0) : txtQe.Text = GetPwQe(tmpDt, tmpdg, 1)

        Catch ex As System.Exception
            DelData = False
            Exit Function
        End Try


    End Function
    ''' <summary>
    ''' Opened modeless with this form as owner, so both stay usable.
    ''' </summary>
    Private Sub btnBuzai_Click(sender As Object, e As EventArgs) Handles btnBuzai.Click

        Dim frmBuzai As New SfrmOrgWallSet '追加 '20150615
        frmBuzai.Owner = Me
        frmBuzai.Show()
    End Sub

    ''' <summary>
    ''' Replaces the shared table of the selected X/Y tab with a copy ordered by Wname. That makes
    ''' table row indexes follow wall-number order afterwards.
    ''' </summary>
    Private Sub btnSort_Click(sender As Object, e As EventArgs) Handles btnSort.Click

        Dim tmpDt As DataTable
        Dim tmpGrid As DataGrid

        Select Case Me.TabC.SelectedIndex
            Case 0
                tmpDt = Wdt_X1
                tmpGrid = gdX1

                tmpDt = setDtFromGrid(tmpDt, tmpGrid)
                Wdt_X1 = tmpDt
            Case 1
                tmpDt = Wdt_Y1
                tmpGrid = gdY1

                tmpDt = setDtFromGrid(tmpDt, tmpGrid)
                Wdt_Y1 = tmpDt
            Case 2
                tmpDt = Wdt_X2
                tmpGrid = gdX2

                tmpDt = setDtFromGrid(tmpDt, tmpGrid)
                Wdt_X2 = tmpDt
            Case 3
                tmpDt = Wdt_Y2
                tmpGrid = gdY2

                tmpDt = setDtFromGrid(tmpDt, tmpGrid)
                Wdt_Y2 = tmpDt

        End Select


    End Sub

    ''' <summary>
    ''' Binds the grid to a Wname-sorted view and returns a clone (same columns, no rows). The
    ''' original rows are imported into it in that sorted order. The passed table itself is not
    ''' reordered.
    ''' </summary>
    Public Function setDtFromGrid(ByVal tmpDt As DataTable, ByVal tmpGd As DataGrid) As DataTable

        Dim tmp_dt As DataTable

        Dim dv As New DataView(tmpDt)
        dv.Sort = "Wname"
        tmpGd.DataSource = dv

        tmpGd.SetDataBinding(dv, "")

        tmp_dt = tmpDt.Clone()

        Dim dv2 As New DataView(tmpDt)
        dv2.Sort = "Wname"

        For Each rowv As DataRowView In dv2
            tmp_dt.ImportRow(rowv.Row)
        Next

        setDtFromGrid = tmp_dt

    End Function

    ''' <summary>
    ''' Loads the clicked diagonal wall into the entry boxes and switches the entry button to
    ''' update. Each Add button is enabled only when its component length is nonzero and no
    ''' component row with Nno+200 or Nno+300 exists yet.
    ''' </summary>
    Private Sub gdN1_Click(sender As Object, e As EventArgs) Handles gdN1.Click

        If Wdt_N1.Rows.Count > 0 Then
            Dim tmpRow As Integer = gdN1.CurrentCell.RowNumber
            ' Columns 0 to 4 are Nno, Xs, Ys, Xe and Ye, in the order set by setListViewDetail_N.
            txtNno.Text = CStr(Wdt_N1.Rows(tmpRow)(0))
            txtXs.Text = CStr(Wdt_N1.Rows(tmpRow)(1))
            txtYs.Text = CStr(Wdt_N1.Rows(tmpRow)(2))
            txtXe.Text = CStr(Wdt_N1.Rows(tmpRow)(3))
            txtYe.Text = CStr(Wdt_N1.Rows(tmpRow)(4))
            cmbEntry.Text = "更　新"

            Dim dr As DataRow = Wdt_N1.Rows(tmpRow)
            Dim blnRet As Boolean
            If Val(dr("X_Wlen")) = 0 Then
                cmbAddX.Enabled = False
                lblN_X.Enabled = False
            Else
                blnRet = checkNaname_dat(CInt(Val(txtNno.Text) + 200), Wdt_X1)
                cmbAddX.Enabled = blnRet
                lblN_X.Enabled = blnRet
            End If
            If Val(dr("Y_Wlen")) = 0 Then
                cmbAddY.Enabled = False
                lblN_Y.Enabled = False
            Else
                blnRet = checkNaname_dat(CInt(Val(txtNno.Text) + 300), Wdt_Y1)
                cmbAddY.Enabled = blnRet
                lblN_Y.Enabled = blnRet
            End If
        End If

    End Sub

    Private Sub cmbClear_Click(sender As Object, e As EventArgs) Handles cmbClear.Click
        nDatClear(1)
    End Sub

    Public Function nDatClear(ByVal fl As Integer) As Boolean
        nDatClear = True
        Try
            Select Case fl
                Case 1
                    txtNno.Text = ""
                    txtXs.Text = ""
                    txtYs.Text = ""
                    txtXe.Text = ""
                    txtYe.Text = ""
                    cmbEntry.Text = "登　録"
                Case 2
                    txtNno2.Text = ""
                    txtXs2.Text = ""
                    txtYs2.Text = ""
                    txtXe2.Text = ""
                    txtYe2.Text = ""
                    cmbEntry2.Text = "登　録"
            End Select
            datN_Buzai = -1

        Catch ex As System.Exception
            nDatClear = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Stores the diagonal wall of the selected tab through SetDataToGd_N. After a successful new
    ''' entry it selects the added last row and enables only the Add buttons whose component length
    ''' is nonzero. The message tells the user which components to create.
    ''' </summary>
    Public Function doEntry(ByVal LoadType As String) As Boolean

        Dim intRow As Integer

        doEntry = True
        Try

            Select Case TabC.SelectedIndex
                Case 4
                    If gdN1.VisibleRowCount > 0 Then intRow = gdN1.CurrentCell.RowNumber
                    ' Only result 1 continues. A too-short wall (2) or an error (-1) leaves the
                    ' boxes as they were for correction.
                    If SetDataToGd_N(Wdt_N1, gdN1, LoadType, txtNno, intRow) = 1 Then
                        If LoadType = "new" Then   '新規追加なら選択行変更
                            intRow = Wdt_N1.Rows.Count - 1
                            gdN1.CurrentRowIndex = intRow
                            gdN1.Select(intRow)
                            Dim wr As DataRow = Wdt_N1.Rows(intRow)

                            If wr("X_Wlen") = 0 Then
                                MsgBoxYN("斜め壁の登録が完了しました。" & vbCr & "角度=" & wr("Sita") & "なので「Y壁成分データ作成」を使ってY成分の壁データのみ作成して下さい", "INFO")
                                lblN_X.Enabled = False
                                lblN_Y.Enabled = True
                                cmbAddX.Enabled = False
                                cmbAddY.Enabled = True
                            ElseIf wr("Y_Wlen") = 0 Then
                                MsgBoxYN("斜め壁の登録が完了しました。" & vbCr & "角度=" & wr("Sita") & "なので「X壁成分データ作成」を使ってX成分の壁データのみ作成して下さい", "INFO")
                                lblN_X.Enabled = True
                                lblN_Y.Enabled = False
                                cmbAddX.Enabled = True
                                cmbAddY.Enabled = False
                            Else
                                MsgBoxYN("斜め壁の登録が完了しました。" & vbCr & "角度=" & wr("Sita") & "なので「X壁成分データ作成」ボタン、および「Y壁成分データ作成」を使って各成分の壁データを作成して下さい", "INFO")
                                lblN_X.Enabled = True
                                lblN_Y.Enabled = True
                                cmbAddX.Enabled = True
                                cmbAddY.Enabled = True
                            End If

                            Call nDatClear(1)
                        End If
                    End If
                Case 5
                    If gdN2.VisibleRowCount > 0 Then intRow = gdN2.CurrentCell.RowNumber
                    If SetDataToGd_N(Wdt_N2, gdN2, LoadType, txtNno2, intRow) = 1 Then
                        If LoadType = "new" Then   '新規追加なら選択行変更
                            intRow = Wdt_N2.Rows.Count - 1
                            gdN2.CurrentRowIndex = intRow
                            gdN2.Select(intRow)
                            '2016.08.04
                            Dim wr As DataRow = Wdt_N2.Rows(intRow)
                            If wr("X_Wlen") = 0 Then
                                MsgBoxYN("斜め壁の登録が完了しました。" & vbCr & "角度=" & wr("Sita") & "なので「Y壁成分データ作成」を使ってY成分の壁データのみ作成して下さい", "INFO")
                                lblN_X2.Enabled = False
                                lblN_Y2.Enabled = True
                                cmbAddX2.Enabled = False
                                cmbAddY2.Enabled = True
                            ElseIf wr("Y_Wlen") = 0 Then
                                MsgBoxYN("斜め壁の登録が完了しました。" & vbCr & "角度=" & wr("Sita") & "なので「X壁成分データ作成」を使ってX成分の壁データのみ作成して下さい", "INFO")
                                lblN_X2.Enabled = True
                                lblN_Y2.Enabled = False
                                cmbAddX2.Enabled = True
                                cmbAddY2.Enabled = False
                            Else
                                MsgBoxYN("斜め壁の登録が完了しました。" & vbCr & "「X壁成分データ作成」ボタン、および「Y壁成分データ作成」を使って各成分の壁データを作成して下さい", "INFO")
                                lblN_X2.Enabled = True
                                lblN_Y2.Enabled = True
                                cmbAddX2.Enabled = True
                                cmbAddY2.Enabled = True
                            End If

                            Call nDatClear(2)
                        End If
                    End If
            End Select

        Catch ex As System.Exception
            doEntry = False
            MsgBoxErr("各階のななめ壁データ設定時にエラーが発生しました。エラー詳細：" & ex.Message)
            Exit Function
        End Try


    End Function

    ''' <summary>
    ''' Requires all four floor-1 coordinates and shows the FrmWallN_CHK check dialog modally. It
    ''' then uses the button caption to choose between adding and updating.
    ''' </summary>
    Private Sub cmbEntry_Click(sender As Object, e As EventArgs) Handles cmbEntry.Click


        If txtXs.Text = "" Or txtYs.Text = "" _
            Or txtXe.Text = "" Or txtYe.Text = "" Then

            MsgBoxErr("座標はすべて入力して下さい")
            Exit Sub
        End If


        '値チェック
        Dim chkFrm As New FrmWallN_CHK With {.tmpFrm_N = Me}
        Call chkFrm.ShowDialog(Me)
        Dim LoadType As String
        If cmbEntry.Text = "登　録" Then
            LoadType = "new"
        Else
            LoadType = "exist"
        End If

        Call doEntry(LoadType)

    End Sub

    ''' <summary>
    ''' Returns False when any row's first column equals chkNo, meaning the component wall already
    ''' exists. It returns True for an empty table.
    ''' </summary>
    Public Function checkNaname_dat(ByVal chkNo As Integer, ByVal chkDt As DataTable) As Boolean

        Dim ret As Boolean = True
        Dim i As Integer

        For i = 0 To chkDt.Rows.Count - 1
            ' The comparison is late-bound, so a numeric-looking string in the first column
            ' matches the integer.
            If chkNo = chkDt.Rows(i)(0) Then
                ret = False
                Exit For
            End If
        Next

        checkNaname_dat = ret

    End Function

    ''' <summary>
    ''' 与えられたnnoをもとに該当する壁の壁No(+200もしくは+300)のデータを返す
    ''' </summary>
    ''' <param name="nNo"></param>
    ''' <param name="tmpDt"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getTargetNo(ByVal nNo As Integer, ByVal tmpDt As DataTable) As Integer

        ' Returns the index of the last row whose Wname equals the target number, or -1 when none
        ' matches.
        Dim ret As Integer = -1, tmpNo As Integer

        'Noセット
        If InStr(tmpDt.TableName, "X") > 0 Then
            tmpNo = nNo + 200
        Else
            tmpNo = nNo + 300
        End If

        'データテーブルから該当者検索
        For i As Integer = 0 To tmpDt.Rows.Count - 1
            If tmpDt.Rows(i)("Wname") = tmpNo Then
                ret = i
            End If
        Next

        getTargetNo = ret

    End Function

    Private Sub TabC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabC.SelectedIndexChanged

        ' Tabs 4 and 5 are the diagonal-wall tabs, which have their own entry, clear and delete
        ' controls.
        If TabC.SelectedIndex >= 4 Then
            Me.btnDetail.Enabled = False
            Me.btnEdit.Enabled = False
            Me.btnDel.Enabled = False
            btnSort.Enabled = False

        Else
            Me.btnDetail.Enabled = True
            Me.btnEdit.Enabled = True
            Me.btnDel.Enabled = True
            btnSort.Enabled = True
        End If

    End Sub

    Private Sub txtXs_LostFocus(sender As Object, e As EventArgs) Handles txtXs.LostFocus
        ' Coordinates are normalised to three decimals by ketaMake whenever a box loses focus.
        txtXs.Text = ketaMake(txtXs.Text, 3)
    End Sub
    Private Sub txtYs_LostFocus(sender As Object, e As EventArgs) Handles txtYs.LostFocus
        txtYs.Text = ketaMake(txtYs.Text, 3)
    End Sub
    Private Sub txtXe_LostFocus(sender As Object, e As EventArgs) Handles txtXe.LostFocus
        txtXe.Text = ketaMake(txtXe.Text, 3)
    End Sub
    Private Sub txtYe_LostFocus(sender As Object, e As EventArgs) Handles txtYe.LostFocus
        txtYe.Text = ketaMake(txtYe.Text, 3)
    End Sub

    Private Sub txtXs_KeyDown(sender As Object, e As KeyEventArgs) Handles txtXs.KeyDown
        ' Enter moves through the boxes in the order Xs, Ys, Xe, Ye.
        If e.KeyCode = Keys.Enter Then
            txtYs.Focus()
        End If
    End Sub
    Private Sub txtYs_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYs.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtXe.Focus()
        End If
    End Sub
    Private Sub txtXe_KeyDown(sender As Object, e As KeyEventArgs) Handles txtXe.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtYe.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected floor-1 diagonal wall, then each component wall whose stored length is
    ''' above zero. Components are found through getTargetNo as Nno+200 in X1 and Nno+300 in Y1.
    ''' </summary>
    Private Sub btnDel_N_Click(sender As Object, e As EventArgs) Handles btnDel_N.Click

        Dim dlgRet As DialogResult

        '確認メッセージ
        dlgRet = MsgBoxYN("選択された斜め壁データを削除します。X壁成分・Y壁成分が存在する場合には同時に両成分とも削除されます。" & vbCr & "削除処理を行ってよろしいですか？", "Q")
        If dlgRet = System.Windows.Forms.DialogResult.No Then Exit Sub

        Dim tmpRow As Integer
        Dim nRow As Integer
        Dim dt As DataTable

        ' The confirmation comes before this check, so an empty table still prompts and then does
        ' nothing.
        If Wdt_N1.Rows.Count = 0 Then Exit Sub
        tmpRow = gdN1.CurrentCell.RowNumber
        Dim dr As DataRow = Wdt_N1.Rows(tmpRow)

        ' Lengths and Nno are read before DelData removes the row, because the row cannot be read
        ' after removal.
        Dim nXwlen As Single = CSng(Val(dr("X_Wlen")))
        Dim nYwlen As Single = CSng(Val(dr("Y_Wlen")))
        Dim nNo As Integer

        nNo = CInt(Wdt_N1.Rows(tmpRow)(0))

        Call DelData(Wdt_N1, tmpRow, gdN1)
        Call nDatClear(1)

        '一緒に作成した成分壁も削除する
        If nXwlen > 0 Then
            dt = Wdt_X1
            nRow = getTargetNo(nNo, dt)
            Call DelData(dt, nRow, gdX1)
        End If
        If nYwlen > 0 Then
            dt = Wdt_Y1
            nRow = getTargetNo(nNo, dt)
            Call DelData(dt, nRow, gdY1)
        End If

        Call MsgBoxYN("データが正しく削除されました", "INFO")
    End Sub

    Private Sub cmbEntry2_Click(sender As Object, e As EventArgs) Handles cmbEntry2.Click

        If txtXs2.Text = "" Or txtYs2.Text = "" _
            Or txtXe2.Text = "" Or txtYe2.Text = "" Then

            MsgBoxErr("座標はすべて入力して下さい")
            Exit Sub
        End If

        '値チェック
        Dim chkFrm As New FrmWallN_CHK With {.tmpFrm_N = Me}
        Call chkFrm.ShowDialog(Me)


        Dim LoadType As String
        If cmbEntry2.Text = "登　録" Then
            LoadType = "new"
        Else
            LoadType = "exist"
        End If

        Call doEntry(LoadType)

    End Sub

    Private Sub cmbClear2_Click(sender As Object, e As EventArgs) Handles cmbClear2.Click
        Call nDatClear(2)
    End Sub

    Private Sub txtXs2_LostFocus(sender As Object, e As EventArgs) Handles txtXs2.LostFocus
        txtXs2.Text = ketaMake(txtXs2.Text, 3)
    End Sub
    Private Sub txtXe2_LostFocus(sender As Object, e As EventArgs) Handles txtXe2.LostFocus
        txtXe2.Text = ketaMake(txtXe2.Text, 3)
    End Sub
    Private Sub txtYs2_LostFocus(sender As Object, e As EventArgs) Handles txtYs2.LostFocus
        txtYs2.Text = ketaMake(txtYs2.Text, 3)
    End Sub
    Private Sub txtYe2_LostFocus(sender As Object, e As EventArgs) Handles txtYe2.LostFocus
        txtYe2.Text = ketaMake(txtYe2.Text, 3)
    End Sub

    Private Sub cmbAddX_Click(sender As Object, e As EventArgs) Handles cmbAddX.Click

        ' The detail form receives the diagonal table and a list: component number Nno+200, the
        ' X-component position and length (columns 6 to 8), and the flag "X1".
        Dim dt As DataTable = Wdt_N1

        Dim frmW As New FrmWallDetail
        Dim tmp As ArrayList = New ArrayList

        frmW.tmpFrm = Me 'FrmWallTより呼び出し

        Dim tmpRow As Integer = Me.gdN1.CurrentCell.RowNumber
        tmp.Add(Val(Wdt_N1.Rows(tmpRow)(0)) + 200)
        tmp.Add(Wdt_N1.Rows(tmpRow)(6))
        tmp.Add(Wdt_N1.Rows(tmpRow)(7))
        tmp.Add(Wdt_N1.Rows(tmpRow)(8))
        tmp.Add("X1") 'xFrm用フラグ

        'setLoadTypeの引数にstate"new"を与えることでWdt_N1に対して書き込みを行う
        frmW.setLoadType("new", dt, tmp)
        frmW.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Builds a Y component as Nno+300 from columns 9 to 11, which are the Y-component position and
    ''' length. It also preloads the codes of the existing X component, so both halves share their
    ''' settings.
    ''' </summary>
    Private Sub cmbAddY_Click(sender As Object, e As EventArgs) Handles cmbAddY.Click

        Dim dt As DataTable
        Dim frmW As New FrmWallDetail
        Dim tmp As ArrayList = New ArrayList


        'X壁未作成なら処理終了
        If cmbAddX.Enabled = True Then
            MsgBoxErr("X壁成分データを先に作成する必要があります。「X壁成分データ作成」ボタンを押し、X壁成分を作成して下さい。")
            Exit Sub
        End If

        frmW.tmpFrm = Me 'FrmWallTより呼び出し
        Dim tmpRow As Integer = Me.gdN1.CurrentCell.RowNumber

        Dim nNo As Integer = CInt(Val(Wdt_N1.Rows(tmpRow)(0)) + 300)
        tmp.Add(nNo)
        tmp.Add(Wdt_N1.Rows(tmpRow)(9))     'x_xs
        tmp.Add(Wdt_N1.Rows(tmpRow)(10))    'x_ys
        tmp.Add(Wdt_N1.Rows(tmpRow)(11))    'x_wlen
        tmp.Add("Y1") 'xFrm用フラグ

        'setLoadTypeの引数にstate"new"を与えることでWdt_N1に対して書き込みを行う
        frmW.setLoadType("new", Wdt_N1, tmp)

        '##2015.10.08　X成分で追加された壁データを取込む
        dt = Nothing
        dt = Wdt_X1
        '該当レコードのindex取得
        nNo = CInt(Val(Wdt_N1.Rows(tmpRow)(0)))
        ' Example: Nno 301 is looked up as wall 501 in Wdt_X1. If that wall is missing, the form
        ' opens without preloaded codes.
        tmpRow = getTargetNo(nNo, dt)

        If tmpRow >= 0 Then setDetailFromNanameX(dt, frmW, tmpRow)

        frmW.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Copies the joint and the code fields of an X-component row into an open detail form. It
    ''' returns False, leaving the fields partly set, if a column is missing or null.
    ''' </summary>
    Public Function setDetailFromNanameX(ByVal tmpDt As DataTable, ByRef frm As FrmWallDetail, ByVal tmprow As Integer) As Boolean

        setDetailFromNanameX = True

        Try
            '該当レコードをdrに代入
            Dim trow As DataRow = tmpDt.Rows(tmprow)

            '接合
            frm.cmbSetsugo.Text = CStr(trow("Yuka"))

            '土壁寸法
            frm.txtDokabeCode.Text = CStr(trow("dokabeCode"))

            '軸寸法
            frm.txtJikuCode.Text = CStr(trow("jikuCode"))
            '軸組1
            frm.txtWall1Code.Text = CStr(trow("wall1Code"))

            '軸組2
            frm.txtWall2Code.Text = CStr(trow("wall2Code"))

            '軸組長さ（取り合い壁用）
            frm.txtJikuCode2.Text = CStr(trow("jikuCode2"))


        Catch ex As Exception
            setDetailFromNanameX = False
            Exit Function
        End Try

    End Function

    Private Sub gdN2_Click(sender As Object, e As EventArgs) Handles gdN2.Click
        If Wdt_N2.Rows.Count > 0 Then
            Dim tmpRow As Integer = gdN2.CurrentCell.RowNumber
            txtNno2.Text = CStr(Wdt_N2.Rows(tmpRow)(0))
            txtXs2.Text = CStr(Wdt_N2.Rows(tmpRow)(1))
            txtYs2.Text = CStr(Wdt_N2.Rows(tmpRow)(2))
            txtXe2.Text = CStr(Wdt_N2.Rows(tmpRow)(3))
            txtYe2.Text = CStr(Wdt_N2.Rows(tmpRow)(4))
            cmbEntry2.Text = "更　新"

            ' Each Add button is enabled only while its component has a length and its row does
            ' not yet exist.
            Dim dr As DataRow = Wdt_N2.Rows(tmpRow)
            ' AndAlso skips the table search when the length is 0.
            Dim blnRet As Boolean = Val(dr("X_Wlen")) <> 0 AndAlso checkNaname_dat(CInt(Val(txtNno2.Text) + 200), Wdt_X2)
            cmbAddX2.Enabled = blnRet
            lblN_X2.Enabled = blnRet
            blnRet = Val(dr("Y_Wlen")) <> 0 AndAlso checkNaname_dat(CInt(Val(txtNno2.Text) + 300), Wdt_Y2)
            cmbAddY2.Enabled = blnRet
            lblN_Y2.Enabled = blnRet
        End If
    End Sub

    ''' <summary>
    ''' The floor-2 version of btnDel_N_Click, using Wdt_N2, Wdt_X2 and Wdt_Y2.
    ''' </summary>
    Private Sub btnDel_N2_Click(sender As Object, e As EventArgs) Handles btnDel_N2.Click

        Dim dlgRet As DialogResult

        '確認メッセージ
        dlgRet = MsgBoxYN("選択された斜め壁データを削除します。X壁成分・Y壁成分が存在する場合には同時に両成分とも削除されます。" & vbCr & "削除処理を行ってよろしいですか？", "Q")
        If dlgRet = System.Windows.Forms.DialogResult.No Then Exit Sub

        Dim tmpRow As Integer
        Dim nRow As Integer
        Dim dt As DataTable

        If Wdt_N2.Rows.Count = 0 Then Exit Sub
        tmpRow = gdN2.CurrentCell.RowNumber
        Dim dr As DataRow = Wdt_N2.Rows(tmpRow)

        Dim nXwlen As Single = CSng(Val(dr("X_Wlen")))
        Dim nYwlen As Single = CSng(Val(dr("Y_Wlen")))
        Dim nNo As Integer

        nNo = CInt(Wdt_N2.Rows(tmpRow)(0))

        Call DelData(Wdt_N2, tmpRow, gdN2)
        Call nDatClear(2)

        '一緒に作成した成分壁も削除する
        If nXwlen > 0 Then
            dt = Wdt_X2
            nRow = getTargetNo(nNo, dt)
            Call DelData(dt, nRow, gdX2)
        End If
        If nYwlen > 0 Then
            dt = Wdt_Y2
            nRow = getTargetNo(nNo, dt)
            Call DelData(dt, nRow, gdY2)
        End If

        Call MsgBoxYN("データが正しく削除されました", "INFO")


    End Sub

    Private Sub txtXs2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtXs2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtYs2.Focus()
        End If
    End Sub
    Private Sub txtYs2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYs2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtXe2.Focus()
        End If
    End Sub
    Private Sub txtXe2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtXe2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtYe2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The floor-2 version of cmbAddX_Click, with component number Nno+200 and the flag "X2".
    ''' </summary>
    Private Sub cmbAddX2_Click(sender As Object, e As EventArgs) Handles cmbAddX2.Click

        Dim dt As DataTable = Wdt_N2

        Dim frmW As New FrmWallDetail
        Dim tmp As ArrayList = New ArrayList

        frmW.tmpFrm = Me 'FrmWallTより呼び出し

        Dim tmpRow As Integer = Me.gdN2.CurrentCell.RowNumber
        tmp.Add(Val(Wdt_N2.Rows(tmpRow)(0)) + 200)
        tmp.Add(Wdt_N2.Rows(tmpRow)(6))
        tmp.Add(Wdt_N2.Rows(tmpRow)(7))
        tmp.Add(Wdt_N2.Rows(tmpRow)(8))
        tmp.Add("X2") 'xFrm用フラグ

        'setLoadTypeの引数にstate"new"を与えることでWdt_N2に対して書き込みを行う
        frmW.setLoadType("new", dt, tmp)
        frmW.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The floor-2 version of cmbAddY_Click; it preloads codes from the X component in Wdt_X2.
    ''' </summary>
    Private Sub cmbAddY2_Click(sender As Object, e As EventArgs) Handles cmbAddY2.Click

        Dim dt As DataTable

        Dim frmW As New FrmWallDetail
        Dim tmp As ArrayList = New ArrayList

        'X壁未作成なら処理終了
        If cmbAddX2.Enabled = True Then
            MsgBoxErr("X壁成分データを先に作成する必要があります。「X壁成分データ作成」ボタンを押し、X壁成分を作成して下さい。")
            Exit Sub
        End If

        frmW.tmpFrm = Me 'FrmWallTより呼び出し
        Dim tmpRow As Integer = Me.gdN2.CurrentCell.RowNumber

        Dim nNo As Integer = CInt(Val(Wdt_N2.Rows(tmpRow)(0)) + 300)
        tmp.Add(nNo)
        tmp.Add(Wdt_N2.Rows(tmpRow)(9))     'x_xs
        tmp.Add(Wdt_N2.Rows(tmpRow)(10))    'x_ys
        tmp.Add(Wdt_N2.Rows(tmpRow)(11))    'x_wlen
        tmp.Add("Y2") 'xFrm用フラグ

        'setLoadTypeの引数にstate"new"を与えることでWdt_N2に対して書き込みを行う
        frmW.setLoadType("new", Wdt_N2, tmp)

        dt = Nothing
        dt = Wdt_X2
        '該当レコードのindex取得
        nNo = CInt(Val(Wdt_N2.Rows(tmpRow)(0)))
        tmpRow = getTargetNo(nNo, dt)

        If tmpRow >= 0 Then setDetailFromNanameX(dt, frmW, tmpRow)

        frmW.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Deletes the selected row of the current X/Y tab after confirmation. On tabs 4 and 5 nothing
    ''' is chosen, but the tab handler disables this button there.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        Dim tmpDt As DataTable = Nothing
        Dim tmpRow As Integer
        Dim tmpGrid As DataGrid = Nothing

        Dim dlgRet As DialogResult

        '確認メッセージ
        dlgRet = MsgBoxYN("選択された壁データを削除します。" & vbCr & "削除処理を行ってよろしいですか？", "Q")
        If dlgRet = System.Windows.Forms.DialogResult.No Then Exit Sub

        Select Case Me.TabC.SelectedIndex
            Case 0
                '1F-X方向
                tmpDt = Wdt_X1
                tmpRow = gdX1.CurrentCell.RowNumber
                tmpGrid = gdX1
            Case 1
                '1F-Y方向
                tmpDt = Wdt_Y1
                tmpRow = gdY1.CurrentCell.RowNumber
                tmpGrid = gdY1
            Case 2
                '2F-X方向
                tmpDt = Wdt_X2
                tmpRow = gdX2.CurrentCell.RowNumber
                tmpGrid = gdX2
            Case 3
                '2F-Y方向
                tmpDt = Wdt_Y2
                tmpRow = gdY2.CurrentCell.RowNumber
                tmpGrid = gdY2

        End Select

        ' The grid row is mapped to a table index first, so a header-sorted grid deletes the row
        ' the user sees.
        Call DelData(tmpDt, viewToTableRow(tmpDt, tmpRow), tmpGrid)

    End Sub

    ''' <summary>
    ''' Opens the selected row of the current X/Y tab for editing; EditData does the view-to-table
    ''' mapping.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click

        Dim tmpDt As DataTable = Nothing
        Dim tmpRow As Integer

        Select Case Me.TabC.SelectedIndex
            Case 0
                '1F-X方向
                tmpDt = Wdt_X1
                tmpRow = gdX1.CurrentCell.RowNumber
            Case 1
                '1F-Y方向
                tmpDt = Wdt_Y1
                tmpRow = gdY1.CurrentCell.RowNumber
            Case 2
                '2F-X方向
                tmpDt = Wdt_X2
                tmpRow = gdX2.CurrentCell.RowNumber
            Case 3
                '2F-Y方向
                tmpDt = Wdt_Y2
                tmpRow = gdY2.CurrentCell.RowNumber
        End Select

        '詳細入力画面に切り替え
        Call EditData(tmpDt, tmpRow)

    End Sub
End Class
