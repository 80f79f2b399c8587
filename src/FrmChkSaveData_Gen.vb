Public Class FrmChkSaveData_Gen

    ''' <summary>
    ''' 1: the file name boxes of the open and save dialogs start empty.
    ''' </summary>
    Public Sub setLoadType(ByVal type As Integer)
        If type = 1 Then
            OpenFileDialog.FileName = ""
            SaveFileDialog.FileName = ""
        End If
    End Sub

    ''' <summary>
    ''' As the toolbar's 新規 does: "new" marks data that has no file yet.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Call releaseGlobals()
        targetFileName = "new"
        Close()
    End Sub

    ''' <summary>
    ''' SaveDataAsNew sets targetFileName to the chosen file. If no file is made the dialog stays
    ''' open with targetFileName still empty.
    ''' </summary>
    Private Sub btnNewFile_Click(sender As Object, e As EventArgs) Handles btnNewFile.Click
        Call releaseGlobals()
        If SaveDataAsNew(SaveFileDialog) = False Then
            Exit Sub
        End If
        Close()
    End Sub

    'Excelファイルを選択し、そのデータを読み込む
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Call releaseGlobals()
        With OpenFileDialog
            .Title = "ファイル名を指定して下さい"
            .Filter = "旧EXCELファイル(*.xls)|*.xls|新EXCELファイル(*.xlsx)|*.xlsx"
            .DefaultExt = "xlsx"
            .FilterIndex = 2

            If .ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            targetFileName = .FileName
        End With

        ' A failed read leaves no file path behind, so the outline screen is not opened.
        If readExcelFile() = False Then
            targetFileName = ""
            Exit Sub
        End If
        Close()
    End Sub

    ''' <summary>
    ''' targetFileName stays empty, so the caller does not open the outline screen.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
