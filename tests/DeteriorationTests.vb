''' <summary>
''' Deterioration: ticked present and deteriorated items give 1 - deteriorated/present, never below
''' 0.70; the items that count only from 10 years are hidden and count nothing before.
''' </summary>
Public Class DeteriorationTests
    <Fact>
    Public Sub TickedItemsGiveTheFactor()
        ' One storey above the ground floor and 20 years, so the items that count only from 10
        ' years are shown.
        Dim menu = OpenMenu(1, "20")
        Dim s, r, res As String
        Ui.Run(Sub() menu.btnGRekka.PerformClick(),
               OnDialog(Of FrmRekka)(Sub(f)
                                         f.chkS01.Checked = True
                                         f.chkS04.Checked = True
                                         f.chkS06.Checked = True
                                         f.chkS13.Checked = True
                                         f.chkR06.Checked = True
                                         s = f.lblResS.Text
                                         r = f.lblResR.Text
                                         res = f.lblResult.Text
                                         f.btnSave.PerformClick()
                                     End Sub))
        menu.Close()
        Assert.Empty(Messages)
        ' 2 + 4 + 1 + 2 present, 1 deteriorated.
        Assert.Equal({"9", "1", "0.88"}, {s, r, res})
        ' 1 - 1/9 = 0.888…, which is shown and stored as 0.88, so the factor is cut to two places
        ' rather than rounded.
        Assert.Equal(0.88D, ResRekka)
        ' Saving with ticked items sets index 5 of both flag arrays.
        Assert.True(SdatFlag(5) AndAlso RdatFlag(5))
    End Sub

    <Fact>
    Public Sub FactorStopsAtPoint70AndAnAbsentItemIsNotDeteriorated()
        Dim menu = OpenMenu(1, "20")
        Dim low, back As String
        Ui.Run(Sub() menu.btnGRekka.PerformClick(),
               OnDialog(Of FrmRekka)(Sub(f)
                                         f.chkS01.Checked = True
                                         f.chkS04.Checked = True
                                         f.chkR04.Checked = True
                                         low = f.lblResult.Text
                                         ' Unticking the present item also drops its deteriorated
                                         ' tick. That leaves only chkS01, with 2 present and 0
                                         ' deteriorated, so the factor is 1 - 0/2 = 1.00.
                                         f.chkS04.Checked = False
                                         back = f.lblResult.Text
                                         f.btnSave.PerformClick()
                                     End Sub))
        menu.Close()
        ' 1 - 4/6 = 0.33 is raised to 0.70; unticking the wall item clears its deterioration.
        Assert.Equal({"0.70", "1.00"}, {low, back})
        ' R04's flag must be cleared even though it was ticked directly before chkS04 was
        ' unticked.
        Assert.False(RdatFlag(3))
        Assert.Equal(1D, ResRekka)
    End Sub

    <Fact>
    Public Sub UnderTenYearsTheBalconyAndCorridorItemsAreHiddenAndCountNothing()
        ' Tiku "5" is under ten years, so the form shows 築10年未満 and hides the 10-year items.
        Dim menu = OpenMenu(1, "5")
        ' Index 5 is set before the form opens, so the hiding and the count are checked with that
        ' flag already on.
        SdatFlag(5) = True
        Dim hidden As Boolean
        Dim tiku, s As String
        Ui.Run(Sub() menu.btnGRekka.PerformClick(),
               OnDialog(Of FrmRekka)(Sub(f)
                                         ' The test passes only if all four items are hidden; one
                                         ' visible item makes hidden False.
                                         hidden = Not (f.chkS06.Visible Or f.chkS07.Visible Or f.chkS08.Visible Or f.chkS12.Visible)
                                         tiku = f.lblTiku.Text
                                         f.chkS01.Checked = True
                                         s = f.lblResS.Text
                                         f.btnSave.PerformClick()
                                     End Sub))
        menu.Close()
        Assert.True(hidden)
        Assert.Equal("築10年未満", tiku)
        ' chkS01 alone gives 2 present, the same 2 it contributes in the first test, so the hidden
        ' items add nothing.
        Assert.Equal("2", s)
    End Sub
End Class
