' Fills Excel report worksheets from wall rows, column rows, a wall-type list and labels on a
' FrmReport form, and sums DataTable columns for the stiffness figures. Each output function
' writes through setDatatoCell at fixed row and column positions. On error it logs through
' C_Trace.LogOut and returns False; otherwise it returns True. The evaluation writers read back
' column 27 values they wrote earlier on the same sheet, so those writes must come before the
' minimum search. They also read the module-level tINFO, jibanINFO and sindanINFO. CalcK_CT and
' Calcre return 0 for an empty table and also when a row fails.
Imports DRADETIX.M_Const
Imports DRADETIX.DATA.DataSet1TableAdapters
Imports System.Reflection
Imports Microsoft.Office.Interop.Excel
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Data.SqlClient
Imports System.Math

Partial Module M_Common
    ''「5_Common.vb」に存在した宣言のうち、当ファイルに関わる宣言

#Region "共有変数"

#End Region

#Region "Excel関連処理"

    ''' <summary>
    ''' Excel出力　壁情報（詳細明細のうち、「高耐力減額」以降のふかし部分）（詳細）
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <param name="dt"></param>
    ''' <returns></returns>
    Private Function outWall_Data_Detail(ByVal xlSheet As Worksheet, ByVal dt As System.Data.DataTable) As Boolean
        ' Writes one block of lines per wall row, starting at sheet row 9. Column 4/5 sub-lines
        ' are stacked downward, while columns 6 to 12 go on the block's first line (rowS). Running
        ' totals of pwi are kept in kabe and koumoku, and a two-line total is written below the
        ' last block.
        Dim intClm As Integer
        Dim row As Integer
        Dim rowS As Integer
        Dim koumoku As Decimal
        Dim kabe As Decimal
        Dim wallNm As Integer

        rowS = 9
        row = rowS
        Try
            '壁情報  ＹＵＫＡデータセット
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                '明細zone
                rowS = row
                With dt.Rows(i)
                    wallNm = .Item("Wname")
                    ' Wall numbers from 500 to 599 are shifted down by 200 and those from 600 up
                    ' by 300; for example 512 is shown as 312 and 605 as 305. Numbers below 500
                    ' are written unchanged.
                    If wallNm >= 500 And wallNm < 600 Then
                        wallNm = wallNm - 200
                    ElseIf wallNm >= 600 Then
                        wallNm = wallNm - 300
                    End If
                    Call setDatatoCell(xlSheet, row, 1, CStr(wallNm), False)
                    Call setDatatoCell(xlSheet, row, 2, CStr(.Item("Wx")), False)
                    Call setDatatoCell(xlSheet, row, 3, CStr(.Item("Wy")), False)

                    '高耐力減額
                    If Len(.Item("W1")) > 0 Then
                        Call setDatatoCell(xlSheet, row, 4, CStr(.Item("W1")), False)
                        Call setDatatoCell(xlSheet, row, 5, CStr(.Item("W1Val")), False)
                        row = row + 1
                    End If
                    '矩計高さ割増開始行を保持

                    If Val(.Item("JikuVal")) > 0 Then
                        Call setDatatoCell(xlSheet, row, 4, CStr(.Item("Jiku")), False)
                        Call setDatatoCell(xlSheet, row, 5, CStr(.Item("JikuVal")), False)
                        row = row + 1
                    End If

                    If Val(.Item("JikuVal2")) > 0 Then
                        Call setDatatoCell(xlSheet, row, 4, CStr(.Item("Jiku2")), False)
                        Call setDatatoCell(xlSheet, row, 5, CStr(.Item("JikuVal2")), False)
                        row = row + 1
                    End If

                    '劣化対策割増
                    If Val(.Item("DokabeVal")) > 0 Then
                        Call setDatatoCell(xlSheet, row, 4, CStr(.Item("Dokabe")), False)
                        Call setDatatoCell(xlSheet, row, 5, CStr(.Item("DokabeVal")), False)
                        row = row + 1
                    End If

                    '壁倍率（筋交い）
                    If Val(.Item("W2Val")) > 0 Then
                        Call setDatatoCell(xlSheet, row, 4, CStr(.Item("W2")), False)
                        Call setDatatoCell(xlSheet, row, 5, CStr(.Item("W2Val")), False)
                        row = row + 1
                    End If

                    '壁倍率（構造別）
                    If Val(.Item("Wtype")) > 0 Then
                        Call setDatatoCell(xlSheet, row, 4, CStr(.Item("KtypeName")), False)
                        ' The label comes from KtypeName, but the value is looked up by passing
                        ' Ktype to kabeInfo_kVal rather than read from the row.
                        Call setDatatoCell(xlSheet, row, 5, CStr(kabeInfo_kVal(.Item("Ktype"))), False)
                        row = row + 1
                    End If

                    '柱の数
                    Call setDatatoCell(xlSheet, rowS, 6, CStr(.Item("SumC")), False)   ''柱の数
                    Call setDatatoCell(xlSheet, rowS, 7, CStr(.Item("Wlen")), False)   ''長さ見付

                    ' Kiso and Yuka are written only for rows whose Wtype value is zero.
                    If Val(.Item("Wtype")) = 0 Then
                        Call setDatatoCell(xlSheet, rowS, 8, CStr(.Item("Kiso")), False)
                        Call setDatatoCell(xlSheet, rowS, 9, CStr(.Item("Yuka")), False)
                    End If

                    ' The Wtype test decides which column and which total receives pwi: a positive
                    ' Wtype goes to column 12 and koumoku, anything else goes to column 11 and
                    ' kabe. Rows with Wtype 0 also fill fVal in column 10.
                    If Val(.Item("Wtype")) > 0 Then
                        Call setDatatoCell(xlSheet, rowS, 12, CStr(.Item("pwi")), False)   ''基本壁耐力
                        koumoku = koumoku + Val(.Item("pwi"))
                    Else
                        Call setDatatoCell(xlSheet, rowS, 10, CStr(.Item("fVal")), False) '新規追加 2014/04/03a

                        Call setDatatoCell(xlSheet, rowS, 11, CStr(.Item("pwi")), False)

                        kabe = kabe + Val(.Item("pwi"))
                    End If

                    ' Marks the block's last line (row - 1) across columns 1 to 12, so each wall's
                    ' block is separated from the next.
                    Call SetLine(xlSheet, row - 1, 1, row - 1, 12, 1, 2, 9)

                End With
            Next i


            '枠作成
            Call SetLine(xlSheet, 9, 1, row - 1, 12, 1, 2, 34)
            '項目罫線
            Call SetLine(xlSheet, 9, 1, row - 1, 12, 1, 2, 11)

            '　　Ｑｕ一段目
            Call setDatatoCell(xlSheet, row, 10, "計", False)
            ' The total row sits directly under the last block, in the first line that no block
            ' used.
            Call setDatatoCell(xlSheet, row, 11, CStr(kabe), False)
            Call setDatatoCell(xlSheet, row, 12, CStr(koumoku), False)

            '二段目
            Call setDatatoCell(xlSheet, row + 1, 10, "Qu", False)
            ' Qu is the sum of the two totals; for example kabe 3.5 and koumoku 1.2 give 4.7 in
            ' column 11, which is then merged across to column 12.
            Call setDatatoCell(xlSheet, row + 1, 11, CStr(kabe + koumoku), False)

            Call setDatatoCell(xlSheet, row + 3, 2, "※ Ｋｊ値の「*」：直上に2階が乗っていない為、平屋の低減係数を使用", False)
            xlSheet.Cells(row + 3, 2).Font.Bold = True

            ' The merges and border rely on the same row value as the totals above, so they must
            ' stay after the writes that fixed it.
            Call UniteCell(xlSheet, row, 10, row, 10, 0)
            Call UniteCell(xlSheet, row + 1, 10, row + 1, 10, 0)
            Call UniteCell(xlSheet, row + 1, 11, row + 1, 12, 0)
            Call SetLine(xlSheet, row, 10, row + 1, 12, 1, 2, 0)

        Catch ex As Exception
            ' Any failure part-way leaves the cells already written on the sheet.
            Call C_Trace.LogOut("ER", "壁情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Excel出力　壁リスト情報
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <returns></returns>
    Private Function outWallInfo_Data(ByVal xlSheet As Worksheet) As Boolean
        ' Copies the wall list M_List.wallListOrg into rows 61 to 80, one entry per row. It writes
        ' code, type name, name and kijunT in columns 5, 7, 11 and 28.
        Dim clmNo As Integer
        Dim stRow As Integer
        Dim row As Integer
        Dim I As Integer

        Dim kabeShubetu() As String = {"土塗壁", "軸組", "外壁", "内壁"}

        Try
            stRow = 61  ''入力開始行

            '   壁リスト
            Dim jnum As Integer
            '壁種類【１：土塗壁、２：軸組、３：外壁、４：内壁】
            For row = stRow To stRow + 20 - 1
                ' Stops at the first entry whose code is empty, so at most 20 entries are written
                ' and later entries after an empty one are skipped. jnum starts at 0 by default.
                If M_List.wallListOrg(jnum).code = "" Then Exit For
                Call setDatatoCell(xlSheet, row, 5, M_List.wallListOrg(jnum).code, False) ''コード
                ' category is used directly as an index into the four-element kabeShubetu array,
                ' so only values 0 to 3 are accepted. Any other value throws, is caught below, and
                ' makes the function return False.
                Call setDatatoCell(xlSheet, row, 7, kabeShubetu(M_List.wallListOrg(jnum).category), False)    ''種類
                Call setDatatoCell(xlSheet, row, 11, M_List.wallListOrg(jnum).name, False)    ''名称
                Call setDatatoCell(xlSheet, row, 28, CStr(M_List.wallListOrg(jnum).kijunT), False)    ''令46条厚さ
                jnum = jnum + 1
            Next row

            outWallInfo_Data = True

        Catch ex As Exception
            Call C_Trace.LogOut("ER", "壁リスト情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            outWallInfo_Data = False
        End Try

    End Function

    ''' <summary>
    ''' Excel出力　柱情報（詳細明細）
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <param name="dt"></param>
    ''' <returns></returns>
    Private Function outC_Data_Detail(ByVal xlSheet As Worksheet, ByVal dt As System.Data.DataTable) As Boolean
        ' Writes one line per column row starting at sheet row 7. It then deletes the unused
        ' template rows up to row 106, so the page ends after the data.
        Dim intClm As Integer
        Dim row As Integer
        Dim rowS As Integer
        Dim rowYuka As Integer
        Dim rowTuma As Integer

        rowTuma = 7
        row = rowTuma
        rowYuka = 57

        Try
            Dim i As Integer
            '柱情報  ＹＵＫＡデータセット
            For i = 0 To dt.Rows.Count - 1
                '明細zone
                rowS = row
                ' Item indices 0 to 7 map in order to sheet columns 3, 5, 6, 7, 13, 17, 21 and 25,
                ' so the DataTable's column order must match this layout.
                Call setDatatoCell(xlSheet, row, 3, CStr(dt.Rows(i).Item(0)), False)
                Call setDatatoCell(xlSheet, row, 5, CStr(dt.Rows(i).Item(1)), False)
                Call setDatatoCell(xlSheet, row, 6, CStr(dt.Rows(i).Item(2)), False)
                Call setDatatoCell(xlSheet, row, 7, CStr(dt.Rows(i).Item(3)), False)
                Call setDatatoCell(xlSheet, row, 13, CStr(dt.Rows(i).Item(4)), False)      '新規追加2014/03/12V1.08
                Call setDatatoCell(xlSheet, row, 17, CStr(dt.Rows(i).Item(5)), False)      '新規追加2014/03/12V1.08
                Call setDatatoCell(xlSheet, row, 21, CStr(dt.Rows(i).Item(6)), False)      '新規追加2014/03/12V1.08
                Call setDatatoCell(xlSheet, row, 25, CStr(dt.Rows(i).Item(7)), False)      ''接合仕様全2014/03/12V1.08

                row = row + 1
            Next i

            ' The deletion never starts above row 57. For example, 10 data rows leave row at 17,
            ' which is raised to 57, and rows 57 to 106 are deleted. With 60 rows, row is 67 and
            ' rows 67 to 106 are deleted.
            If row < rowYuka Then row = rowYuka

            '壁データを消去するために、１ページの終了セルを求める
            Dim yukaEndRow As Integer = 106 '   ''床荷重情報
            ' A failed delete is logged with a False flag instead of True, and the function still
            ' returns True, so the caller sees success.
            Try
                xlSheet.Rows(CStr(row) & ":" & CStr(yukaEndRow)).Delete
            Catch ex As Exception
                Call C_Trace.LogOut("ER", "壁情報出力時にエラーが発生しました。詳細：" & ex.Message, False)
            End Try

        Catch ex As Exception
            Call C_Trace.LogOut("ER", "柱情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Fills the evaluation sheet from form labels. Rows 10 and 11 take the first set and rows 8
    ''' and 9 the optional second set. It marks the rating band and copies three texts from the
    ''' Gaiyou sheet chosen by codes in jibanINFO. It then marks the row with the smallest column 27
    ''' value and copies that row's column 11 to row 30.
    ''' </summary>
    Private Function outResult_Data(ByVal xlSheet As Worksheet, ByVal xlBook As Workbook, ByVal repFrm As FrmReport) As Boolean
        Dim strTekiyo As String
        Dim intclm As Integer
        Dim rowY As Integer
        Dim rowX As Integer
        Dim row As Integer
        Dim rowB As Integer
        Dim kekka As Decimal

        Try
            rowY = 10    ''１行目

            rowX = 8     ''２行目
            ' Each quantity takes two rows, X on the first and Y on the second, for the first set
            ' at rows 10 and 11.
            Call setDatatoCell(xlSheet, rowY, 8, repFrm.lblSumQX1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 8, repFrm.lblSumQY1.Text, False)
            '   ここで目標数値計算時に使用した数値を得る必要がある
            '精査では１ｍあたりの値が必要
            If tINFO.Keisan = 1 Then

                ' Column 11 takes the lblJE labels when tINFO.Keisan is 1 and the lbltex/lbltey
                ' labels otherwise.
                Call setDatatoCell(xlSheet, rowY, 11, repFrm.lblJEx1.Text, False)
                Call setDatatoCell(xlSheet, rowY + 1, 11, repFrm.lblJEy1.Text, False)
            Else

                Call setDatatoCell(xlSheet, rowY, 11, repFrm.lbltex1.Text, False)
                Call setDatatoCell(xlSheet, rowY + 1, 11, repFrm.lbltey1.Text, False)
            End If

            Call setDatatoCell(xlSheet, rowY, 14, repFrm.lblJDx1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 14, repFrm.lblJDy1.Text, False)
            Call setDatatoCell(xlSheet, rowY, 17, repFrm.lblJPdx1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 17, repFrm.lblJPdy1.Text, False)
            Call setDatatoCell(xlSheet, rowY, 22, repFrm.lblJQrx1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 22, repFrm.lblJQry1.Text, False)
            Call setDatatoCell(xlSheet, rowY, 27, repFrm.lblJtx1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 27, repFrm.lblJty1.Text, False)

            ' The second set at rows 8 and 9 is written only when tINFO.FlCnt is positive and
            ' FlJudge is True. The minimum search below uses the same test to decide whether rows
            ' 8 and 9 take part.
            If tINFO.FlCnt > 0 And tINFO.FlJudge = True Then
                Call setDatatoCell(xlSheet, rowX, 8, repFrm.lblSumQX2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 8, repFrm.lblSumQY2.Text, False)
                If tINFO.Keisan = 1 Then
                    Call setDatatoCell(xlSheet, rowX, 11, repFrm.lblJEx2.Text, False)
                    Call setDatatoCell(xlSheet, rowX + 1, 11, repFrm.lblJEy2.Text, False)
                Else
                    Call setDatatoCell(xlSheet, rowX, 11, repFrm.lbltex2.Text, False)
                    Call setDatatoCell(xlSheet, rowX + 1, 11, repFrm.lbltey2.Text, False)
                End If

                Call setDatatoCell(xlSheet, rowX, 14, repFrm.lblJDx2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 14, repFrm.lblJDy2.Text, False)
                Call setDatatoCell(xlSheet, rowX, 17, repFrm.lblJPdx2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 17, repFrm.lblJPdy2.Text, False)
                Call setDatatoCell(xlSheet, rowX, 22, repFrm.lblJQrx2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 22, repFrm.lblJQry2.Text, False)
                Call setDatatoCell(xlSheet, rowX, 27, repFrm.lblJtx2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 27, repFrm.lblJty2.Text, False)
            End If

            ''総合評価
            '最終結果に共通部分を設定
            Call setDatatoCell(xlSheet, 20, 3, repFrm.lblAllResult.Text, False)

            ' Val reads the leading number of the label text, so non-numeric text gives 0. The
            ' bands choose the mark row: 1.5 or more gives row 20, 1.2 gives 21, 0.8 gives 22, and
            ' 0.5 or 0 gives 23. The last branch covers every value left, so sekkei is always set.
            kekka = Val(repFrm.lblAllResult.Text)
            Dim sekkei As Integer
            If kekka >= 1.5 Then
                sekkei = 20
            ElseIf kekka >= 1 And kekka < 1.5 Then
                sekkei = 21
            ElseIf kekka >= 0.7 And kekka < 1 Then
                sekkei = 22
            ElseIf kekka < 0.7 Then
                sekkei = 23
            End If

            Call setDatatoCell(xlSheet, sekkei, 10, "●", False)

            Dim Gyou As Integer
            Dim Gyou2 As Integer
            Dim selectNum As Integer

            Dim strData As String

            '地盤補強関連
            Dim xlSheet1 As Microsoft.Office.Interop.Excel.Worksheet
            ' The Gaiyou sheet is found by name through getSheetIndex on the same workbook, and is
            ' only read from.
            xlSheet1 = xlBook.Sheets.Item(getSheetIndex("Gaiyou", xlBook.Sheets))

            '地盤調査方法による分岐
            Gyou = 36   ''地盤補強不要など総論あたり
            ' Characters 6 and 7 of jibanName are parsed as a number. A code of 1 picks Gaiyou row
            ' 37, 2 picks row 39, and anything else, including text that Val reads as 0, picks row
            ' 41.
            selectNum = CInt(Val(Mid(jibanINFO.jibanName, 6, 2)))
            If selectNum = 1 Then
                Gyou2 = 37
            ElseIf selectNum = 2 Then
                Gyou2 = 39
            Else
                Gyou2 = 41
            End If

            strData = getDatatoCell(xlSheet1, Gyou2, 3, "")
            Call setDatatoCell(xlSheet, 28, 11, strData, False)

            Gyou = 48
            ' For tikeiName only a code of 1 picks row 49; every other value picks row 51.
            selectNum = CInt(Val(Mid(jibanINFO.tikeiName, 6, 2)))
            If selectNum = 1 Then
                Gyou2 = 49
            Else
                Gyou2 = 51
            End If

            strData = getDatatoCell(xlSheet1, Gyou2, 3, "")
            Call setDatatoCell(xlSheet, 28, 18, strData, False)

            '基礎配筋による分岐
            Dim bar As Integer
            Gyou = 58
            selectNum = CInt(Val(Mid(jibanINFO.kisoName, 6, 2)))

            ' The test adds selectNum to 58, so codes 1 and 2 pick row 59, 3 and 4 row 61, and 5
            ' and 6 row 63. For example, code 4 gives 62, which picks row 61. Any other code,
            ' including 0, picks row 65.
            If Gyou + selectNum = 59 Or Gyou + selectNum = 60 Then
                Gyou2 = 59
            ElseIf Gyou + selectNum = 61 Or Gyou + selectNum = 62 Then
                Gyou2 = 61
            ElseIf Gyou + selectNum = 63 Or Gyou + selectNum = 64 Then
                Gyou2 = 63
            Else
                Gyou2 = 65
            End If

            ' This is the last read from xlSheet1 before it is passed to MRComObject_Worksheet,
            ' and the sheet is not used again afterwards.
            strData = getDatatoCell(xlSheet1, Gyou2, 3, "")
            Call setDatatoCell(xlSheet, 28, 25, strData, False)

            Dim i As Integer
            Dim YStart As Integer
            Dim minDan As Decimal
            Dim minNum As Integer
            Dim strData1 As String


            '精査では、評価そのものが正確である必要がある
            '   ここで壁量計算表のＱｕが最小のもので評価する必要がある。

            Call MRComObject_Worksheet(xlSheet1)

            ' The search covers rows 8 to 11 when the second set was written, and only rows 10 and
            ' 11 otherwise.
            If tINFO.FlCnt > 0 And tINFO.FlJudge = True Then
                YStart = 8
            Else
                YStart = 10     ''１行目
            End If

            ' Column 27 holds the values just written from the lblJtx and lblJty labels, so this
            ' search depends on those writes above.
            minDan = getDatatoCell(xlSheet, YStart, 27, "")
            minNum = YStart

            For i = YStart To 11
                ' The comparison is strict, so on a tie the earlier row keeps the mark. For
                ' example, values 0.9, 0.7, 0.7 and 1.1 in rows 8 to 11 mark row 9.
                If getDatatoCell(xlSheet, i, 27, "") < minDan Then
                    minDan = getDatatoCell(xlSheet, i, 27, "")
                    minNum = i
                End If
            Next i

            Call setDatatoCell(xlSheet, minNum, 31, "●", False)  ''V1.22 適用のマックスとなった方の 
            '　   端部に●を記入とする

            Dim strMin As Decimal
            ' The column 11 value of the chosen row is copied to row 30. Column 11 holds either
            ' the lblJE or the lbltex value, depending on Keisan.
            strMin = getDatatoCell(xlSheet, minNum, 11, "")
            Call setDatatoCell(xlSheet, 30, 11, CStr(strMin), False)  ''「最大」の場所を記載

            Call setDatatoCell(xlSheet, 32, 11, repFrm.lblAllResult.Text, False)

            ' Row 39 takes sindanINFO.sindanSonota as written, with no checks.
            Call setDatatoCell(xlSheet, 39, 3, sindanINFO.sindanSonota, False)

        Catch ex As Exception
            Call C_Trace.LogOut("ER", "評価情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Does the same work as outResult_Data, with the same cells, bands and minimum search. It
    ''' differs only in taking the sheets collection as a late-bound Object and no workbook.
    ''' </summary>
    Private Function outResult_Data_OLD(ByVal xlSheet As Worksheet, ByVal repFrm As FrmReport, ByVal xlSheets As Object) As Boolean
        Dim strTekiyo As String
        Dim intclm As Integer
        Dim rowY As Integer
        Dim rowX As Integer
        Dim row As Integer
        Dim rowB As Integer
        Dim kekka As Decimal

        Try
            rowY = 10    ''１行目

            rowX = 8     ''２行目
            Call setDatatoCell(xlSheet, rowY, 8, repFrm.lblSumQX1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 8, repFrm.lblSumQY1.Text, False)
            '   ここで目標数値計算時に使用した数値を得る必要がある
            '精査では１ｍあたりの値が必要
            If tINFO.Keisan = 1 Then

                Call setDatatoCell(xlSheet, rowY, 11, repFrm.lblJEx1.Text, False)
                Call setDatatoCell(xlSheet, rowY + 1, 11, repFrm.lblJEy1.Text, False)
            Else

                Call setDatatoCell(xlSheet, rowY, 11, repFrm.lbltex1.Text, False)
                Call setDatatoCell(xlSheet, rowY + 1, 11, repFrm.lbltey1.Text, False)
            End If
            Call setDatatoCell(xlSheet, rowY, 14, repFrm.lblJDx1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 14, repFrm.lblJDy1.Text, False)
            Call setDatatoCell(xlSheet, rowY, 17, repFrm.lblJPdx1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 17, repFrm.lblJPdy1.Text, False)
            Call setDatatoCell(xlSheet, rowY, 22, repFrm.lblJQrx1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 22, repFrm.lblJQry1.Text, False)
            Call setDatatoCell(xlSheet, rowY, 27, repFrm.lblJtx1.Text, False)
            Call setDatatoCell(xlSheet, rowY + 1, 27, repFrm.lblJty1.Text, False)


            If tINFO.FlCnt > 0 And tINFO.FlJudge = True Then
                Call setDatatoCell(xlSheet, rowX, 8, repFrm.lblSumQX2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 8, repFrm.lblSumQY2.Text, False)
                If tINFO.Keisan = 1 Then
                    Call setDatatoCell(xlSheet, rowX, 11, repFrm.lblJEx2.Text, False)
                    Call setDatatoCell(xlSheet, rowX + 1, 11, repFrm.lblJEy2.Text, False)
                Else
                    Call setDatatoCell(xlSheet, rowX, 11, repFrm.lbltex2.Text, False)
                    Call setDatatoCell(xlSheet, rowX + 1, 11, repFrm.lbltey2.Text, False)
                End If

                Call setDatatoCell(xlSheet, rowX, 14, repFrm.lblJDx2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 14, repFrm.lblJDy2.Text, False)
                Call setDatatoCell(xlSheet, rowX, 17, repFrm.lblJPdx2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 17, repFrm.lblJPdy2.Text, False)
                Call setDatatoCell(xlSheet, rowX, 22, repFrm.lblJQrx2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 22, repFrm.lblJQry2.Text, False)
                Call setDatatoCell(xlSheet, rowX, 27, repFrm.lblJtx2.Text, False)
                Call setDatatoCell(xlSheet, rowX + 1, 27, repFrm.lblJty2.Text, False)
            End If

            ''総合評価
            '最終結果に共通部分を設定
            Call setDatatoCell(xlSheet, 20, 3, repFrm.lblAllResult.Text, False)

            kekka = Val(repFrm.lblAllResult.Text)
            Dim sekkei As Integer
            If kekka >= 1.5 Then
                sekkei = 20
            ElseIf kekka >= 1 And kekka < 1.5 Then
                sekkei = 21
            ElseIf kekka >= 0.7 And kekka < 1 Then
                sekkei = 22
            ElseIf kekka < 0.7 Then
                sekkei = 23
            End If

            Call setDatatoCell(xlSheet, sekkei, 10, "●", False)

            Dim Gyou As Integer
            Dim Gyou2 As Integer
            Dim selectNum As Integer

            Dim strData As String

            '地盤補強関連

            Dim xlSheet1 As Object
            ' Here the Gaiyou sheet is looked up by name directly on the passed collection instead
            ' of through getSheetIndex, so a missing sheet raises an error that is caught below
            ' and gives False.
            xlSheet1 = xlSheets.Item("Gaiyou")
            '地盤調査方法による分岐

            Gyou = 36   ''地盤補強不要など総論あたり
            selectNum = CInt(Val(Mid(jibanINFO.jibanName, 6, 2)))
            If selectNum = 1 Then
                Gyou2 = 37
            ElseIf selectNum = 2 Then
                Gyou2 = 39
            Else
                Gyou2 = 41
            End If
            strData = getDatatoCell(xlSheet1, Gyou2, 3, "")
            Call setDatatoCell(xlSheet, 28, 11, strData, False)

            Gyou = 48
            selectNum = CInt(Val(Mid(jibanINFO.tikeiName, 6, 2)))
            If selectNum = 1 Then
                Gyou2 = 49
            Else
                Gyou2 = 51
            End If
            strData = getDatatoCell(xlSheet1, Gyou2, 3, "")
            Call setDatatoCell(xlSheet, 28, 18, strData, False)

            '基礎配筋による分岐
            Dim bar As Integer
            Gyou = 58
            selectNum = CInt(Val(Mid(jibanINFO.kisoName, 6, 2)))

            ' Uses the same mapping as outResult_Data: codes 1 and 2 pick row 59, 3 and 4 row 61,
            ' 5 and 6 row 63, and any other code row 65.
            If Gyou + selectNum = 59 Or Gyou + selectNum = 60 Then
                Gyou2 = 59
            ElseIf Gyou + selectNum = 61 Or Gyou + selectNum = 62 Then
                Gyou2 = 61
            ElseIf Gyou + selectNum = 63 Or Gyou + selectNum = 64 Then
                Gyou2 = 63
            Else
                Gyou2 = 65
            End If
            strData = getDatatoCell(xlSheet1, Gyou2, 3, "")
            Call setDatatoCell(xlSheet, 28, 25, strData, False)

            Dim i As Integer
            Dim YStart As Integer
            Dim minDan As Decimal
            Dim minNum As Integer
            Dim strData1 As String

            '精査では、評価そのものが正確である必要がある
            '   ここで壁量計算表のＱｕが最小のもので評価する必要がある。

            Call MRComObject_Worksheet(xlSheet1)

            If tINFO.FlCnt > 0 And tINFO.FlJudge = True Then
                YStart = 8
            Else
                YStart = 10     ''１行目
            End If

            minDan = getDatatoCell(xlSheet, YStart, 27, "")
            minNum = YStart

            ' The rule is the same as in outResult_Data: the smallest column 27 value is marked,
            ' and the earlier row wins a tie.
            For i = YStart To 11
                If getDatatoCell(xlSheet, i, 27, "") < minDan Then
                    minDan = getDatatoCell(xlSheet, i, 27, "")
                    minNum = i
                End If
            Next i

            Call setDatatoCell(xlSheet, minNum, 31, "●", False)  ''V1.22 適用のマックスとなった方の 
            '　   端部に●を記入とする
            Dim strMin As Decimal
            strMin = getDatatoCell(xlSheet, minNum, 11, "")
            Call setDatatoCell(xlSheet, 30, 11, CStr(strMin), False)  ''「最大」の場所を記載

            Call setDatatoCell(xlSheet, 32, 11, repFrm.lblAllResult.Text, False)

            Call setDatatoCell(xlSheet, 39, 3, sindanINFO.sindanSonota, False)

        Catch ex As Exception
            Call C_Trace.LogOut("ER", "評価情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True

    End Function

#End Region
    '内部関係
    ''' <summary>
    ''' ねじれ剛性詳細情報
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="s"></param>
    ''' <param name="colNumXY"></param>
    ''' <param name="colNumDat"></param>
    ''' <returns></returns>
    Public Function CalcK_CT(ByVal dt As System.Data.DataTable, ByVal s As Decimal, ByVal colNumXY As Integer, ByVal colNumDat As Integer) As Decimal
        ' Returns the sum over all rows of the colNumDat value times the square of the colNumXY
        ' value's distance from s. For example, rows (dat 2, xy 5) and (dat 1, xy 1) with s = 3
        ' give 2·4 + 1·4 = 12. An empty table gives 0.
        Dim sum As Decimal
        Dim i As Integer
        Try
            ' Row items are read as Object, so the arithmetic is resolved at run time, and a
            ' non-numeric or DBNull cell throws into the handler below.
            For i = 0 To dt.Rows.Count - 1
                'ねじれ剛性　－　Ｋc・Θの計算　
                '　ΣK(pa・ra^2)
                sum = sum + (dt.Rows(i).Item(colNumDat) * ((dt.Rows(i).Item(colNumXY) - s) ^ 2))   ''V1.22 バグ修正 古い式 - 2 * s
            Next
        Catch ex As Exception
            Call MsgBoxErr("ねじれ剛性詳細情報取得時にエラーが発生しました。詳細：" & ex.Message)
            ' Returning Nothing from a Decimal function yields 0, so after the message callers get
            ' the same value as for an empty table.
            Return Nothing
        End Try
        Return sum
    End Function

    ''' <summary>
    ''' 弾力半径詳細情報
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="colNum"></param>
    ''' <returns></returns>
    Public Function Calcre(ByVal dt As System.Data.DataTable, ByVal colNum As Integer) As Decimal
        ' Returns the plain sum of column colNum over every row; for example, values 1.5 and 2.5
        ' give 4. An empty table gives 0.
        Dim sum As Decimal
        Dim i As Integer

        Try
            For i = 0 To dt.Rows.Count - 1
                sum = sum + (dt.Rows(i).Item(colNum))
            Next
        Catch ex As Exception
            Call MsgBoxErr("弾力半径詳細情報取得時にエラーが発生しました。詳細：" & ex.Message)
            ' As in CalcK_CT, a failure shows a message box and returns 0.
            Return Nothing
        End Try
        Return sum

    End Function

End Module
