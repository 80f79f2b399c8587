Public Class FrmWallDetail
    'フォームインスタンス
    '******************************************
    Public tmpFrm As FrmWallT    'データ元フォーム
    '******************************************
    Private LoadType As String      '呼び出しモード
    Private SDt As DataTable        '呼び出し元データテーブル
    Private nArray As ArrayList     '斜め壁成分（壁No, X座標, Y座標, 壁長さ, 対象"X1"～"Y2"）
    Private strFlr As String        '低減係数算定用の階・方向（"X1"～"Y2"）

    '部材欄（壁面1, 軸組1, 軸組2, 土塗壁, 壁面2）
    Private txtCodes() As TextBox
    Private cmbNames() As ComboBox
    Private txtVals() As TextBox

    ''' <summary>
    ''' Call this before the caller fills the boxes and before ShowDialog: the lists are filled
    ''' here, and Load clears nothing. In "exist" the caller fills cmbKiso and every value.
    ''' </summary>
    Public Sub setLoadType(ByVal tmploadType As String, ByVal tmpDt As DataTable, Optional ByVal tmpArray As ArrayList = Nothing)
        LoadType = tmploadType
        SDt = tmpDt
        nArray = tmpArray

        txtCodes = {txtWall1Code, txtJikuCode, txtJikuCode2, txtDokabeCode, txtWall2Code}
        cmbNames = {cmbWall1, cmbJiku, cmbJiku2, cmbDokabe, cmbWall2}
        txtVals = {txtWall1, txtJikuVal, txtJikuVal2, txtDokabeVal, txtWall2}

        '部材リスト（壁リストのコード頭文字、BUZAI.iniのカテゴリ 0:土塗壁 1:軸組 2:外壁 3:内壁）
        setBuzaiList(cmbWall1, "G3", 2)
        setBuzaiList(cmbJiku, "G2", 1)
        setBuzaiList(cmbJiku2, "G2", 1)
        setBuzaiList(cmbDokabe, "G1", 0)
        setBuzaiList(cmbWall2, "G3", 3)

        cmbSetsugo.Items.AddRange(tInfo_YukaCode)
        cmbSetsugo.SelectedIndex = 0
        cmbKaikou.Items.AddRange(kabeInfo_kType)
        cmbKaikou.SelectedIndex = 0

        ' Diagonal components pass their wall table in the list; otherwise the table name
        ' ("X1", "Y1", "X2", "Y2") gives the floor and direction.
        If nArray Is Nothing Then
            strFlr = SDt.TableName
        Else
            strFlr = CStr(nArray(4))
        End If

        If LoadType <> "new" Then Exit Sub

        '基礎（2階はⅠのみ）
        If InStr(strFlr, "2") > 0 Then
            cmbKiso.Items.Add(tInfo_KisoCode(0))
        Else
            cmbKiso.Items.AddRange(tInfo_KisoCode)
        End If
        cmbKiso.SelectedIndex = 0

        If nArray Is Nothing Then
            ' The next free number below 500; 500 and above are diagonal wall components.
            Dim maxNo As Object = SDt.Compute("Max(Wname)", "Wname < 500")
            If IsDBNull(maxNo) Then maxNo = 0
            cmbWname.Text = CStr(maxNo + 1)
        Else
            '斜め壁成分：壁No・位置・壁長さは固定
            cmbWname.Text = CStr(nArray(0))
            txtWx.Text = CStr(nArray(1))
            txtWy.Text = CStr(nArray(2))
            txtWlen.Text = CStr(nArray(3))
            cmbWname.Enabled = False
            txtWx.Enabled = False
            txtWy.Enabled = False
            txtWlen.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Lists the wall list entries whose code starts with head (G4xx, unknown and other, go with
    ''' the wall faces) and the BUZAI.ini members of the category, as "code name".
    ''' </summary>
    Private Sub setBuzaiList(ByVal cmb As ComboBox, ByVal head As String, ByVal category As Integer)
        For Each w As WALL_LIST_G In wallListG
            If Mid(w.code, 1, 2) = head Or (head = "G3" And Mid(w.code, 1, 2) = "G4") Then
                cmb.Items.Add(w.code & " " & w.name)
            End If
        Next
        For Each o As WALL_LIST_O In wallListOrg
            If o.code = "" Then Exit For
            If o.category = category Then cmb.Items.Add(o.code & " " & o.name)
        Next
    End Sub

    ''' <summary>
    ''' Only the wall faces (壁面1, 壁面2) with code G401 (その他) take their Fw from the box.
    ''' </summary>
    Private Function isSonota(ByVal i As Integer, ByVal code As String) As Boolean
        Return code = "G401" And (i = 0 Or i = 4)
    End Function

    '部材コード入力：名称とFwを表示
    Private Sub txtCode_TextChanged(sender As Object, e As EventArgs) Handles txtWall1Code.TextChanged, txtJikuCode.TextChanged,
                                    txtJikuCode2.TextChanged, txtDokabeCode.TextChanged, txtWall2Code.TextChanged
        If txtCodes Is Nothing Then Exit Sub
        Dim i As Integer = Array.IndexOf(txtCodes, sender)
        Dim sVal As WALL_LIST_G = getWallListGData(UCase(txtCodes(i).Text))

        Dim idx As Integer = -1
        If sVal.code <> "" Then
            For n As Integer = 0 To cmbNames(i).Items.Count - 1
                If Split(cmbNames(i).Items(n), " ")(0) = sVal.code Then
                    idx = n
                    Exit For
                End If
            Next
        End If
        cmbNames(i).SelectedIndex = idx

        txtVals(i).ReadOnly = Not isSonota(i, sVal.code)
        If sVal.code = "" Then
            txtVals(i).Text = ""
        Else
            txtVals(i).Text = ketaMake(CStr(sVal.kijunT), 1)
        End If
    End Sub

    '部材名称選択：コードをセット
    Private Sub cmbName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWall1.SelectedIndexChanged, cmbJiku.SelectedIndexChanged,
                                    cmbJiku2.SelectedIndexChanged, cmbDokabe.SelectedIndexChanged, cmbWall2.SelectedIndexChanged
        If cmbNames Is Nothing Then Exit Sub
        Dim i As Integer = Array.IndexOf(cmbNames, sender)
        If cmbNames(i).SelectedIndex < 0 Then Exit Sub
        txtCodes(i).Text = Split(CStr(cmbNames(i).SelectedItem), " ")(0)
    End Sub

    ''' <summary>
    ''' A wall without openings has no opening; a wall with openings starts as a window opening.
    ''' A value the caller set for the page is kept.
    ''' </summary>
    Private Sub TabC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabC.SelectedIndexChanged
        If cmbKaikou.Items.Count = 0 Then Exit Sub
        If TabC.SelectedIndex = 0 Then
            cmbKaikou.SelectedIndex = 0
        ElseIf cmbKaikou.SelectedIndex = 0 Then
            cmbKaikou.SelectedIndex = 1
        End If
    End Sub

    Private Sub btnExec_Click(sender As Object, e As EventArgs) Handles btnExec.Click

        If cmbWname.Text = "" Or txtWx.Text = "" Or txtWy.Text = "" Or txtWlen.Text = "" Then
            MsgBoxErr("壁No・座標・壁長さはすべて入力して下さい")
            Exit Sub
        End If

        Try
            Dim wType As Integer = TabC.SelectedIndex
            Dim cd(4), nm(4), fw(4) As String
            Dim sumC As Decimal = 0

            For i As Integer = 0 To 4
                '有開口壁は部材なし
                If wType = 0 Then cd(i) = UCase(txtCodes(i).Text) Else cd(i) = ""
                Dim sVal As WALL_LIST_G = getWallListGData(cd(i))
                Dim v As Decimal = sVal.kijunT
                If isSonota(i, sVal.code) Then v = CDec(Val(txtVals(i).Text))
                nm(i) = sVal.name
                fw(i) = ketaMake(CStr(v), 1)
                sumC += v
            Next
            ' A wall with openings counts the strength of its opening kind.
            If wType <> 0 Then sumC = kabeInfo_kVal(cmbKaikou.SelectedIndex)

            With tmpFrm
                .datVal(0) = cmbWname.Text                  '壁No
                .datVal(15) = ketaMake(txtWx.Text, 3)       'X座標
                .datVal(16) = ketaMake(txtWy.Text, 3)       'Y座標
                .datVal(10) = ketaMake(txtWlen.Text, 3)     '壁長さ
                .datVal(1) = nm(0)          '壁面1
                .datVal(2) = fw(0)
                .datVal(23) = cd(0)
                .datVal(3) = nm(1)          '軸組1
                .datVal(4) = fw(1)
                .datVal(22) = cd(1)
                .datJiku2(0) = nm(2)        '軸組2
                .datJiku2(1) = fw(2)
                .datJiku2(2) = "0"
                .datJiku2(3) = cd(2)
                .datVal(5) = nm(3)          '土塗壁
                .datVal(6) = fw(3)
                .datVal(21) = cd(3)
                .datVal(7) = nm(4)          '壁面2
                .datVal(8) = fw(4)
                .datVal(24) = cd(4)
                .datVal(9) = ketaMake(CStr(sumC), 2)        'ΣFw
                .datVal(11) = cmbKiso.Text                  '基礎
                .datVal(12) = cmbSetsugo.Text               '接合
                .datSonota(0) = CStr(wType)                 '壁の種類
                .datSonota(1) = CStr(cmbKaikou.SelectedIndex)   '開口部

                If wType = 0 Then
                    ' Kj and pwi come from the wall recalculation, run on a one-row copy of
                    ' this wall; it reports its own error.
                    Dim wDt As DataTable = Wdt_X1.Clone()
                    Dim wr As DataRow = wDt.NewRow()
                    wr("Wname") = .datVal(0)
                    wr("Wx") = .datVal(15)
                    wr("Wy") = .datVal(16)
                    wr("Wlen") = .datVal(10)
                    wr("SumC") = .datVal(9)
                    wr("Kiso") = .datVal(11)
                    wr("Yuka") = .datVal(12)
                    wr("Wtype") = 0
                    wDt.Rows.Add(wr)
                    If Not doRecalcWall(wDt, strFlr) Then Exit Sub
                    .datVal(13) = CStr(wr("fVal"))
                    .datVal(14) = CStr(wr("pwi"))
                Else
                    .datVal(13) = ""
                    .datVal(14) = ketaMake(CStr(sumC * CDec(Val(txtWlen.Text))), 2)
                End If

                .setFromDetail(LoadType)
            End With
            Me.Close()

        Catch ex As Exception
            MsgBoxErr("各階の壁耐力データ設定時にエラーが発生しました。エラー詳細：" & ex.Message)
        End Try

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
