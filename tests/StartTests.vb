''' <summary>
''' The start: the install check passes with the shipped files, and the registration dialog
''' refuses an empty and an unknown number, since the register of diagnosers can't be had.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartAsksForRegistrationAndRefusesUnknownAndEmptyNumbers()
        System.IO.File.Delete(Application.StartupPath & "\regWhite.dat")
        sindanINFO.sindanNo = ""
        Dim frm As New StartParent
        ' The form disposes itself in Load, and the start ends without an exception.
        Ui.Run(Sub() frm.Show(),
               Answer(DialogResult.OK),
               OnDialog(Of FrmEntry)(Sub(f)
                                         f.btnCheck.PerformClick()
                                         f.txtEntryNo.Text = "1234567"
                                         f.txtEntryName.Text = "山田"
                                         f.txtEntryName2.Text = "太郎"
                                         f.btnCheck.PerformClick()
                                         f.btnClose.PerformClick()
                                     End Sub),
               Answer(DialogResult.OK), Answer(DialogResult.OK), Answer(DialogResult.OK))
        Assert.StartsWith("診断者氏名・登録Noの登録処理が行われていません", Messages(0))
        Assert.StartsWith("入力された情報が正しくありません", Messages(1))
        Assert.StartsWith("入力された情報が正しくありません", Messages(2))
        Assert.StartsWith("診断者氏名・登録Noが正しく登録されませんでした", Messages(3))
        Assert.True(frm.IsDisposed)
    End Sub
End Class
