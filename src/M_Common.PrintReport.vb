' Builds the diagnosis report as a PDF by opening an Excel template through COM, filling or
' deleting its worksheets, and exporting the whole workbook. It also clears the module's shared
' report data and writes building and diagnosis details into a sheet. printExcelFile reads the
' shared tINFO, sindanINFO and data tables (Wdt_*, Cdt_*), so these must be filled before it runs;
' releaseGlobals empties them afterwards. Each sheet goes through its fill routine, gets its
' header and footer, and is passed to MRComObject_Worksheet before the variable is reused. A
' running page counter threads through the sheets in template order, so headers and the contents
' sheet carry matching page numbers.
Imports Microsoft.Office.Interop.Excel

Partial Module M_Common

    '検定値、計算値の測定可能な場所（データ有無）
    '階数(0F~)と連鎖フラグをセット。検定値のrekkaSdat

    Public Function printExcelFile(repFrm As FrmReport, Optional preView As Boolean = False) As String
        ' Returns the full path of the exported PDF, or "ERR" when any step throws or when
        ' FinishProcesses reports failure; the Finally block runs in both cases, so cleanup of
        ' Excel is attempted even after an error.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim XLapp As Application = Nothing
        Dim XLbook As Workbook = Nothing
        Dim XLsheet As Worksheet = Nothing
        ' Holds the contents sheet for the whole run, because page numbers are written into it
        ' only after the later sheets have been counted.
        Dim XLsheetMokuzi As Worksheet

        ' Running page number; each section adds the pages it occupies, so the next section's
        ' header continues from there.
        Dim iPageCnt = 1

        ' &9 is Excel's header code for a 9-point font; the right header is the title, a line
        ' break, the current date and hour, then "Page-", and each sheet appends its own number.
        Dim gCommon As String = "&9" & tINFO.Name & vbLf & Format(Date.Now, "yyyy/MM/dd HH") & " Page-"
        ' Centre header shared by every filled sheet: the diagnoser's name and the serial number.
        Dim cCommon As String = "&9" & sindanINFO.sindanName & " シリアルNo." & sindanINFO.sindanNo

        Dim tOutputFile As String
        Dim xlTemplate As String

        Try
            xlTemplate = printTemplate
            XLapp = New Application
            XLbook = XLapp.Workbooks.Open(xlTemplate)
            ' Excel stays hidden with alerts off, so deleting sheets below raises no confirmation
            ' prompt; alerts are switched back on only after a successful export.
            XLapp.Visible = False
            XLapp.DisplayAlerts = False
            System.Threading.Thread.Sleep(1000)
            ' A Sindan value of 1 uses the "Mokuzi" contents sheet and any other value uses
            ' "MokuziC"; the unused one is deleted further down.
            If tINFO.Sindan = 1 Then
                XLsheetMokuzi = XLbook.Sheets(getSheetIndex("Mokuzi", XLbook.Sheets))
            Else
                XLsheetMokuzi = XLbook.Sheets(getSheetIndex("MokuziC", XLbook.Sheets))
            End If

            ' The Surface sheet gets no header and does not advance the counter, so the Gaiyou
            ' sheet becomes page 1.
            XLsheet = XLbook.Sheets(getSheetIndex("Surface", XLbook.Sheets))
            outSurface_Data(XLsheet, tINFO.Sindan)
            MRComObject_Worksheet(XLsheet)

            XLsheet = XLbook.Sheets(getSheetIndex("Gaiyou", XLbook.Sheets))
            outGaiyo_Data(XLsheet, repFrm)
            XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
            XLsheet.PageSetup.CenterHeader = cCommon
            'クロスチェック外れている場合、フッターに”$”をいれる。
            If Mid(sindanINFO.sindanNo, 1, 1) = "G" Then
                XLsheet.PageSetup.RightFooter = "$"
            Else
                ' Otherwise the fourth character of the serial number is turned into a number by
                ' Val and used as an index into sindanOut. NeedT and Rekka below use the fifth and
                ' sixth characters in the same way, and a non-digit character gives index 0.
                XLsheet.PageSetup.RightFooter = sindanOut(Val(Mid(sindanINFO.sindanNo, 4, 1)))
            End If
            iPageCnt += 1
            MRComObject_Worksheet(XLsheet)

            XLsheet = XLbook.Sheets(getSheetIndex("NeedT", XLbook.Sheets))
            outNeedT_Data(XLsheet, repFrm)
            XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
            XLsheet.PageSetup.CenterHeader = cCommon
            XLsheet.PageSetup.RightFooter = sindanOut(Val(Mid(sindanINFO.sindanNo, 5, 1)))
            iPageCnt += 1
            MRComObject_Worksheet(XLsheet)

            XLsheet = XLbook.Sheets(getSheetIndex("Rekka", XLbook.Sheets))
            outRekka_Data(XLsheet)
            XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
            XLsheet.PageSetup.CenterHeader = cCommon
            XLsheet.PageSetup.RightFooter = sindanOut(Val(Mid(sindanINFO.sindanNo, 6, 1)))
            iPageCnt += 1
            MRComObject_Worksheet(XLsheet)

            ' Wall sheets can run over several pages across, so the counter advances by vertical
            ' breaks plus one; for example, 2 breaks mean 3 pages and move the counter from 4 to
            ' 7.
            XLsheet = XLbook.Sheets(getSheetIndex("WallTX1", XLbook.Sheets))
            outWall_Data_Detail(XLsheet, Wdt_X1)
            ' FirstPageNumber is set only on WallTX1; the later wall sheets write the counter
            ' value into the header text directly.
            XLsheet.PageSetup.FirstPageNumber = iPageCnt
            XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
            XLsheet.PageSetup.CenterHeader = cCommon
            iPageCnt = iPageCnt + XLsheet.VPageBreaks.Count + 1
            MRComObject_Worksheet(XLsheet)

            XLsheet = XLbook.Sheets(getSheetIndex("WallTY1", XLbook.Sheets))
            outWall_Data_Detail(XLsheet, Wdt_Y1)
            XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
            XLsheet.PageSetup.CenterHeader = cCommon
            iPageCnt = iPageCnt + XLsheet.VPageBreaks.Count + 1
            MRComObject_Worksheet(XLsheet)

            ' The second-set sheets are filled only when FlCnt is positive and FlJudge is True;
            ' otherwise they are deleted, so they do not appear in the PDF.
            If tINFO.FlCnt > 0 And tINFO.FlJudge = True Then
                XLsheet = XLbook.Sheets(getSheetIndex("WallTX2", XLbook.Sheets))
                outWall_Data_Detail(XLsheet, Wdt_X2)
                XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
                XLsheet.PageSetup.CenterHeader = cCommon
                iPageCnt = iPageCnt + XLsheet.VPageBreaks.Count + 1
                MRComObject_Worksheet(XLsheet)

                XLsheet = XLbook.Sheets(getSheetIndex("WallTY2", XLbook.Sheets))
                outWall_Data_Detail(XLsheet, Wdt_Y2)
                XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
                XLsheet.PageSetup.CenterHeader = cCommon
                iPageCnt = iPageCnt + XLsheet.VPageBreaks.Count + 1
                MRComObject_Worksheet(XLsheet)
            Else
                XLsheet = XLbook.Sheets(getSheetIndex("WallTX2", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
                XLsheet = XLbook.Sheets(getSheetIndex("WallTY2", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
            End If

            ' Sindan 2 keeps the MokuziC contents sheet and the CT sheets, and deletes the plain
            ' Mokuzi sheet.
            If tINFO.Sindan = 2 Then
                XLsheet = XLbook.Sheets(getSheetIndex("Mokuzi", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
                XLsheet = XLbook.Sheets(getSheetIndex("CTX1", XLbook.Sheets))
                outC_Data_Detail(XLsheet, Cdt_X1)
                XLsheet.PageSetup.FirstPageNumber = iPageCnt
                ' CT sheets use &P, Excel's own page-number code, counted from the FirstPageNumber
                ' set on CTX1 rather than from the counter text.
                XLsheet.PageSetup.RightHeader = gCommon & "&P"
                XLsheet.PageSetup.CenterHeader = cCommon
                ' Pages are reckoned at 50 rows each, and the counter advances by the rounded-up
                ' page count. For example, 120 rows gives 2 from the integer division plus the
                ' final 1, which is three pages. Exactly 100 rows gives 2-1+1, which is two pages.
                ' 30 rows skips this block, and the final 1 adds one page.
                If (Cdt_X1.Rows.Count \ 50) > 0 Then
                    If (Cdt_X1.Rows.Count Mod 50) > 0 Then
                        iPageCnt = iPageCnt + (Cdt_X1.Rows.Count \ 50)
                    ElseIf (Cdt_X1.Rows.Count Mod 50) = 0 Then
                        iPageCnt = iPageCnt + (Cdt_X1.Rows.Count \ 50) - 1
                    End If
                End If
                iPageCnt = iPageCnt + 1
                ' Row 32, column 28 of the contents sheet receives the page at which CTY1 begins,
                ' because the counter has just moved past CTX1.
                setDatatoCell(XLsheetMokuzi, 32, 28, iPageCnt, False)
                MRComObject_Worksheet(XLsheet)

                XLsheet = XLbook.Sheets(getSheetIndex("CTY1", XLbook.Sheets))
                outC_Data_Detail(XLsheet, Cdt_Y1)
                XLsheet.PageSetup.RightHeader = gCommon & "&P"
                XLsheet.PageSetup.CenterHeader = cCommon
                If (Cdt_Y1.Rows.Count \ 50) > 0 Then
                    If (Cdt_Y1.Rows.Count Mod 50) > 0 Then
                        iPageCnt = iPageCnt + (Cdt_Y1.Rows.Count \ 50)
                    ElseIf (Cdt_Y1.Rows.Count Mod 50) = 0 Then
                        iPageCnt = iPageCnt + (Cdt_Y1.Rows.Count \ 50) - 1
                    End If
                End If
                iPageCnt = iPageCnt + 1
                MRComObject_Worksheet(XLsheet)

                If tINFO.FlCnt > 0 And tINFO.FlJudge = True Then
                    XLsheet = XLbook.Sheets(getSheetIndex("CTX2", XLbook.Sheets))
                    outC_Data_Detail(XLsheet, Cdt_X2)
                    XLsheet.PageSetup.RightHeader = gCommon & "&P"
                    XLsheet.PageSetup.CenterHeader = cCommon
                    If (Cdt_X2.Rows.Count \ 50) > 0 Then
                        If (Cdt_X2.Rows.Count Mod 50) > 0 Then
                            iPageCnt = iPageCnt + (Cdt_X2.Rows.Count \ 50)
                        ElseIf (Cdt_X2.Rows.Count Mod 50) = 0 Then
                            iPageCnt = iPageCnt + (Cdt_X2.Rows.Count \ 50) - 1
                        End If
                    End If
                    iPageCnt = iPageCnt + 1
                    MRComObject_Worksheet(XLsheet)

                    XLsheet = XLbook.Sheets(getSheetIndex("CTY2", XLbook.Sheets))
                    outC_Data_Detail(XLsheet, Cdt_Y2)
                    XLsheet.PageSetup.RightHeader = gCommon & "&P"
                    XLsheet.PageSetup.CenterHeader = cCommon
                    If (Cdt_Y2.Rows.Count \ 50) > 0 Then
                        If (Cdt_Y2.Rows.Count Mod 50) > 0 Then
                            iPageCnt = iPageCnt + (Cdt_Y2.Rows.Count \ 50)
                        ElseIf (Cdt_Y2.Rows.Count Mod 50) = 0 Then
                            iPageCnt = iPageCnt + (Cdt_Y2.Rows.Count \ 50) - 1
                        End If
                    End If
                    iPageCnt = iPageCnt + 1
                    MRComObject_Worksheet(XLsheet)
                Else
                    XLsheet = XLbook.Sheets(getSheetIndex("CTX2", XLbook.Sheets))
                    XLsheet.Delete()
                    MRComObject_Worksheet(XLsheet)
                    XLsheet = XLbook.Sheets(getSheetIndex("CTY2", XLbook.Sheets))
                    XLsheet.Delete()
                    MRComObject_Worksheet(XLsheet)
                End If
                ' Both contents entries receive the page just after the last CT sheet, which is
                ' the number the result sheet's header will carry.
                setDatatoCell(XLsheetMokuzi, 35, 28, iPageCnt, False)
                setDatatoCell(XLsheetMokuzi, 38, 28, iPageCnt, False)
            Else
                ' For any Sindan other than 2, MokuziC and all four CT sheets are deleted, and the
                ' two contents entries get the page where the result sheet starts.
                XLsheet = XLbook.Sheets(getSheetIndex("MokuziC", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
                XLsheet = XLbook.Sheets(getSheetIndex("CTX1", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
                XLsheet = XLbook.Sheets(getSheetIndex("CTY1", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
                XLsheet = XLbook.Sheets(getSheetIndex("CTX2", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
                XLsheet = XLbook.Sheets(getSheetIndex("CTY2", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
                setDatatoCell(XLsheetMokuzi, 32, 28, iPageCnt, False)
                setDatatoCell(XLsheetMokuzi, 35, 28, iPageCnt, False)
            End If

            ' The contents sheet is released only here, after its last page-number write.
            MRComObject_Worksheet(XLsheetMokuzi)

            '計算
            If tINFO.Keisan = 1 Then
                ' Keisan 1 keeps Result(4bunkatu) and deletes Result(Hensin); any other value does
                ' the reverse, and the sheet that is kept is the one filled next.
                XLsheet = XLbook.Sheets(getSheetIndex("Result(Hensin)", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
                XLsheet = XLbook.Sheets(getSheetIndex("Result(4bunkatu)", XLbook.Sheets))
            Else
                XLsheet = XLbook.Sheets(getSheetIndex("Result(4bunkatu)", XLbook.Sheets))
                XLsheet.Delete()
                MRComObject_Worksheet(XLsheet)
                XLsheet = XLbook.Sheets(getSheetIndex("Result(Hensin)", XLbook.Sheets))
            End If
            ' outResult_Data receives the workbook as well as the sheet.
            outResult_Data(XLsheet, XLbook, repFrm)
            XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
            XLsheet.PageSetup.CenterHeader = cCommon
            iPageCnt += 1
            MRComObject_Worksheet(XLsheet)

            XLsheet = XLbook.Sheets(getSheetIndex("DrawData", XLbook.Sheets))
            outDrawData(XLsheet)
            XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
            XLsheet.PageSetup.CenterHeader = cCommon
            iPageCnt += 1
            MRComObject_Worksheet(XLsheet)

            ' WallList is not passed to MRComObject_Worksheet here; XLsheet still refers to it
            ' when FinishProcesses runs in Finally.
            XLsheet = XLbook.Sheets(getSheetIndex("WallList", XLbook.Sheets))

            '20200413　壁リスト入力データが無ければ、出力処理の中に入らない
            If wallListOrg(0).code = "" Then
            Else
                outWallInfo_Data(XLsheet)
            End If
            ' The header is set and the counter advanced even when the wall list output is
            ' skipped, so the page still counts.
            XLsheet.PageSetup.RightHeader = gCommon & iPageCnt
            XLsheet.PageSetup.CenterHeader = cCommon
            iPageCnt += 1

            ' Dir with the Directory attribute returns an empty string when the output folder is
            ' absent, so the folder is created before the export.
            If Dir(DRADETIX_PrintPdfFile, FileAttribute.Directory) = "" Then
                MkDir(DRADETIX_PrintPdfFile)
            End If
            XLbook.Activate()
            XLapp.Worksheets.Select()
            ' The file name is the building name followed by a timestamp to the second, so exports
            ' made in different seconds do not overwrite each other.
            tOutputFile = DRADETIX_PrintPdfFile + "\" + tINFO.Name + Format(Now, "yyyyMMddHHmmss") + ".pdf"
            ' Arguments: standard quality (0), include document properties, keep print areas, no
            ' page range, and open the PDF after publishing.
            XLbook.ExportAsFixedFormat(XlFixedFormatType.xlTypePDF, tOutputFile, 0, True, False, , , True)
            XLapp.DisplayAlerts = True
        Catch ex As Exception
            ' The error is logged and "ERR" is returned, but the Finally block still runs before
            ' the method exits.
            C_Trace.LogOut("ER", targetFileName & " 出力時にエラーが発生しました。詳細：" & ex.Message & vbCrLf & "ファイルを開いている場合は閉じてからやり直してください。", True)
            Return "ERR"
        Finally
            ' When cleanup fails after a successful export, the path is replaced by "ERR", so
            ' callers see a path only when both the export and cleanup succeeded.
            If FinishProcesses(XLapp, XLbook, XLsheet) = False Then
                tOutputFile = "ERR"
            End If
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

        Return tOutputFile

    End Function

    ''' <summary>
    ''' Drops every shared report object, so the next report starts from empty data; returns False
    ''' only if clearing throws, after logging the error.
    ''' </summary>
    Public Function releaseGlobals() As Boolean
        Try
            tINFO = Nothing
            needTINFO = Nothing
            flSINFO_1 = Nothing
            flSINFO_2 = Nothing
            flTRSINFO_1 = Nothing
            flTRSINFO_2 = Nothing
            STRds01 = Nothing
            STRdt01 = Nothing
            STRds02 = Nothing
            STRdt02 = Nothing
            Sds01 = Nothing
            Sdt01 = Nothing
            Sds02 = Nothing
            Sdt02 = Nothing
            SdatFlag = Nothing
            RdatFlag = Nothing
            RekkaSdat = Nothing
            SdatCnt = Nothing
            RdatCnt = Nothing
            ResRekka = Nothing

            ' These three arrays are recreated with indexes 0 to 13 rather than left as Nothing,
            ' so code that indexes them after a reset finds default values instead of a null
            ' array.
            ReDim SdatFlag(13)
            ReDim RdatFlag(13)
            ReDim RekkaSdat(13)

            ' The wall and C tables read by printExcelFile are cleared here, so a later report
            ' must reload them before printing.
            Wds_X1 = Nothing
            Wdt_X1 = Nothing
            Wds_Y1 = Nothing
            Wdt_Y1 = Nothing
            Wds_X2 = Nothing
            Wdt_X2 = Nothing
            Wds_Y2 = Nothing
            Wdt_Y2 = Nothing
            Wds_N1 = Nothing
            Wdt_N1 = Nothing
            Wds_N2 = Nothing
            Wdt_N2 = Nothing
            Cds_X1 = Nothing
            Cds_X2 = Nothing
            Cds_Y1 = Nothing
            Cds_Y2 = Nothing
            Cdt_X1 = Nothing
            Cdt_X2 = Nothing
            Cdt_Y1 = Nothing
            Cdt_Y2 = Nothing
            jibanINFO = Nothing
        Catch ex As Exception
            C_Trace.LogOut("ER", "GLOBAL変数解放時にエラー発生。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True
    End Function

    Private Function setInfoGen_Data(ByVal xlSheet As Worksheet) As Boolean
        ' Rows 4 to 33 of column 2 take the first block of tINFO values in a fixed order, so the
        ' template rows must match these offsets.
        Dim topPos As Integer = 4
        Dim leftPos As Integer = 2

        Try
            setDatatoCell(xlSheet, topPos, leftPos, tINFO.Name, False)
            setDatatoCell(xlSheet, topPos + 1, leftPos, tINFO.Place, False)
            setDatatoCell(xlSheet, topPos + 2, leftPos, tINFO.tYear, False)
            setDatatoCell(xlSheet, topPos + 3, leftPos, tINFO.Wareki, False)
            setDatatoCell(xlSheet, topPos + 4, leftPos, tINFO.Tiku, False)
            setDatatoCell(xlSheet, topPos + 5, leftPos, tINFO.tMonth, False)
            ' The last argument is True only for rows 10 to 23 (FlCnt through Keisan); every other
            ' write passes False.
            setDatatoCell(xlSheet, topPos + 6, leftPos, tINFO.FlCnt, True)
            setDatatoCell(xlSheet, topPos + 7, leftPos, tINFO.Siyou, True)
            setDatatoCell(xlSheet, topPos + 8, leftPos, tINFO.TiikiZ, True)
            setDatatoCell(xlSheet, topPos + 9, leftPos, tINFO.Jiban, True)
            setDatatoCell(xlSheet, topPos + 10, leftPos, tINFO.Keijou1, True)
            setDatatoCell(xlSheet, topPos + 11, leftPos, tINFO.Keijou2, True)
            setDatatoCell(xlSheet, topPos + 12, leftPos, tINFO.Keijou3, True)
            setDatatoCell(xlSheet, topPos + 13, leftPos, tINFO.SnowH, True)
            setDatatoCell(xlSheet, topPos + 14, leftPos, tINFO.SnowVal, True)
            setDatatoCell(xlSheet, topPos + 15, leftPos, tINFO.KonStc, True)
            setDatatoCell(xlSheet, topPos + 16, leftPos, tINFO.Kiso, True)
            setDatatoCell(xlSheet, topPos + 17, leftPos, tINFO.Yuka, True)
            setDatatoCell(xlSheet, topPos + 18, leftPos, tINFO.Sindan, True)
            setDatatoCell(xlSheet, topPos + 19, leftPos, tINFO.Keisan, True)

            ' The display strings for floor count, use, foundation and floor type follow the coded
            ' values, in rows 24 to 27.
            setDatatoCell(xlSheet, topPos + 20, leftPos, tINFO.strFlCnt, False)
            setDatatoCell(xlSheet, topPos + 21, leftPos, tINFO.strSiyou, False)
            setDatatoCell(xlSheet, topPos + 22, leftPos, tINFO.strKiso, False)
            setDatatoCell(xlSheet, topPos + 23, leftPos, tINFO.strYuka, False)

            setDatatoCell(xlSheet, topPos + 24, leftPos, tINFO.Yane, False)
            setDatatoCell(xlSheet, topPos + 25, leftPos, tINFO.Zoukai, False)
            setDatatoCell(xlSheet, topPos + 26, leftPos, tINFO.ZoukaiYear, False)
            setDatatoCell(xlSheet, topPos + 27, leftPos, tINFO.FlJudge, False)
            setDatatoCell(xlSheet, topPos + 28, leftPos, tINFO.Place2, False)
            setDatatoCell(xlSheet, topPos + 29, leftPos, tINFO.Bairitu, False)

            '診断情報
            If IsDate(sindanINFO.sindanDate) = True Then
                setDatatoCell(xlSheet, 37, leftPos, sindanINFO.sindanDate, False)
            End If
            ' Diagnosis details occupy fixed rows 37 to 54, written whether or not the value is
            ' filled.
            setDatatoCell(xlSheet, 38, leftPos, sindanINFO.sindanNo, False)
            setDatatoCell(xlSheet, 39, leftPos, sindanINFO.sindanCampany, False)
            setDatatoCell(xlSheet, 40, leftPos, sindanINFO.sindanName, False)
            setDatatoCell(xlSheet, 41, leftPos, sindanINFO.sindanYuubin, False)
            setDatatoCell(xlSheet, 42, leftPos, sindanINFO.sindanAddress, False)
            setDatatoCell(xlSheet, 43, leftPos, sindanINFO.genchouName, False)
            setDatatoCell(xlSheet, 44, leftPos, sindanINFO.kenshuName, False)
            setDatatoCell(xlSheet, 45, leftPos, sindanINFO.sindanSonota, False)
            setDatatoCell(xlSheet, 46, leftPos, sindanINFO.sindanTel, False)
            setDatatoCell(xlSheet, 47, leftPos, sindanINFO.hokyoPlan, False)
            If IsDate(sindanINFO.houkokuDate) = True Then
                setDatatoCell(xlSheet, 48, leftPos, sindanINFO.houkokuDate, False)
            End If
            setDatatoCell(xlSheet, 49, leftPos, sindanINFO.chouName, False)
            setDatatoCell(xlSheet, 50, leftPos, sindanINFO.soudanNo1, False)
            setDatatoCell(xlSheet, 51, leftPos, sindanINFO.nyuName, False)
            setDatatoCell(xlSheet, 52, leftPos, sindanINFO.soudanNo2, False)
            setDatatoCell(xlSheet, 53, leftPos, sindanINFO.kenName, False)
            setDatatoCell(xlSheet, 54, leftPos, sindanINFO.soudanNo3, False)

            ' The remaining tINFO values go to rows 58 to 68, after a gap left for the diagnosis
            ' block.
            setDatatoCell(xlSheet, 58, leftPos, tINFO.NeedTHouhou, False)
            setDatatoCell(xlSheet, 59, leftPos, tINFO.FlSonota, False)
            setDatatoCell(xlSheet, 60, leftPos, tINFO.SonotaT, False)
            setDatatoCell(xlSheet, 61, leftPos, tINFO.FlMukX1, False)
            setDatatoCell(xlSheet, 62, leftPos, tINFO.FlMukY1, False)
            setDatatoCell(xlSheet, 63, leftPos, tINFO.FlMukX2, False)
            setDatatoCell(xlSheet, 64, leftPos, tINFO.FlMukY2, False)
            setDatatoCell(xlSheet, 65, leftPos, tINFO.AwX1, False)
            setDatatoCell(xlSheet, 66, leftPos, tINFO.AwY1, False)
            setDatatoCell(xlSheet, 67, leftPos, tINFO.AwX2, False)
            setDatatoCell(xlSheet, 68, leftPos, tINFO.AwY2, False)
        Catch ex As Exception
            '出力用差分検出のためエラー時に画面表示（本来はFalseを返してバッチ処理等にて出力）
            C_Trace.LogOut("ER", "建物概要出力時にエラーが発生しました。詳細：" & ex.Message, True)
            ' An exception stops at the failing row; rows written before it stay filled, and the
            ' caller receives False.
            Return False
        End Try
        Return True
    End Function

End Module
