''' <summary>
''' Menu (FrmMenuMain): every input button refuses before a building is set, the column screen
''' refuses for conventional construction, and once a building is set each button opens its screen.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub ButtonsRefuseWithoutBuildingAndOpenTheirScreensOnceSet()
        releaseGlobals()
        Dim menu As New FrmMenuMain
        menu.Show()
        Dim buttons = {menu.btnGMenseki, menu.btnGJiban, menu.btnGRekka, menu.btnGKabe, menu.btnGHashira, menu.btnResult}
        Ui.Run(Sub()
                   For Each b In buttons
                       b.PerformClick()
                   Next
               End Sub, buttons.Select(Function(b) Answer(DialogResult.OK)).ToArray())
        Assert.All(Messages, Sub(m) Assert.Equal("建物情報が設定されていません。先に建物情報を設定して下さい。", m))

        tINFO.Name = "テスト邸"
        tINFO.Sindan = 1
        Ui.Run(Sub() menu.btnGHashira.PerformClick(), Answer(DialogResult.OK))
        Assert.Equal("柱耐力の設定は伝統工法での診断の場合のみです。", Messages(0))

        Ui.Run(Sub()
                   menu.btnGMenseki.PerformClick()
                   menu.btnGJiban.PerformClick()
                   menu.btnGRekka.PerformClick()
                   menu.btnGKabe.PerformClick()
               End Sub,
               OnDialog(Of FrmNeedS)(Sub(f) f.Close()),
               OnDialog(Of FrmJibanTikei)(Sub(f) f.Close()),
               OnDialog(Of FrmRekka)(Sub(f) f.Close()),
               OnDialog(Of FrmWallT)(Sub(f) f.Close()))
        tINFO.Sindan = 2
        Ui.Run(Sub() menu.btnGHashira.PerformClick(), OnDialog(Of FrmCT)(Sub(f) f.Close()))
        menu.Close()
    End Sub
End Class
