''' <summary>
''' The findings (所見) of the report are written only through the findings dialog.
''' </summary>
Public Class ShokenTests
    <Fact>
    Public Sub FindingsGoToTheReportAndCancelChangesNothing()
        sindanINFO.sindanSonota = "既存の所見"
        ' excelSaveFL starts True so the asserts can show that Cancel leaves it set and that OK
        ' clears it.
        excelSaveFL = True
        Dim rep As New FrmReport
        rep.txtSonota.Text = sindanINFO.sindanSonota
        ' The handler is non-public, so reflection finds it; click then calls it with the link as
        ' sender and Nothing as the event args.
        Dim link = GetType(FrmReport).GetMethod("linkShoken_LinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim click = Sub() link.Invoke(rep, {rep.linkShoken, Nothing})

        ' The dialog's text is changed before Cancel, so the asserts show that the edit reaches
        ' neither the report box nor sindanSonota.
        Ui.Run(click, OnDialog(Of FrmShoken)(Sub(f)
                                                 f.txtShoken.Text = "書き換え"
                                                 f.btnCancel.PerformClick()
                                             End Sub))
        Assert.Equal("既存の所見", rep.txtSonota.Text)
        Assert.Equal("既存の所見", sindanINFO.sindanSonota)
        Assert.True(excelSaveFL)

        ' The dialog reopens with the existing findings, and Add puts the first stock phrase on a
        ' new line after them.
        Ui.Run(click, OnDialog(Of FrmShoken)(Sub(f)
                                                 Assert.Equal("既存の所見", f.txtShoken.Text)
                                                 f.cmbShoken.SelectedIndex = 0
                                                 f.btnAdd.PerformClick()
                                                 f.btnOK.PerformClick()
                                             End Sub))
        Dim expected = "既存の所見" & vbCrLf & "上部構造評点が1.0未満のため、耐震補強を行うことをお勧めします。"
        Assert.Equal(expected, rep.txtSonota.Text)
        Assert.Equal(expected, sindanINFO.sindanSonota)
        Assert.False(excelSaveFL)
        rep.Dispose()
    End Sub
End Class
