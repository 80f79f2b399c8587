' Writes floor-area, wall-strength and column-strength data from module-level arrays and
' DataTables into fixed regions of an Excel worksheet. Each of the three Private functions follows
' the same pattern: it calls clearOldCells on a block's old cells, then fills them one by one with
' setDatatoCell, first floor before second floor. Each returns True on completion and False when
' the first-floor source is missing, when a second-floor source or setting is absent, or when an
' exception is logged through C_Trace.LogOut. The three write into separate column ranges of the
' same sheet: areas in 7–13 and 45–53, walls in 14–30, 57–68 and 73–78, and columns in 35–41.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop

Partial Module M_Common

    '各フロアの需要数

    '壁耐力情報モジュール

    ''' <summary>
    ''' 面積情報をExcelに出力する
    ''' </summary>
    ''' <param name="xlSheet">ワークシート</param>
    ''' <returns>True:成功、False:失敗</returns>
    ''' <remarks></remarks>
    Private Function setMenseki_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim iY As Integer
        Dim iX As Integer
        Dim iRow As Integer
        Dim iCol As Integer

        '1階出力
        iRow = 5
        iCol = 7
        ' When flSINFO_1 is Nothing the If body is skipped and the function ends without a Return,
        ' so it yields the Boolean default False and the sheet is not even cleared.
        If Not flSINFO_1 Is Nothing Then
            Try
                '面積 -- 不要ラインを削除する
                clearOldCells(xlSheet, 5, 7, 29, 12)
                ' Sheet row iY maps to array index iY - iRow, so row 5 holds element 0; an entry
                ' whose la is 0 ends the list, e.g. with la values 10, 20, 0 only rows 5 and 6 are
                ' written.
                For iY = iRow To iRow + flSINFO_1.Length - 1
                    If flSINFO_1(iY - iRow).la = 0 Then Exit For
                    setDatatoCell(xlSheet, iY, iCol, CStr(flSINFO_1(iY - iRow).la), False)
                    setDatatoCell(xlSheet, iY, iCol + 1, CStr(flSINFO_1(iY - iRow).lb), False)
                    setDatatoCell(xlSheet, iY, iCol + 2, CStr(flSINFO_1(iY - iRow).lx), False)
                    setDatatoCell(xlSheet, iY, iCol + 3, CStr(flSINFO_1(iY - iRow).ly), False)
                    setDatatoCell(xlSheet, iY, iCol + 4, CStr(flSINFO_1(iY - iRow).lxe), False)
                    setDatatoCell(xlSheet, iY, iCol + 5, CStr(flSINFO_1(iY - iRow).lye), False)
                    setDatatoCell(xlSheet, iY, iCol + 6, flSINFO_1(iY - iRow).bal, False)
                Next
                ' The first-floor total S1_ex goes to row 30, column 8 after the loop, so it is
                ' written even when the first entry has la = 0 and no rows were filled.
                setDatatoCell(xlSheet, 30, 8, CStr(needTINFO.S1_ex), False)

                ' The clear for this block sits before the check, so the old stairwell cells are
                ' removed even when flTRSINFO_1 is Nothing.
                '吹抜部の検討---不要ラインを削除する
                clearOldCells(xlSheet, 5, 45, 15, 53)
                ' Stairwell rows also stop at the first la = 0 entry, although la itself is
                ' written in column 51, after the coordinates x1 to y3 in columns 45 to 50.
                If Not flTRSINFO_1 Is Nothing Then
                    iRow = 5
                    iCol = 45
                    For iY = iRow To iRow + flTRSINFO_1.Length - 1
                        If flTRSINFO_1(iY - iRow).la = 0 Then Exit For
                        setDatatoCell(xlSheet, iY, iCol, CStr(flTRSINFO_1(iY - iRow).x1), False)
                        setDatatoCell(xlSheet, iY, iCol + 1, CStr(flTRSINFO_1(iY - iRow).y1), False)
                        setDatatoCell(xlSheet, iY, iCol + 2, CStr(flTRSINFO_1(iY - iRow).x2), False)
                        setDatatoCell(xlSheet, iY, iCol + 3, CStr(flTRSINFO_1(iY - iRow).y2), False)
                        setDatatoCell(xlSheet, iY, iCol + 4, CStr(flTRSINFO_1(iY - iRow).x3), False)
                        setDatatoCell(xlSheet, iY, iCol + 5, CStr(flTRSINFO_1(iY - iRow).y3), False)
                        setDatatoCell(xlSheet, iY, iCol + 6, CStr(flTRSINFO_1(iY - iRow).la), False)
                        setDatatoCell(xlSheet, iY, iCol + 7, CStr(flTRSINFO_1(iY - iRow).lb), False)
                        setDatatoCell(xlSheet, iY, iCol + 8, CStr(flTRSINFO_1(iY - iRow).lc), False)
                    Next
                End If

                '2階出力
                clearOldCells(xlSheet, 48, 7, 72, 12)
                ' A missing second-floor array leaves through Exit Function inside the Try, so the
                ' function returns the default False even though the first floor was already
                ' written.
                If flSINFO_2 Is Nothing Then Exit Function
                iRow = 48
                iCol = 7
                ' The second floor starts at row 48 and advances iRow per entry instead of mapping
                ' from the index; element i still lands on row 48 + i, and no bal column is
                ' written for this floor.
                For i As Integer = 0 To flSINFO_2.Length - 1
                    If flSINFO_2(i).la = 0 Then Exit For
                    setDatatoCell(xlSheet, iRow, iCol, CStr(flSINFO_2(i).la), False)
                    setDatatoCell(xlSheet, iRow, iCol + 1, CStr(flSINFO_2(i).lb), False)
                    setDatatoCell(xlSheet, iRow, iCol + 2, CStr(flSINFO_2(i).lx), False)
                    setDatatoCell(xlSheet, iRow, iCol + 3, CStr(flSINFO_2(i).ly), False)
                    setDatatoCell(xlSheet, iRow, iCol + 4, CStr(flSINFO_2(i).lxe), False)
                    setDatatoCell(xlSheet, iRow, iCol + 5, CStr(flSINFO_2(i).lye), False)
                    iRow += 1
                Next
                ' S2_ex lands at row 73, column 8, mirroring the first-floor total at row 30.
                setDatatoCell(xlSheet, 73, 8, CStr(needTINFO.S2_ex), False)

                '吹抜部の検討---不要ラインを削除する
                clearOldCells(xlSheet, 27, 45, 37, 53)
                iRow = 27
                iCol = 45
                ' Unlike the missing flSINFO_2 case, a missing flTRSINFO_2 uses Exit Try, which
                ' falls through to Return True, so the second-floor stairwell data is optional for
                ' a True result.
                If flTRSINFO_2 Is Nothing Then
                    Exit Try
                End If
                For i As Integer = 0 To flTRSINFO_2.Length - 1
                    If flTRSINFO_2(i).la = 0 Then Exit For
                    setDatatoCell(xlSheet, iRow, iCol, CStr(flTRSINFO_2(i).x1), False)
                    setDatatoCell(xlSheet, iRow, iCol + 1, CStr(flTRSINFO_2(i).y1), False)
                    setDatatoCell(xlSheet, iRow, iCol + 2, CStr(flTRSINFO_2(i).x2), False)
                    setDatatoCell(xlSheet, iRow, iCol + 3, CStr(flTRSINFO_2(i).y2), False)
                    setDatatoCell(xlSheet, iRow, iCol + 4, CStr(flTRSINFO_2(i).x3), False)
                    setDatatoCell(xlSheet, iRow, iCol + 5, CStr(flTRSINFO_2(i).y3), False)
                    setDatatoCell(xlSheet, iRow, iCol + 6, CStr(flTRSINFO_2(i).la), False)
                    setDatatoCell(xlSheet, iRow, iCol + 7, CStr(flTRSINFO_2(i).lb), False)
                    setDatatoCell(xlSheet, iRow, iCol + 8, CStr(flTRSINFO_2(i).lc), False)
                    iRow += 1
                Next
            Catch ex As Exception
                ' Any exception from the sheet writes is logged with its message under the "ER"
                ' tag and turned into False; cells written before the failure stay on the sheet.
                C_Trace.LogOut("ER", "面積情報出力時にエラーが発生しました。" & "詳細：" & ex.Message, True)
                Return False
            End Try

            Return True
        End If
    End Function

    ''' <summary>
    ''' 壁耐力情報をExcelに出力する
    ''' </summary>
    ''' <param name="xlSheet">ワークシート</param>
    ''' <returns>True:成功、False:失敗</returns>
    ''' <remarks></remarks>
    Private Function setKabe_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim iY As Integer
        Dim iX As Integer
        Dim iRow As Integer
        Dim iCol As Integer
        Dim dRow As DataRow
        Dim dRowCnt As Integer = 0

        ' Only the first-floor X table is checked up front; the other tables are read inside the
        ' Try, so a Nothing one raises there, is logged and yields False.
        If Wdt_X1 Is Nothing OrElse Wdt_X1.Rows.Count = 0 Then Return False

        ' The four wall blocks start at rows 5, 108, 211 and 314, and the bounds given to
        ' clearOldCells span 100 rows each (5–104, 108–207, 211–310, 314–413), with three rows
        ' between blocks.
        Try
            '壁耐力情報１ フレーム＿X

            'ライン数が可変の表に対応（Drag＆Dropの表？）
            clearOldCells(xlSheet, 5, 14, 104, 33) '不要のセットは削除
            ' dRowCnt runs alongside iY as the DataTable index, so with three rows sheet rows 5,
            ' 6, 7 receive table rows 0, 1, 2. Every field goes through CStr, so a DBNull value
            ' raises InvalidCastException and the whole export ends with False.
            For iY = 5 To 5 + Wdt_X1.Rows.Count - 1
                dRow = Wdt_X1.Rows(dRowCnt)
                setDatatoCell(xlSheet, iY, 14 + 0, CStr(dRow("Wname")), False)
                setDatatoCell(xlSheet, iY, 14 + 1, CStr(dRow("Wx")), False)
                setDatatoCell(xlSheet, iY, 14 + 2, CStr(dRow("Wy")), False)
                setDatatoCell(xlSheet, iY, 14 + 3, CStr(dRow("wall1Code")), False)
                setDatatoCell(xlSheet, iY, 14 + 4, CStr(dRow("W1Val")), False)
                setDatatoCell(xlSheet, iY, 14 + 5, CStr(dRow("jikuCode")), False)
                setDatatoCell(xlSheet, iY, 14 + 6, CStr(dRow("JikuVal")), False)
                setDatatoCell(xlSheet, iY, 14 + 7, CStr(dRow("dokabeCode")), False)
                setDatatoCell(xlSheet, iY, 14 + 8, CStr(dRow("DokabeVal")), False)
                setDatatoCell(xlSheet, iY, 14 + 9, CStr(dRow("wall2Code")), False)
                setDatatoCell(xlSheet, iY, 14 + 10, CStr(dRow("W2Val")), False)
                setDatatoCell(xlSheet, iY, 14 + 11, CStr(dRow("Wlen")), False)
                setDatatoCell(xlSheet, iY, 14 + 12, CStr(dRow("SumC")), False)
                setDatatoCell(xlSheet, iY, 14 + 13, CStr(dRow("Kiso")), False)
                setDatatoCell(xlSheet, iY, 14 + 14, CStr(dRow("Yuka")), False)
                setDatatoCell(xlSheet, iY, 14 + 15, CStr(dRow("fVal")), False)
                setDatatoCell(xlSheet, iY, 14 + 16, CStr(dRow("pwi")), False)
                ' Columns 14 to 30 hold the 17 core wall fields; the second axis fields go to
                ' 73–75 and the two type fields to 77–78, leaving column 76 untouched.
                setDatatoCell(xlSheet, iY, 73, CStr(dRow("jikuCode2")), False)
                setDatatoCell(xlSheet, iY, 74, CStr(dRow("JikuVal2")), False)
                setDatatoCell(xlSheet, iY, 75, CStr(dRow("KanaRate2")), False)

                setDatatoCell(xlSheet, iY, 77, CStr(dRow("Wtype")), False)
                setDatatoCell(xlSheet, iY, 78, CStr(dRow("Ktype")), False)
                dRowCnt += 1
            Next

            '壁耐力情報２ フレーム＿Y
            iY = 108
            ' dRowCnt carries over from the previous loop, so it must be reset here; otherwise the
            ' Y table would be indexed from the X table's row count.
            dRowCnt = 0
            clearOldCells(xlSheet, iY, 14, 207, 33)
            ' The For start expression reads iY (108) once before the loop variable takes over, so
            ' the Y block begins at row 108.
            For iY = iY To iY + Wdt_Y1.Rows.Count - 1
                dRow = Wdt_Y1.Rows(dRowCnt)
                setDatatoCell(xlSheet, iY, 14 + 0, CStr(dRow("Wname")), False)
                setDatatoCell(xlSheet, iY, 14 + 1, CStr(dRow("Wx")), False)
                setDatatoCell(xlSheet, iY, 14 + 2, CStr(dRow("Wy")), False)
                setDatatoCell(xlSheet, iY, 14 + 3, CStr(dRow("wall1Code")), False)
                setDatatoCell(xlSheet, iY, 14 + 4, CStr(dRow("W1Val")), False)
                setDatatoCell(xlSheet, iY, 14 + 5, CStr(dRow("jikuCode")), False)
                setDatatoCell(xlSheet, iY, 14 + 6, CStr(dRow("JikuVal")), False)
                setDatatoCell(xlSheet, iY, 14 + 7, CStr(dRow("dokabeCode")), False)
                setDatatoCell(xlSheet, iY, 14 + 8, CStr(dRow("DokabeVal")), False)
                setDatatoCell(xlSheet, iY, 14 + 9, CStr(dRow("wall2Code")), False)
                setDatatoCell(xlSheet, iY, 14 + 10, CStr(dRow("W2Val")), False)
                setDatatoCell(xlSheet, iY, 14 + 11, CStr(dRow("Wlen")), False)
                setDatatoCell(xlSheet, iY, 14 + 12, CStr(dRow("SumC")), False)
                setDatatoCell(xlSheet, iY, 14 + 13, CStr(dRow("Kiso")), False)
                setDatatoCell(xlSheet, iY, 14 + 14, CStr(dRow("Yuka")), False)
                setDatatoCell(xlSheet, iY, 14 + 15, CStr(dRow("fVal")), False)
                setDatatoCell(xlSheet, iY, 14 + 16, CStr(dRow("pwi")), False)
                setDatatoCell(xlSheet, iY, 73, CStr(dRow("jikuCode2")), False)
                setDatatoCell(xlSheet, iY, 74, CStr(dRow("JikuVal2")), False)
                setDatatoCell(xlSheet, iY, 75, CStr(dRow("KanaRate2")), False)

                setDatatoCell(xlSheet, iY, 77, CStr(dRow("Wtype")), False)
                setDatatoCell(xlSheet, iY, 78, CStr(dRow("Ktype")), False)
                dRowCnt += 1
            Next

            '壁量指標（Ｘ方向）、（Ｙ方向）１ 10LINE固定
            iRow = 5
            iCol = 57
            clearOldCells(xlSheet, iRow, 57, 34, 68)
            ' The index table is copied cell for cell, sheet position (iY, iX) taking table row iY
            ' - iRow and column iX - iCol, so its column order defines the layout from column 57
            ' on; values are passed as raw Objects, with no CStr as in the wall blocks.
            For iY = iRow To iRow + Wdt_N1.Rows.Count - 1
                For iX = iCol To iCol + Wdt_N1.Columns.Count - 1
                    setDatatoCell(xlSheet, iY, iX, Wdt_N1.Rows(iY - iRow)(iX - iCol), False)
                Next
            Next

            '２階設定があるか？
            If tINFO.FlCnt = 0 Then Return False

            '壁耐力情報１ フレーム＿X
            iCol = 14
            ' This point is reached only when tINFO.FlCnt is non-zero; otherwise the method has
            ' already returned False after writing only first-floor data.
            iY = 211
            dRowCnt = 0
            clearOldCells(xlSheet, iY, 14, 310, 33)
            ' iCol is 14 here, so iCol + n matches the literal 14 + n offsets of the first-floor
            ' blocks.
            For iY = iY To iY + Wdt_X2.Rows.Count - 1
                dRow = Wdt_X2.Rows(dRowCnt)
                setDatatoCell(xlSheet, iY, iCol + 0, CStr(dRow("Wname")), False)
                setDatatoCell(xlSheet, iY, iCol + 1, CStr(dRow("Wx")), False)
                setDatatoCell(xlSheet, iY, iCol + 2, CStr(dRow("Wy")), False)
                setDatatoCell(xlSheet, iY, iCol + 3, CStr(dRow("wall1Code")), False)
                setDatatoCell(xlSheet, iY, iCol + 4, CStr(dRow("W1Val")), False)
                setDatatoCell(xlSheet, iY, iCol + 5, CStr(dRow("jikuCode")), False)
                setDatatoCell(xlSheet, iY, iCol + 6, CStr(dRow("JikuVal")), False)
                setDatatoCell(xlSheet, iY, iCol + 7, CStr(dRow("dokabeCode")), False)
                setDatatoCell(xlSheet, iY, iCol + 8, CStr(dRow("DokabeVal")), False)
                setDatatoCell(xlSheet, iY, iCol + 9, CStr(dRow("wall2Code")), False)
                setDatatoCell(xlSheet, iY, iCol + 10, CStr(dRow("W2Val")), False)
                setDatatoCell(xlSheet, iY, iCol + 11, CStr(dRow("Wlen")), False)
                setDatatoCell(xlSheet, iY, iCol + 12, CStr(dRow("SumC")), False)
                setDatatoCell(xlSheet, iY, iCol + 13, CStr(dRow("Kiso")), False)
                setDatatoCell(xlSheet, iY, iCol + 14, CStr(dRow("Yuka")), False)
                setDatatoCell(xlSheet, iY, iCol + 15, CStr(dRow("fVal")), False)
                setDatatoCell(xlSheet, iY, iCol + 16, CStr(dRow("pwi")), False)
                setDatatoCell(xlSheet, iY, 73, CStr(dRow("jikuCode2")), False)
                setDatatoCell(xlSheet, iY, 74, CStr(dRow("JikuVal2")), False)
                setDatatoCell(xlSheet, iY, 75, CStr(dRow("KanaRate2")), False)

                setDatatoCell(xlSheet, iY, 77, CStr(dRow("Wtype")), False)
                setDatatoCell(xlSheet, iY, 78, CStr(dRow("Ktype")), False)
                dRowCnt += 1
            Next

            '壁耐力情報２ フレーム＿Y
            iY = 314
            dRowCnt = 0
            clearOldCells(xlSheet, iY, 14, 413, 33)
            For iY = iY To iY + Wdt_Y2.Rows.Count - 1
                dRow = Wdt_Y2.Rows(dRowCnt)
                setDatatoCell(xlSheet, iY, iCol + 0, CStr(dRow("Wname")), False)
                setDatatoCell(xlSheet, iY, iCol + 1, CStr(dRow("Wx")), False)
                setDatatoCell(xlSheet, iY, iCol + 2, CStr(dRow("Wy")), False)
                setDatatoCell(xlSheet, iY, iCol + 3, CStr(dRow("wall1Code")), False)
                setDatatoCell(xlSheet, iY, iCol + 4, CStr(dRow("W1Val")), False)
                setDatatoCell(xlSheet, iY, iCol + 5, CStr(dRow("jikuCode")), False)
                setDatatoCell(xlSheet, iY, iCol + 6, CStr(dRow("JikuVal")), False)
                setDatatoCell(xlSheet, iY, iCol + 7, CStr(dRow("dokabeCode")), False)
                setDatatoCell(xlSheet, iY, iCol + 8, CStr(dRow("DokabeVal")), False)
                setDatatoCell(xlSheet, iY, iCol + 9, CStr(dRow("wall2Code")), False)
                setDatatoCell(xlSheet, iY, iCol + 10, CStr(dRow("W2Val")), False)
                setDatatoCell(xlSheet, iY, iCol + 11, CStr(dRow("Wlen")), False)
                setDatatoCell(xlSheet, iY, iCol + 12, CStr(dRow("SumC")), False)
                setDatatoCell(xlSheet, iY, iCol + 13, CStr(dRow("Kiso")), False)
                setDatatoCell(xlSheet, iY, iCol + 14, CStr(dRow("Yuka")), False)
                setDatatoCell(xlSheet, iY, iCol + 15, CStr(dRow("fVal")), False)
                setDatatoCell(xlSheet, iY, iCol + 16, CStr(dRow("pwi")), False)
                setDatatoCell(xlSheet, iY, 73, CStr(dRow("jikuCode2")), False)
                setDatatoCell(xlSheet, iY, 74, CStr(dRow("JikuVal2")), False)
                setDatatoCell(xlSheet, iY, 75, CStr(dRow("KanaRate2")), False)

                setDatatoCell(xlSheet, iY, 77, CStr(dRow("Wtype")), False)
                setDatatoCell(xlSheet, iY, 78, CStr(dRow("Ktype")), False)
                dRowCnt += 1
            Next

            '壁量指標（Ｘ方向）、（Ｙ方向）２ 10LINE固定
            iRow = 78
            iCol = 57
            ' The second-floor index table starts at row 78, with clearOldCells bounds 78–107
            ' against 5–34 for the first floor.
            clearOldCells(xlSheet, iRow, 57, 107, 68)
            For iY = iRow To iRow + Wdt_N2.Rows.Count - 1
                For iX = iCol To iCol + Wdt_N2.Columns.Count - 1
                    setDatatoCell(xlSheet, iY, iX, Wdt_N2.Rows(iY - iRow)(iX - iCol), False)
                Next
            Next

        Catch ex As Exception
            C_Trace.LogOut("ER", "壁耐力情報出力時にエラーが発生しました。" & "詳細：" & ex.Message, True)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' 柱耐力情報をExcelに出力する
    ''' </summary>
    ''' <param name="xlSheet">ワークシート</param>
    ''' <returns>True:成功、False:失敗</returns>
    ''' <remarks></remarks>
    Private Function setHashira_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim iY As Integer
        Dim iX As Integer
        Dim iRow As Integer
        Dim iCol As Integer

        ' As with walls, only Cdt_X1 is tested before the Try; the column tables are copied
        ' generically, one sheet column per DataColumn starting at column 35, with clearOldCells
        ' bounds up to column 41.
        If Cdt_X1 Is Nothing OrElse Cdt_X1.Rows.Count = 0 Then Return False

        Try
            '柱耐力情報 1
            iRow = 5
            iCol = 35
            'ライン数が可変の表に対応（Drag＆Dropの表？）
            clearOldCells(xlSheet, iRow, 35, 104, 41) '不要のセットは削除
            For iY = iRow To iRow + Cdt_X1.Rows.Count - 1
                For iX = iCol To iCol + Cdt_X1.Columns.Count - 1
                    setDatatoCell(xlSheet, iY, iX, Cdt_X1.Rows(iY - iRow)(iX - iCol), False)
                Next
            Next
            ' iCol stays 35 for all four blocks; only the starting row changes, following the same
            ' 5, 108, 211, 314 rows as the wall tables.
            iRow = 108
            clearOldCells(xlSheet, iRow, 35, 207, 41) '不要のセットは削除
            For iY = iRow To iRow + Cdt_Y1.Rows.Count - 1
                For iX = iCol To iCol + Cdt_Y1.Columns.Count - 1
                    setDatatoCell(xlSheet, iY, iX, Cdt_Y1.Rows(iY - iRow)(iX - iCol), False)
                Next
            Next

            '２階設定があるか？
            If tINFO.FlCnt = 0 Then Return False

            '柱耐力情報 2
            iRow = 211
            ' As in setKabe_Data, this block runs only when tINFO.FlCnt is non-zero; a zero count
            ' returns False after the first-floor column data is written.
            clearOldCells(xlSheet, iRow, 35, 310, 41) '不要のセットは削除
            For iY = iRow To iRow + Cdt_X2.Rows.Count - 1
                For iX = iCol To iCol + Cdt_X2.Columns.Count - 1
                    setDatatoCell(xlSheet, iY, iX, Cdt_X2.Rows(iY - iRow)(iX - iCol), False)
                Next
            Next
            iRow = 314
            clearOldCells(xlSheet, iRow, 35, 413, 41) '不要のセットは削除
            For iY = iRow To iRow + Cdt_Y2.Rows.Count - 1
                For iX = iCol To iCol + Cdt_Y2.Columns.Count - 1
                    setDatatoCell(xlSheet, iY, iX, Cdt_Y2.Rows(iY - iRow)(iX - iCol), False)
                Next
            Next

        Catch ex As Exception
            ' A logged failure returns False, and the blocks written before it remain on the
            ' sheet.
            C_Trace.LogOut("ER", "柱耐力情報出力時にエラーが発生しました。" & "詳細：" & ex.Message, True)
            Return False
        End Try

        Return True
    End Function

End Module
