' Edits the diagnostician's initial settings. On load it reads the stored settings, fills the two
' person combo boxes from name lists and shows the current values. On save it validates the input,
' rewrites the settings file and updates the shared sindanINFO record. GenchoList and KenshuList
' stay index-aligned with their combo items, so picking a name fills its number box. Pressing
' Enter in each text box moves focus along a fixed chain of fields.
Imports System.IO

Public Class BFrmInit

    ''' <summary>
    ''' Each entry is split on a comma: the part before it goes into cmbGenChouName and the part
    ''' after is the number shown in txtGenchouNo.
    ''' </summary>
    Private GenchoList As New ArrayList
    ''' <summary>
    ''' Same layout for the inspector list, paired with cmbKenshuName and txtKenshuNo.
    ''' </summary>
    Private KenshuList As New ArrayList

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' Confirmation comes before validation, so a check that fails after the user confirms
        ' leaves the form open with focus on the bad field.
        If MsgBoxYN("初期設定情報を保存してよろしいですか？", "Q") = DialogResult.No Then Exit Sub

        If DatValidate() = False Then Exit Sub

        setIniDat()

        ' The form closes even when setIniDat hit an error, because that method logs the exception
        ' instead of passing it up.
        Me.Close()
    End Sub

    Private Sub BFrmInit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim IniNameList As New ArrayList

        ' Runs before the combo boxes are filled and before showDat, which reads sindanINFO.
        getIniDat()

        '現場調査者一覧を取得してコンボボックスにセット
        GenchoList = getIniName("GENCHO")

        Dim idx As Integer
        Dim buf() As String

        For idx = 0 To GenchoList.Count - 1

            buf = Split(GenchoList(idx), ",")

            ' Items are added in list order, so a combo SelectedIndex can be used directly as an
            ' index into GenchoList.
            cmbGenChouName.Items.Add(buf(0))

        Next

        '検収者一覧を取得してコンボボックスにセット
        KenshuList = getIniName("KENSHU")

        For idx = 0 To KenshuList.Count - 1
            buf = Split(KenshuList(idx), ",")
            cmbKenshuName.Items.Add(buf(0))
        Next

        '画面に初期設定値を表示
        showDat()

    End Sub

    Sub setIniDat()

        Dim swIniFile As StreamWriter = Nothing
        ' Eleven keys (indexes 0 to 10), written one per line in this order.
        Dim IniName(10) As String

        IniName(0) = "SINDAN_ZIP="
        IniName(1) = "SINDAN_ADDRESS="
        IniName(2) = "SINDAN_TEL="
        IniName(3) = "SINDAN_COMPANY="
        IniName(4) = "SINDAN_NAME="
        IniName(5) = "SINDAN_NO="
        IniName(6) = "SINDAN_GENCHONAME="
        IniName(7) = "SINDAN_KENSHUNAME="
        IniName(8) = "SINDAN_GENCHONO="
        IniName(9) = "SINDAN_KENSHUNO="
        IniName(10) = "SOUDAN_NO="

        Try
            '初期設定ファイルを削除
            If IO.File.Exists(DRADETIX_IniFile) Then
                IO.File.Delete(DRADETIX_IniFile)
            End If

            ' False means overwrite, and Encoding.Default is the system ANSI code page, so readers
            ' of this file must use the same encoding.
            swIniFile = New IO.StreamWriter(DRADETIX_IniFile, False, System.Text.Encoding.Default)

            ' The two zip boxes are joined with a hyphen, e.g. "123" and "4567" become
            ' "SINDAN_ZIP=123-4567"; showDat splits it back on the same hyphen.
            swIniFile.WriteLine(IniName(0) & txtSindanYuubin1.Text & "-" & txtSindanYuubin2.Text)       '郵便番号
            swIniFile.WriteLine(IniName(1) & txtSindanAddress.Text)     '診断者住所
            swIniFile.WriteLine(IniName(2) & txtSindanTel.Text)         '電話番号
            swIniFile.WriteLine(IniName(3) & txtSindanCompany.Text)     '診断者会社
            swIniFile.WriteLine(IniName(4))                             '診断者氏名
            swIniFile.WriteLine(IniName(5))                             '診断者シリアルNo
            swIniFile.WriteLine(IniName(6) & cmbGenChouName.Text)       '現場調査者名
            swIniFile.WriteLine(IniName(7) & cmbKenshuName.Text)        '検収者名
            swIniFile.WriteLine(IniName(8) & txtGenchouNo.Text)         '相談士現場調査No
            swIniFile.WriteLine(IniName(9) & txtKenshuNo.Text)          '相談士検収No
            swIniFile.WriteLine(IniName(10) & txtSoudanNo1.Text)          '相談者用No

            ' sindanINFO is updated only after every line has been written, so a write error
            ' leaves the in-memory values unchanged.
            sindanINFO.sindanYuubin = txtSindanYuubin1.Text & "-" & txtSindanYuubin2.Text
            sindanINFO.sindanAddress = txtSindanAddress.Text
            sindanINFO.sindanTel = txtSindanTel.Text
            sindanINFO.sindanCampany = txtSindanCompany.Text
            sindanINFO.genchouName = cmbGenChouName.Text
            sindanINFO.genchouNo = txtGenchouNo.Text
            sindanINFO.kenshuName = cmbKenshuName.Text
            sindanINFO.kenshuNo = txtKenshuNo.Text
            sindanINFO.soudanNo1 = txtSoudanNo1.Text


        Catch ex As Exception

            ' The error is logged and swallowed, and callers get no signal that saving failed.
            C_Trace.LogOut("ER", "Iniファイル更新時にエラーが発生しました。" _
            & "詳細：" & ex.Message, True)

        Finally

            ' Closing in Finally flushes and releases the file whether or not writing succeeded.
            If Not swIniFile Is Nothing Then
                swIniFile.Close()
            End If

        End Try

    End Sub

    Private Sub showDat()

        Dim buf() As String

        buf = Split(sindanINFO.sindanYuubin, "-")

        ' A value without a hyphen fills only the first box, and parts after a second hyphen are
        ' ignored; "123-4567" gives "123" and "4567".
        If buf.Length = 1 Then
            txtSindanYuubin1.Text = buf(0)
        Else
            txtSindanYuubin1.Text = buf(0)
            txtSindanYuubin2.Text = buf(1)
        End If

        txtSindanAddress.Text = sindanINFO.sindanAddress
        txtSindanTel.Text = sindanINFO.sindanTel
        txtSindanCompany.Text = sindanINFO.sindanCampany
        txtSindanName.Text = sindanINFO.sindanName
        txtSindanNo.Text = sindanINFO.sindanNo
        ' If setting the text selects a matching item, the SelectedIndexChanged handler fills the
        ' number from the list first; the stored number assigned below then takes precedence.
        cmbGenChouName.Text = sindanINFO.genchouName
        cmbKenshuName.Text = sindanINFO.kenshuName
        txtGenchouNo.Text = sindanINFO.genchouNo
        txtKenshuNo.Text = sindanINFO.kenshuNo
        txtSoudanNo1.Text = sindanINFO.soudanNo1

    End Sub

    Private Function DatValidate() As Boolean

        ' Checks run in order and stop at the first failure, which shows a message, focuses that
        ' field and returns False.
        DatValidate = True

        ' Zip parts may be left empty, but otherwise they must pass IsNumeric.
        If txtSindanYuubin1.Text <> "" And Not IsNumeric(txtSindanYuubin1.Text) Then
            MsgBoxErr("郵便番号は数値のみです")
            txtSindanYuubin1.Focus()
            DatValidate = False
            Exit Function
        End If

        If txtSindanYuubin2.Text <> "" And Not IsNumeric(txtSindanYuubin2.Text) Then
            MsgBoxErr("郵便番号は数値のみです")
            txtSindanYuubin2.Focus()
            DatValidate = False
            Exit Function
        End If

        ' Len counts characters, so any six characters pass, e.g. "12345a", while an empty box
        ' fails.
        If Len(txtGenchouNo.Text) <> 6 Then
            MsgBoxErr("相談士No.は6桁で入力して下さい")
            txtGenchouNo.Focus()
            DatValidate = False
            Exit Function
        End If

        If Len(txtKenshuNo.Text) <> 6 Then
            MsgBoxErr("相談士No.は6桁で入力して下さい")
            txtKenshuNo.Focus()
            DatValidate = False
            Exit Function
        End If

        If Len(txtSoudanNo1.Text) <> 6 Then
            MsgBoxErr("相談士No.は6桁で入力して下さい")
            txtSoudanNo1.Focus()
            DatValidate = False
            Exit Function
        End If


    End Function

    Private Sub txtSindanCompany_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSindanCompany.KeyDown

        ' Enter moves focus along the chain Company, Name, zip 1, zip 2, Address, Tel, SindanNo,
        ' then the field-survey combo.
        If e.KeyCode = Keys.Enter Then
            txtSindanName.Focus()
        End If


    End Sub

    Private Sub txtSindanYuubin1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSindanYuubin1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSindanYuubin2.Focus()
        End If
    End Sub

    Private Sub txtSindanYuubin2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSindanYuubin2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSindanAddress.Focus()
        End If
    End Sub

    Private Sub txtSindanAddress_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSindanAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSindanTel.Focus()
        End If
    End Sub

    Private Sub txtSindanTel_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSindanTel.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSindanNo.Focus()
        End If
    End Sub

    Private Sub txtSindanNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSindanNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbGenChouName.Focus()
        End If
    End Sub

    Private Sub txtGenChouName_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            cmbKenshuName.Focus()
        End If
    End Sub

    Private Sub txtKenshuName_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtSindanName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSindanName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSindanYuubin1.Focus()
        End If
    End Sub

    Private Sub cmbGenChouName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGenChouName.SelectedIndexChanged

        Dim buf() As String

        ' A cleared selection or typed-over text empties the number box.
        If cmbGenChouName.SelectedIndex = -1 Or cmbGenChouName.Text = "" Then
            txtGenchouNo.Text = ""
            Exit Sub
        End If

        ' Relies on the index alignment set up at load: the entry "X,123456" puts "123456" in
        ' txtGenchouNo. The entry needs a comma, otherwise buf(1) is out of range.
        buf = Split(GenchoList(cmbGenChouName.SelectedIndex), ",")
        txtGenchouNo.Text = buf(1)


    End Sub

    Private Sub cmbKenshuName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKenshuName.SelectedIndexChanged
        Dim buf() As String

        If cmbKenshuName.SelectedIndex = -1 Or cmbKenshuName.Text = "" Then
            txtKenshuNo.Text = ""
            Exit Sub
        End If

        ' Same lookup against KenshuList for the inspector number.
        buf = Split(KenshuList(cmbKenshuName.SelectedIndex), ",")
        txtKenshuNo.Text = buf(1)

    End Sub
End Class
