''' <summary>
''' Ground and foundation: one marked choice per group and the three texts reach jibanINFO on save;
''' cancel discards.
''' </summary>
Public Class GroundTests
    <Fact>
    Public Sub ChoicesAndTextsAreSavedOnePerGroup()
        ' Each test builds and closes its own menu, so no form carries over between tests;
        ' jibanINFO is only read after the menu has closed.
        Dim menu = OpenMenu(1, "20")
        Ui.Run(Sub() menu.btnGJiban.PerformClick(),
               OnDialog(Of FrmJibanTikei)(Sub(f)
                                              ' These are two clicks in the ji group. Only the
                                              ' later one, lblji03, is expected in jibanName, so a
                                              ' new click replaces the earlier mark rather than
                                              ' adding a second one.
                                              Raise(f.lblji01, "OnClick")
                                              Raise(f.lblji03, "OnClick")
                                              Raise(f.lblti02, "OnClick")
                                              Raise(f.lblki08, "OnClick")
                                              f.txtjiban.Text = "造成地"
                                              f.txttikei.Text = "平坦"
                                              f.txtkiso.Text = "べた基礎"
                                              ' The three texts are set before the save, so what
                                              ' reaches jibanTxt, tikeiTxt and kisoTxt is exactly
                                              ' what was typed.
                                              f.btnSave.PerformClick()
                                          End Sub))
        menu.Close()
        Assert.Empty(Messages)
        Assert.Equal("lblji03", jibanINFO.jibanName)
        Assert.Equal("造成地", jibanINFO.jibanTxt)
        Assert.Equal("lblti02", jibanINFO.tikeiName)
        Assert.Equal("平坦", jibanINFO.tikeiTxt)
        Assert.Equal("lblki08", jibanINFO.kisoName)
        Assert.Equal("べた基礎", jibanINFO.kisoTxt)
    End Sub

    <Fact>
    Public Sub ReopenShowsTheSavedChoiceAndCancelDiscardsChanges()
        Dim menu = OpenMenu(1, "20")
        ' These are set before the dialog opens, so the form has to load its mark and its text
        ' from jibanINFO.
        jibanINFO.jibanName = "lblji02"
        jibanINFO.jibanTxt = "普通"
        Dim marked, text As String
        Ui.Run(Sub() menu.btnGJiban.PerformClick(),
               OnDialog(Of FrmJibanTikei)(Sub(f)
                                              marked = f.lblji02.Text
                                              text = f.txtjiban.Text
                                              Raise(f.lblji05, "OnClick")
                                              f.txtjiban.Text = "軟弱"
                                              ' This closes instead of saving, so the lblji05
                                              ' click and 軟弱 must not reach jibanINFO, which still
                                              ' holds lblji02 and 普通.
                                              f.btnClose.PerformClick()
                                          End Sub))
        menu.Close()
        Assert.Empty(Messages)
        Assert.Equal("●", marked)
        Assert.Equal("普通", text)
        Assert.Equal("lblji02", jibanINFO.jibanName)
        Assert.Equal("普通", jibanINFO.jibanTxt)
    End Sub
End Class
