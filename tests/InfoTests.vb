''' <summary>
''' The building outline (建物概要): menu "1. 建物概要" with no data asks how to start the data
''' (FrmChkSaveData_Gen), then FrmInfo writes tINFO, which every other screen needs.
''' </summary>
Public Class InfoTests
    Private Function StartMenu() As FrmMenuMain
        sindanINFO.sindanNo = "123456"
        sindanINFO.sindanName = "山田太郎"
        getIniDat()
        ' An empty targetFileName means no data is chosen, which is what makes btnInfo show
        ' FrmChkSaveData_Gen first; releaseGlobals then drops data left by earlier tests.
        targetFileName = ""
        releaseGlobals()
        Dim menu As New FrmMenuMain
        menu.Show()
        Return menu
    End Function

    <Fact>
    Public Sub OutlineOnFreshStartMakesNewDataThatTheOtherScreensAccept()
        Dim menu = StartMenu()
        ' Replies follow the order in which the dialogs appear: the start choice, the outline
        ' form, then OK for the one refusal message. btnNew leaves targetFileName as "new".
        Ui.Run(Sub() menu.btnInfo.PerformClick(),
               OnDialog(Of FrmChkSaveData_Gen)(Sub(f) f.btnNew.PerformClick()),
               OnDialog(Of FrmInfo)(Sub(f)
                                        f.txtTiku.Text = "30"
                                        f.txtTiikiZ.Text = "1.0"
                                        ' Index 1 gives FlCnt 1, shown as 2階建て; cmbSindan index 1
                                        ' likewise gives Sindan 2, which reopens as 伝統構法.
                                        f.cmbFlCnt.SelectedIndex = 1
                                        f.chkFlJudge.Checked = True
                                        f.cmbSindan.SelectedIndex = 1
                                        ' The first save has no name and is refused with
                                        ' 物件名を入力して下さい, which leaves the form open for the name and
                                        ' a second save.
                                        f.btnSave.PerformClick()
                                        f.txtName.Text = "山田邸"
                                        f.btnSave.PerformClick()
                                    End Sub),
               Answer(DialogResult.OK))
        Assert.Equal({"物件名を入力して下さい"}, Messages)
        Assert.Equal("new", targetFileName)
        Assert.Equal({"山田邸", "2階建て", "Ⅰ", "Ⅰ"}, {tINFO.Name, tINFO.strFlCnt, tINFO.strKiso, tINFO.strYuka})
        ' Keisan 1, NeedTHouhou 1 and Bairitu 25 come from the form's defaults, since the test
        ' never touched those controls.
        Assert.Equal({1, 2, 1, 1, 25}, {tINFO.FlCnt, tINFO.Sindan, tINFO.Keisan, tINFO.NeedTHouhou, tINFO.Bairitu})

        ' Reopened, the outline shows what was entered.
        Ui.Run(Sub() menu.btnInfo.PerformClick(),
               OnDialog(Of FrmInfo)(Sub(f)
                                        ' No start-choice dialog appears this time, because
                                        ' targetFileName is already set.
                                        Assert.Equal({"山田邸", "2階建て", "伝統構法"}, {f.txtName.Text, f.cmbFlCnt.Text, f.cmbSindan.Text})
                                        f.btnClose.PerformClick()
                                    End Sub))

        Ui.Run(Sub() menu.btnGJiban.PerformClick(), OnDialog(Of FrmJibanTikei)(Sub(f) f.Close()))
        Ui.Run(Sub() menu.btnGRekka.PerformClick(), OnDialog(Of FrmRekka)(Sub(f) f.Close()))
        Ui.Run(Sub() menu.btnGKabe.PerformClick(), OnDialog(Of FrmWallT)(Sub(f) f.Close()))
        ' FrmCT opens only because Sindan is 2; with Sindan 1 the column button refuses.
        Ui.Run(Sub() menu.btnGHashira.PerformClick(), OnDialog(Of FrmCT)(Sub(f) f.Close()))
        menu.Close()
    End Sub

    ''' <summary>
    ''' Cancel, and a save file name that SaveDataAsNew refuses, leave targetFileName empty, so
    ''' FrmInfo is not opened.
    ''' </summary>
    <Fact>
    Public Sub OutlineWithoutChosenDataOpensNothing()
        Dim menu = StartMenu()
        Ui.Run(Sub() menu.btnInfo.PerformClick(),
               OnDialog(Of FrmChkSaveData_Gen)(Sub(f)
                                                   ' btnNewFile asks for a file, answered by ChooseFile
                                                   ' with a .txt path; that path is refused with the
                                                   ' Excel-only message, and btnClose then quits with
                                                   ' no data chosen.
                                                   f.btnNewFile.PerformClick()
                                                   f.btnClose.PerformClick()
                                               End Sub),
               ChooseFile(IO.Path.Combine(Application.StartupPath, "refused.txt")),
               Answer(DialogResult.OK))
        Assert.Equal({"指定できるのはEXCELファイル（*.xlsまたは.xlsx）です。正しいファイルを指定して下さい"}, Messages)
        Assert.Equal("", targetFileName)
        menu.Close()
    End Sub
End Class
