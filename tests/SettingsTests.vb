Imports System.IO

''' <summary>
''' Settings (toolbar 設定 → BFrmInit): the NameList.ini choices fill their numbers, save rewrites
''' DRADETIX.ini and sindanINFO, and a number that is not 6 characters is refused.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub PickedNamesFillNumbersAndSaveRewritesIni()
        ' Both files are read first and written back in Finally, so later tests see them unchanged
        ' even if an assertion fails.
        Dim iniBefore = File.ReadAllText(DRADETIX_IniFile)
        Dim namesBefore = File.ReadAllText(DRADETIX_NameFile)
        ' There is one GENCHO entry and one KENSHU entry, each giving a name then a number, so
        ' index 0 picks each one and fills in its number.
        File.WriteAllText(DRADETIX_NameFile, "GENCHO=調査一郎,123456" & vbCrLf & "KENSHU=検収花子,654321" & vbCrLf)
        Try
            Dim frm As New BFrmInit
            Ui.Run(Sub() frm.ShowDialog(),
                   OnDialog(Of BFrmInit)(Sub(f)
                                             f.cmbGenChouName.SelectedIndex = 0
                                             f.cmbKenshuName.SelectedIndex = 0
                                             Assert.Equal("123456", f.txtGenchouNo.Text)
                                             Assert.Equal("654321", f.txtKenshuNo.Text)
                                             f.txtSindanAddress.Text = "東京都"
                                             f.txtSoudanNo1.Text = "12345"
                                             ' A 5-digit 相談士No. is refused here. Yes answers the
                                             ' save confirmation and OK answers the refusal, which
                                             ' is Messages(1); the 6-digit retry takes the last
                                             ' Yes.
                                             f.btnSave.PerformClick()
                                             f.txtSoudanNo1.Text = "111111"
                                             f.btnSave.PerformClick()
                                         End Sub),
                   Answer(DialogResult.Yes), Answer(DialogResult.OK), Answer(DialogResult.Yes))
            Assert.Equal("相談士No.は6桁で入力して下さい", Messages(1))
            ' The ini is checked line by line, so each key=value pair must be a whole line.
            Dim ini = File.ReadAllLines(DRADETIX_IniFile)
            Assert.Contains("SINDAN_ADDRESS=東京都", ini)
            Assert.Contains("SINDAN_GENCHONAME=調査一郎", ini)
            Assert.Contains("SINDAN_KENSHUNO=654321", ini)
            Assert.Contains("SOUDAN_NO=111111", ini)
            ' sindanINFO changes in memory as well, not only in DRADETIX.ini.
            Assert.Equal("123456", sindanINFO.genchouNo)
            Assert.Equal("東京都", sindanINFO.sindanAddress)
        Finally
            File.WriteAllText(DRADETIX_IniFile, iniBefore)
            File.WriteAllText(DRADETIX_NameFile, namesBefore)
        End Try
    End Sub
End Class
