' Holds the shared state for a wooden-house seismic diagnosis program and the Excel routines that
' save it to, and load it from, a workbook. Its globals include file paths, diagnosis records,
' DataSet/DataTable pairs and fixed lookup tables, and other code fills and reads them.
' saveExcelFile and readExcelFile each open targetFileName in a hidden Excel instance and pass its
' "DataSheet" through set…/get… routines in a fixed order. Each then calls FinishProcesses, which
' closes the book, quits Excel and releases the COM objects. There are also helpers for message
' boxes, log rotation, Japanese era years and splitting delimited text.
Partial Module M_Common

    'ｸﾞﾛｰﾊﾞﾙ変数定義
    Public excelSaveFL As Boolean
    ''' <summary>
    ''' Path of the workbook that saveExcelFile and readExcelFile open; it must point to an existing
    ''' file before either is called.
    ''' </summary>
    Public targetFileName As String = ""                                         'Excel出力ファイル
    ''' <summary>
    ''' Built from the executable's folder, so the template must sit beside the program.
    ''' </summary>
    Public srcFileName As String = Application.StartupPath & "\ORIGINAL_GEN.xltx"  'Excel原本ファイル
    Public tINFO As T_INFO                                                      '診断設定情報
    Public strVerInfo As String
    Public needTINFO As NEED_T
    Public HouInfo_1 As Houraku
    Public HouInfo_2 As Houraku
    Public flSINFO_1() As FLOOR_S
    Public flSINFO_2() As FLOOR_S
    Public flTRSINFO_1() As FLOOR_TR
    Public flTRSINFO_2() As FLOOR_TR
    Public Sds01 As DataSet
    Public Sdt01 As DataTable
    Public Sds02 As DataSet
    Public Sdt02 As DataTable
    Public STRds01 As DataSet
    Public STRdt01 As DataTable
    Public STRds02 As DataSet
    Public STRdt02 As DataTable
    Public SdatCnt As Integer
    Public RdatCnt As Integer
    Public ResRekka As Decimal
    Public Wds_X1 As DataSet
    Public Wdt_X1 As DataTable
    Public Wds_Y1 As DataSet
    Public Wdt_Y1 As DataTable
    Public Wds_X2 As DataSet
    Public Wdt_X2 As DataTable
    Public Wds_Y2 As DataSet
    Public Wdt_Y2 As DataTable
    Public Wds_N1 As DataSet
    Public Wdt_N1 As DataTable
    Public Wds_N2 As DataSet
    Public Wdt_N2 As DataTable
    Public SBds As DataSet
    Public SBdt As DataTable
    Public jibanINFO As JIBAN_INFO
    Public Cds_X1 As DataSet
    Public Cdt_X1 As DataTable
    Public Cds_Y1 As DataSet
    Public Cdt_Y1 As DataTable
    Public Cds_X2 As DataSet
    Public Cdt_X2 As DataTable
    Public Cds_Y2 As DataSet
    Public Cdt_Y2 As DataTable
    Public SCds_X1 As DataSet
    Public SCdt_X1 As DataTable
    Public SCds_Y1 As DataSet
    Public SCdt_Y1 As DataTable
    Public SCds_X2 As DataSet
    Public SCdt_X2 As DataTable
    Public SCds_Y2 As DataSet
    Public SCdt_Y2 As DataTable
    Public sindanINFO As SINDAN_INFO
    Public kakubuINFO As KAKUBU_INFO
    Public printTemplate As String = Application.StartupPath & "\OutImage_GEN.xltx"                      '一般診断印刷書式
    Public print_CP_Template As String = Application.StartupPath & "\OutImage_CP_GEN.xltx"               '一般診断印刷書式
    Public drawTemplate As String = Application.StartupPath & "\OutDraw.xltx"                            '図面出力シート
    ''' <summary>
    ''' Fixed paths at the drive root; LotateLogFile moves the current log to the backup path.
    ''' </summary>
    Public TraceLogPath As String = "C:\Dradetix.log"            'ログファイルのPath
    Public TraceLogBakPath As String = "C:\Dradetix_bak.log"       'ログファイルのBackupPath

    Public DRADETIX_IniFile As String = Application.StartupPath & "\DRADETIX.ini"
    Public DRADETIX_NameFile As String = Application.StartupPath & "\NameList.ini"
    Public DRADETIX_BuzaiFile As String = Application.StartupPath & "\BUZAI.ini"
    Public DRADETIX_ShokenFile As String = Application.StartupPath & "\SHOKEN.ini"
    Public DRADETIX_PrintPdfFile As String = Application.StartupPath & "\PDF"

    'ｸﾞﾛｰﾊﾞﾙ変数定義
    Public ReportType As Integer                        'View or Print Mode

    ''' <summary>
    ''' Index-based lookup tables: a selection index picks a label or a factor, so changing the
    ''' order or count of entries shifts every stored selection.
    ''' </summary>
    Public tInfo_Jiban() As Decimal = {1.0, 1.0, 1.5}                       '地盤種別
    Public tInfo_Keijou() As Decimal = {1.3, 1.15, 1}             '形状割増し係数
    Public tInfo_Yuka() As String = {"1.0以上", "0.5以上1.0未満", "0.5未満"}   '床面積等
    Public tInfo_StrKeijou() As String = {"短辺の長さが4.0m未満", "短辺の長さが4.0m以上～6.0m未満", "短辺の長さが6.0m以上"}   '建物の形状(プルダウン項目)
    Public tinfo_StrKonStr() As String = {"１階が鉄骨造または鉄筋コンクリート造で、２階以上が木造", "全ての階が木造"}           '構造(プルダウン項目)
    ''' <summary>
    ''' Two integer roof-load values, not Decimal like the other factor tables.
    ''' </summary>
    Public tInfo_Yane() As Integer = {11, 15}                               '屋根荷重
    Public tInfo_KonStr() As Decimal = {1.2, 1.0}                           'コンクリート強度
    Public tInfo_KisoStr() As String = {"健全な鉄筋コンクリート造の布基礎又はべた基礎", "ひび割れのある鉄筋コンクリート造の布基礎またはべた基礎、無筋コンクリート造の布基礎、柱脚に足固めを設け鉄筋コンクリート定盤に柱脚または足固め等を緊結した玉石基礎、軽微なひび割れのある無筋コンクリート造の基礎", "玉石、石積、ブロック基礎、ひび割れのある無筋コンクリート造の基礎など"}              '基礎種別
    Public tInfo_SetsugoStr() As String = {"平12建告1460号に適合する仕様", "羽子板ボルト、山形プレートVP、かど金物CP-T、CP-L、込み栓", "ほぞ差し、釘打ち、かすがい等（講面の両端が通し柱の場合）", "ほぞ差し、釘打ち、かすがい等"}         '接合部

    Public kabeInfo_wType() As String = {"無開口壁", "有開口壁"}                '壁種別
    Public kabeInfo_kType() As String = {"なし", "窓型開口", "掃出開口"}        '壁上の開口種別
    ''' <summary>
    ''' Three ratios, matching the three opening types listed above; 0.0 stands beside "なし".
    ''' </summary>
    Public kabeInfo_kVal() As Decimal = {0.0, 0.6, 0.3}                        '壁上の開口割合

    Public tinfo_NeedTHouhou() As String = {"略算法", "精算法"}
    Public cInfo_wType() As String = {"垂れ壁", "垂れ壁+腰壁"}
    Public tInfo_KisoCode() As String = {"Ⅰ", "Ⅱ", "Ⅲ"}
    Public tInfo_YukaCode() As String = {"Ⅰ", "Ⅱ", "Ⅲ", "Ⅳ"}

    ''' <summary>
    ''' Declared with upper bound 13, so each array has 14 elements, indexes 0 to 13.
    ''' </summary>
    Public SdatFlag(13) As Boolean
    Public RdatFlag(13) As Boolean
    Public RekkaSdat(13) As Integer

    ''' <summary>
    ''' Entry 0 is 0.0 in each wall table, so an index of 0 gives no strength.
    ''' </summary>
    Public WallT_Doka() As Decimal = {0.0, 1.7, 2.2, 3.5, 3.9}      '土塗壁(土壁)...3/6寸, 4/6寸, 5/6寸
    Public WallT_Jiku() As Decimal = {0.0, 1.6, 1.6, 1.9, 2.6, 2.9}   '筋かい耐力壁1 ...45*105, 45*210, 90*90, 90*180, 90*210
    Public WallT_JikuKana() As Decimal = {0.0, 0.0, 1.6, 2.4, 3.2, 4.8}      '筋かい両側かなもの耐力壁2...45*210, 45*210*2, 90*180, 90*210, 90*210*2
    ''' <summary>
    ''' WallT_Kabe and WallT_KabeDou both hold 19 entries, indexes 0 to 18.
    ''' </summary>
    Public WallT_Kabe() As Decimal = {0.0, 1.1, 5.2, 5.0, 4.1, 3.5, 3.4, 2.9, 2.8, 2.7, 2.0, 2.7, 1.6, 1.7, 1.2, 1.4, 2.5, 1.0, 1.96}     '構造用合板、石膏ボード他耐力壁
    Public WallT_KabeDou() As Decimal = {0.0, 1.1, 3.0, 3.0, 3.0, 2.8, 2.8, 2.5, 2.5, 2.4, 2.0, 2.4, 0.0, 1.7, 1.2, 1.4, 2.3, 1.0, 0.0}     '構造用合板、石膏ボード他の片面の耐力(上把握用)



    ''' <summary>
    ''' Ten marker strings: five levels of asterisks, then five levels of plus signs.
    ''' </summary>
    Public sindanOut() As String = {"*", "**", "***", "****", "*****", "+", "++", "+++", "++++", "+++++"}

    ''' <summary>
    ''' Upper bound 4 gives five elements, indexes 0 to 4.
    ''' </summary>
    Public gousin(4) As Decimal
    Public jusin(4) As Decimal

    ''' <summary>
    ''' 606 entries, indexes 0 to 605.
    ''' </summary>
    Public entryList(605) As ENTRY_LIST

    Public Sub MsgBoxErr(ByVal msg As String)
        MessageBox.Show(msg, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' "Q" shows Yes/No; "ALERT" shows Yes/No with No as the default button; "INFO" shows only OK
    ''' and leaves the result at its default; any other type shows nothing.
    ''' </summary>
    Public Function MsgBoxYN(ByVal msg As String, Optional ByVal type As String = "Q") As DialogResult

        Select Case type
            Case "Q"
                MsgBoxYN = MessageBox.Show(msg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case "ALERT"
                MsgBoxYN = MessageBox.Show(msg, "警告", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            Case "INFO"
                MessageBox.Show(msg, "完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select

    End Function

    'LOG File をローテーションする　
    '　（本日のBackFileがない場合は、現在のLogfileをBackFileにﾘﾈｰﾑする)
    Public Function LotateLogFile() As Boolean

        Try

            If System.IO.File.Exists(TraceLogPath) = True Then

                Dim fi As New System.IO.FileInfo(TraceLogPath)
                Dim bfi As New System.IO.FileInfo(TraceLogBakPath)

                ' The rotation runs at most once a day, when the backup was not created today; if
                ' the backup does not exist, its creation time is not today either, so the copy
                ' still runs.
                If Format(bfi.CreationTime, "yyyy/MM/dd") <> Format(Today, "yyyy/MM/dd") Then
                    If System.IO.File.Exists(TraceLogBakPath) = True Then bfi.Delete()
                    ' Copying and then deleting leaves no log at TraceLogPath, so later logging
                    ' starts a new file.
                    fi.CopyTo(TraceLogBakPath)
                    fi.Delete()
                End If

            End If

        Catch ex As Exception
            ' Any I/O failure is shown to the user and reported as False; the log file is left as
            ' it was.
            MsgBoxErr("ログファイルのバックアップでエラーが発生しました。エラー詳細：" & ex.Message)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns the i-th field of buf split on delimita, counting from 0; for example ("a,b,c", ",",
    ''' 1) gives "b". An i past the last field throws.
    ''' </summary>
    Public Function separateDat(ByVal buf As String, ByVal delimita As String, ByVal i As Integer) As String
        Return Split(buf, delimita)(i)
    End Function

    Public Function getWareki(ByVal target As String) As String
        ' Empty or non-numeric text (Val gives 0) is returned unchanged.
        If target = "" Or Val(target) = 0 Then
            getWareki = target
        ElseIf Val(target) <= 1912 Then
            getWareki = "明治" & (Val(target) - 1867) & "年"
        ElseIf Val(target) <= 1926 Then
            getWareki = "大正" & (Val(target) - 1911) & "年"
        ElseIf Val(target) <= 1989 Then
            getWareki = "昭和" & (Val(target) - 1925) & "年"
        Else
            ' Every year after 1989 maps to Heisei; "2000" gives "平成12年".
            getWareki = "平成" & (Val(target) - 1988) & "年"
        End If
    End Function

    'Excel処理終了処理
    Function FinishProcesses(ByVal xlapp As Microsoft.Office.Interop.Excel.Application, ByVal xlBook As Microsoft.Office.Interop.Excel.Workbook, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet) As Boolean
        Try
            ' Alerts are turned off so that closing the book without saving cannot raise a prompt.
            xlapp.DisplayAlerts = False            ' 処理中のダイアログを表示するかどうかを指定

            'ワークシートの参照を開放
            MRComObject_Worksheet(xlSheet)

            'ブックを閉じる
            xlBook.Close(False)

            'ブックの参照を開放
            MRComObject_Workbook(xlBook)

            xlapp.DisplayAlerts = True

            ' Excelを終了する
            xlapp.Quit()

            ' Any process named Excel with an empty main window title is killed. This includes the
            ' hidden instance opened by this module and any other windowless Excel process.
            Dim p As Process() = Process.GetProcessesByName("Excel")
            Dim i As Integer
            For i = 0 To p.Length - 1
                Dim pId As Integer = p(i).Id
                If p(i).MainWindowTitle = "" Then
                    p(i).Kill()
                    p(i).Close()
                End If
            Next
            xlapp.Quit()
            xlapp.DisplayAlerts = True
            'ｵﾌﾞｼﾞｪｸﾄを開放する
            Runtime.InteropServices.Marshal.ReleaseComObject(xlapp)

        Catch ex As Exception
            C_Trace.LogOut("ER", "Excelファイルプロセス終了時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, False)
            FinishProcesses = False
        End Try
        Return True
    End Function

    Function saveExcelFile() As Boolean
        Dim xlapp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xlbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlsheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing

        Dim fileNames() As String = Nothing

        Cursor.Current = Cursors.WaitCursor

        Try

            '初期処理
            xlapp = New Microsoft.Office.Interop.Excel.Application()
            ' The DataSheet lookup throws if the workbook lacks that sheet, and the Catch then
            ' logs the error.
            xlbook = xlapp.Workbooks.Open(targetFileName)
            xlsheet = xlbook.Sheets("DataSheet")
            xlapp.Visible = False

            '書き込み処理
            setInfoGen_Data(xlsheet)
            setJibanTikei_Data(xlsheet)
            setMenseki_Data(xlsheet)
            setRekka_Data(xlsheet)
            setKabe_Data(xlsheet)
            ' Column (pillar) data is written only when Sindan is 2.
            If tINFO.Sindan = 2 Then
                setHashira_Data(xlsheet)
            End If

            MRComObject_Worksheet(xlsheet)

            xlapp.DisplayAlerts = False    'Excelの警告メッセージ表示を抑止

            ' fileNames(0) is the text before the first dot in the full path, and the chosen
            ' extension is added back to it.
            fileNames = Split(targetFileName, ".")
            ' ".xlsx" is tested before ".xls" because ".xls" is also found inside ".xlsx". A name
            ' with neither extension is not saved at all.
            If InStr(LCase(targetFileName), ".xlsx") > 0 Then
                xlbook.SaveAs(fileNames(0) & ".xlsx", Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook)
            ElseIf InStr(LCase(targetFileName), ".xls") > 0 Then
                xlbook.SaveAs(fileNames(0) & ".xls", Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8)
            End If

            xlapp.DisplayAlerts = True    'Excelの警告メッセージ表示を許可
            saveExcelFile = True

        Catch ex As Exception
            C_Trace.LogOut("ER", targetFileName & " 出力時にエラーが発生しました。詳細：" & ex.Message & vbCrLf & "ファイルを開いている場合は閉じてからやり直してください。", True)
            Return False
        Finally
            ' Runs on success and on failure, so the Excel instance is shut down even after an
            ' error.
            If FinishProcesses(xlapp, xlbook, xlsheet) = False Then
                saveExcelFile = False
            End If
            Cursor.Current = Cursors.Default
        End Try

        ' Reached only when the Try block ends normally, because the Catch returns first.
        excelSaveFL = True
        Return saveExcelFile

    End Function

    ''' <summary>
    ''' Gives the 1-based position of the named sheet in shs, or 0 if no sheet has that name.
    ''' </summary>
    Private Function getSheetIndex(ByVal sheetName As String, ByVal shs As Microsoft.Office.Interop.Excel.Sheets) As Integer
        Dim i As Integer = 0
        For Each xlsheet As Microsoft.Office.Interop.Excel.Worksheet In shs
            If sheetName = xlsheet.Name Then
                Return i + 1
            End If
            i += 1
        Next
        Return 0
    End Function

    Function readExcelFile() As Boolean
        Dim xlapp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xlbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlsheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        ' Set up front, so a read that completes without error returns True.
        readExcelFile = True
        Cursor.Current = Cursors.WaitCursor

        Try

            '初期処理
            xlapp = New Microsoft.Office.Interop.Excel.Application()
            xlbook = xlapp.Workbooks.Open(targetFileName)
            xlsheet = xlbook.Sheets("DataSheet")
            xlapp.Visible = False

            ' Cell (1,1) must hold the "GEN_2012" marker. The get… calls run in a different order
            ' from the set… calls in saveExcelFile: area comes before ground and terrain.
            If getDatatoCell(xlsheet, 1, 1, "") = "GEN_2012" Then
                '一般印刷用データ
                getInfoGen_Data(xlsheet)
                getMenseki_Data(xlsheet)
                getJibanTikei_Data(xlsheet)
                getRekka_Data(xlsheet)
                getKabe_Data(xlsheet)
                If tINFO.Sindan = 2 Then
                    getHashira_Data(xlsheet)
                End If
            Else
                MsgBoxErr("指定されたExcelファイルは、2012年度版の木造住宅耐震診断・一般診断用のExcelファイルではありません。" & vbCrLf & _
                            "ファイルを確認し、再度指定して下さい。")
                Return False
            End If

        Catch ex As Exception
            ' A missing sheet means the failure came while opening the file or finding DataSheet,
            ' so the file is reported as the wrong kind of workbook.
            If xlsheet Is Nothing Then
                MsgBoxErr("指定されたExcelファイルは、木造住宅耐震診断・一般診断用のExcelファイルではありません。" & vbCrLf & _
                            "ファイルを確認し、再度指定して下さい。")
                Return False
            Else
                C_Trace.LogOut("ER", targetFileName & " 出力時にエラーが発生しました。詳細：" & ex.Message & vbCrLf & "ファイルを開いている場合は閉じてからやり直してください。", True)
                Return False
            End If
        Finally
            If FinishProcesses(xlapp, xlbook, xlsheet) = False Then
                readExcelFile = False
            End If
            Cursor.Current = Cursors.Default
        End Try

    End Function

End Module
