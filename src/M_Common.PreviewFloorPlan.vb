' Opens the drawing template workbook in a hidden Excel instance, fills its "DrawData" sheet
' through outDrawData, and then either prints that sheet directly or shows Excel's print preview.
' The Excel objects are released by FinishProcesses in Finally on every path.
Option Explicit On


Partial Module M_Common

    ''' <summary>
    ''' 図面印刷処理
    ''' </summary>
    ''' <returns>True or False</returns>
    Public Function preViewDrawData(Optional preView As Boolean = False) As Boolean
        Cursor.Current = Cursors.WaitCursor

        Dim oXls As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim oBooks As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing

        Dim proc As Integer = 1

        Try
            oXls = New Microsoft.Office.Interop.Excel.Application()   'アプリケーションクラスを生成
            oBooks = oXls.Workbooks.Open(drawTemplate)
            oSheet = oBooks.Sheets(getSheetIndex("DrawData", oBooks.Sheets))     'ワークシート取得

            oXls.Visible = False    ' Excelへの書込み中はExcelを表示しない
            oXls.DisplayAlerts = False

            outDrawData(oSheet)

            proc += 1

            If preView Then
                ' 初期化
                oXls.Visible = True
                oBooks.Activate()

                ' Version 16 and later opens the backstage print view, then spins until the user's
                ' closing of the window leaves Excel not Visible. Older versions use the modal
                ' PrintPreview instead.
                If CInt(oXls.Version) >= 16 Then
                    oXls.Worksheets.Select(Type.Missing)
                    oXls.CommandBars.ExecuteMso("PrintPreviewAndPrint")

                    Cursor.Current = Cursors.Default

                    Do While oXls.Visible  ' Excelウィンドウが表示されている間はクリックを待つ
                    Loop

                Else
                    oBooks.Sheets.PrintPreview(True)
                    oXls.Visible = False
                End If

            Else
                CType(oSheet, Microsoft.Office.Interop.Excel._Worksheet).PrintOut()
            End If

            oXls.DisplayAlerts = True
            preViewDrawData = True

        Catch ex As Exception
            ' The message asks the user to close the file if it is open.
            C_Trace.LogOut("ER", targetFileName + " 出力時にエラーが発生しました。詳細：" + ex.Message + vbCrLf + "ファイルを開いている場合は閉じてからやり直してください。", True)
            Return False
        Finally
            ' If releasing the Excel objects fails, a successful result becomes False.
            If Not FinishProcesses(oXls, oBooks, oSheet) Then
                preViewDrawData = False
            End If

            Cursor.Current = Cursors.Default

        End Try

        Return preViewDrawData

    End Function

End Module
