''' <summary>
''' Edits a report's findings text, reading and writing the FrmReport in tmpFrm, which must be set
''' before Load: Load lists the template phrases and copies the report's current text, Add appends
''' the chosen phrase, OK writes the result to the report form and sindanINFO, and Cancel discards
''' it.
''' </summary>
Public Class FrmShoken
    Public tmpFrm As FrmReport

    Private Sub FrmShoken_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '所見の定型文一覧を取得してコンボボックスにセット
        cmbShoken.Items.AddRange(getIniName("SHOKEN", DRADETIX_ShokenFile).ToArray())

        '現在の所見を表示
        txtShoken.Text = tmpFrm.txtSonota.Text

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        ' 選択した定型文を所見の末尾に改行して追加
        If cmbShoken.Text = "" Then Exit Sub

        ' A line break goes in only when text already exists, so the first phrase added to an
        ' empty box gets no leading blank line.
        If txtShoken.Text <> "" Then txtShoken.Text = txtShoken.Text & vbCrLf
        txtShoken.Text = txtShoken.Text & cmbShoken.Text

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        tmpFrm.txtSonota.Text = txtShoken.Text
        sindanINFO.sindanSonota = txtShoken.Text
        excelSaveFL = False

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
