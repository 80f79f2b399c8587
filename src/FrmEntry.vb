' Lets the user register an entry number and name only once. On load, the form ends the program if
' the registration file already exists under the startup folder; otherwise it fills entryList.
' btnCheck validates the typed number and two name parts against entryList and reveals btnEntry.
' btnEntry checks them again, writes the file with each character stored as a numeric code, marks
' it hidden and read-only, copies the values into sindanINFO and closes the form.
Imports System.IO

Public Class FrmEntry

    ''' <summary>
    ''' regPath and regFile together form the one file path that both chkRegInfo and btnEntry_Click
    ''' use.
    ''' </summary>
    Dim regPath As String = Application.StartupPath
    Dim regFile As String = "regWhite.dat"
    Private Sub FrmEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '登録情報のチェック。登録情報ありの場合は再度登録できないのでエラーにする。
        If chkRegInfo() = False Then
            ' End stops the whole program, not just this form, so no second registration can
            ' begin.
            MsgBoxErr("既に登録No.は設定されています。再度設定することはできません。プログラムを終了します。")
            End
        Else

        End If

        '基本ＤＢから診断者一覧を設定する
        setEntryList()
    End Sub

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        '入力された情報のチェックを行う
        If checkEntryData() = True Then
            ' btnEntry appears only after a passing check; a failing check hides it again and
            ' clears all three boxes.
            btnEntry.Visible = True
        Else
            btnEntry.Visible = False
            MsgBoxErr("入力された情報が正しくありません。正しいNo・氏名を入力して下さい。また登録NO.が7桁で入力されているかご確認下さい。")
            txtEntryNo.Text = ""
            txtEntryName.Text = ""
            txtEntryName2.Text = ""
        End If
    End Sub

    Public Function checkEntryData() As Boolean
        Dim gIntD As Integer
        Dim blnChkEntry As Boolean = False

        ' Stops at the first entryList row whose entryNo equals the typed number; an empty number
        ' never matches.
        For gIntD = 0 To entryList.Length - 1
            If txtEntryNo.Text = entryList(gIntD).entryNo And txtEntryNo.Text <> "" Then
                If txtEntryName.Text = entryList(gIntD).entryName And txtEntryName.Text <> "" And txtEntryName2.Text = entryList(gIntD).entryName2 And txtEntryName2.Text <> "" Then
                    blnChkEntry = True
                    Exit For
                ElseIf InStr(txtEntryNo.Text, "G") > 0 And txtEntryName.Text = entryList(gIntD).entryName And txtEntryName.Text <> "" Then
                    blnChkEntry = True
                    Exit For
                End If
            End If
        Next
        checkEntryData = blnChkEntry
    End Function

    Private Sub btnEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntry.Click
        Dim st As StreamWriter = Nothing
        Dim gcount As Integer
        Dim gcnv As String = Nothing
        Dim ptname As String

        If MessageBox.Show("入力された登録No・診断者氏名で設定します。以後変更できません。処理を続行してよろしいですか？", "登録処理", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        '入力チェックを行う
        If checkEntryData() = False Then
            btnEntry.Visible = False
            MsgBoxErr("入力された情報が正しくありません。正しいNo・氏名を入力して下さい。また登録NO.が6桁で入力されているかご確認下さい。")
            txtEntryNo.Text = ""
            txtEntryName.Text = ""
            txtEntryName2.Text = ""
            Exit Sub
        Else

        End If


        '登録情報を書き込む
        Try
            If Directory.Exists(regPath) = False Then
                Directory.CreateDirectory(regPath)
            End If
            st = New StreamWriter(regPath & "\" & regFile, False, System.Text.Encoding.UTF8)
            ' Encodes exactly the first seven characters as Asc codes, each followed by a comma:
            ' "1234567" becomes "49,50,51,52,53,54,55,". With a shorter number, Mid returns an
            ' empty string, Asc throws, and the Catch reports the error.
            For gcount = 1 To 7
                gcnv = gcnv + CStr(Asc(Mid(txtEntryNo.Text, gcount, 1))) & ","
            Next gcount
            st.WriteLine("登録番号=" & gcnv)

            ' The name parts are joined with a full-width space; the same joined text is later
            ' stored in sindanINFO.
            ptname = txtEntryName.Text & "　" & txtEntryName2.Text

            gcnv = ""
            For gcount = 1 To Len(ptname)
                gcnv = gcnv + CStr(Asc(Mid(ptname, gcount, 1))) & ","
            Next gcount
            st.WriteLine("診断者名=" & gcnv)

        Catch ex As Exception
            MessageBox.Show("登録処理時にエラーが発生しました。エラー詳細：" & ex.Message, "登録処理", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            If st IsNot Nothing Then
                ' Closing in Finally flushes the writer and releases the file, so its attributes
                ' can be changed in the next block.
                st.Close()
            End If
        End Try

        Try

            Dim fi As New FileInfo(regPath & "\" & regFile)
            fi.Attributes = FileAttributes.Hidden Or FileAttributes.ReadOnly

            '今回登録しました名前にセットする。
            sindanINFO.sindanNo = txtEntryNo.Text
            sindanINFO.sindanName = ptname

            MessageBox.Show("登録処理が完了しました", "登録処理", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show("登録処理時にエラーが発生しました。エラー詳細：" & ex.Message, "登録処理", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Runs whether or not the attribute or sindanINFO step failed.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns True only when the file is absent, meaning registration is still allowed. An
    ''' exception while checking returns False, which blocks registration.
    ''' </summary>
    Private Function chkRegInfo() As Boolean
        Dim fileObj As String() = New String(2) {}
        Dim blnNG As Boolean = False

        '登録情報のチェック

        Try
            If File.Exists(regPath & "\" & regFile) = False Then
                blnNG = True
            Else

            End If
        Catch ex As Exception
            blnNG = False
        End Try

        chkRegInfo = blnNG
    End Function

    Public Sub MsgBoxErr(ByVal msg As String)
        MessageBox.Show(msg, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtEntryNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntryNo.TextChanged

    End Sub

    ''' <summary>
    ''' Together with the two handlers below, Enter moves focus from the number to the first name,
    ''' then the second name, then btnCheck.
    ''' </summary>
    Private Sub txtEntryNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEntryNo.KeyDown
        'キー入力値のチェック
        If e.KeyCode = Keys.Enter Then
            txtEntryName.Focus()
        End If
    End Sub

    Private Sub txtEntryName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEntryName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEntryName2.Focus()
        End If
    End Sub

    Private Sub txtEntryName2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEntryName2.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnCheck.Focus()
        End If
    End Sub
End Class
