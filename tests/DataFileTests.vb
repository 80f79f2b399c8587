Imports System.IO

''' <summary>
''' The data file: a new file made at the path chosen in the save dialog, the data saved to it and
''' read back, and a workbook that is not a diagnosis file refused.
''' </summary>
Public Class DataFileTests
    ''' <summary>
    ''' Clears the globals, marks the data as not yet having a file ("new"), fills tINFO with a
    ''' fixed outline and returns a .xlsx path beside the executable named after the building; the
    ''' file itself is not created here. flCnt 1 gives the text 2階建て, any other value 平屋建て.
    ''' </summary>
    Private Shared Function NewBuilding(ByVal name As String, ByVal flCnt As Integer) As String
        releaseGlobals()
        targetFileName = "new"
        tINFO.Name = name
        tINFO.Place = "京都市"
        tINFO.Tiku = "30"
        tINFO.FlCnt = flCnt
        tINFO.strFlCnt = If(flCnt = 1, "2階建て", "平屋建て")
        tINFO.Sindan = 1
        tINFO.Keisan = 1
        tINFO.TiikiZ = 1
        tINFO.Bairitu = 20
        Return Path.Combine(Application.StartupPath, name & ".xlsx")
    End Function

    <Fact>
    Public Sub NewFileIsMadeAtChosenPathAndSavedDataComesBack()
        Dim file = NewBuilding("往復邸", 1)
        ' Deleting the file first means a file found later can only have been written by this
        ' test's save.
        IO.File.Delete(file)
        ' The ChooseFile reply picks the path in the save dialog, and the next assertion checks
        ' that targetFileName has taken that path.
        Ui.Run(Sub() Assert.True(SaveDataAsNew(New SaveFileDialog)), ChooseFile(file))
        Assert.Equal(file, targetFileName)
        Ui.Run(Sub() Assert.True(saveExcelFile()))

        ' The globals are cleared before reading back, so each value asserted after readExcelFile
        ' can only have come from the file.
        releaseGlobals()
        targetFileName = file
        Ui.Run(Sub() Assert.True(readExcelFile()))
        Assert.Equal("往復邸", tINFO.Name)
        Assert.Equal("京都市", tINFO.Place)
        Assert.Equal(1, tINFO.FlCnt)
        Assert.Equal(20, tINFO.Bairitu)
    End Sub

    <Fact>
    Public Sub WorkbookThatIsNotADiagnosisFileIsRefused()
        Dim other = Path.Combine(Application.StartupPath, "other.xlsx")
        ' The workbook has a DataSheet sheet, but its first cell holds only OTHER, so it is not a
        ' diagnosis file.
        Dim book As New NPOI.XSSF.UserModel.XSSFWorkbook()
        book.CreateSheet("DataSheet").CreateRow(0).CreateCell(0).SetCellValue("OTHER")
        Using fs = IO.File.Create(other)
            book.Write(fs)
        End Using
        NewBuilding("残る邸", 0)
        targetFileName = other
        ' The OK answer closes the message shown on refusal, and the outline set by NewBuilding
        ' must survive because nothing from the file replaced it.
        Ui.Run(Sub() Assert.False(readExcelFile()), Answer(DialogResult.OK))
        Assert.Equal("残る邸", tINFO.Name)
    End Sub
    <Fact>
    Public Sub AFailedSaveFromTheMenuLeavesTheDataUnsaved()
        Dim file = NewBuilding("消えた邸", 0)
        IO.File.Delete(file)
        targetFileName = file
        ' The flag is cleared so that the last assertion shows the failed save did not set it.
        excelSaveFL = False
        Dim menu As New FrmMenuMain
        menu.Show()
        ' Yes answers the question before saving and OK closes the error message, which is why the
        ' error text is the second message.
        Ui.Run(Sub() menu.btnSaveExcel.PerformClick(), Answer(DialogResult.Yes), Answer(DialogResult.OK))
        menu.Close()
        Assert.StartsWith(file & " 出力時にエラーが発生しました", Messages(1))
        Assert.False(excelSaveFL)
    End Sub

    <Fact>
    Public Sub ClosingMainWindowWithUnsavedFileAsksAndSavesOnYes()
        Dim file = NewBuilding("閉じる邸", 0)
        IO.File.Delete(file)
        Ui.Run(Sub() SaveDataAsNew(New SaveFileDialog), ChooseFile(file))
        tINFO.Place = "変更後"
        excelSaveFL = False
        Dim main As New StartParent
        ' OnClosing is protected on Form, so it is reached through reflection. Invoke dispatches
        ' to StartParent's override, which runs the close handling without the window ever being
        ' shown.
        Dim closing = GetType(Form).GetMethod("OnClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Ui.Run(Sub() closing.Invoke(main, {New ComponentModel.CancelEventArgs}), Answer(DialogResult.Yes))
        Assert.Equal("データをExcelに保存しますか？", Messages(0))

        ' The place was changed after the first save and then saved on Yes, so reading the file
        ' back must give the changed place.
        releaseGlobals()
        targetFileName = file
        Ui.Run(Sub() Assert.True(readExcelFile()))
        Assert.Equal("変更後", tINFO.Place)
    End Sub
End Class
