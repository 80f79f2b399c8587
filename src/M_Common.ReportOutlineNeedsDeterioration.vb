' Fills fixed cells of report worksheets from shared module state (tINFO, needTINFO, sindanINFO,
' jibanINFO, the flTRSINFO and flSINFO arrays and the deterioration arrays) and from labels and
' grids on an FrmReport form. Every value goes out through setDatatoCell with its row and column.
' The building outline, required strength and deterioration writers each return True when they
' finish. On any exception they log through C_Trace.LogOut and return False, and cells already
' written stay on the sheet. getKeijou gives a shape factor for a floor from the same tINFO fields
' that the outline writer shows as text.
Imports Microsoft.Office.Interop

Partial Module M_Common

#Region "処理一覧ファクションのデータを該当セルに書き込む"

#Region "建物概要の書き込み"
    ''' <summary>
    ''' 建物概要の書き込み
    ''' </summary>
    ''' <param name="xlSheet">出力するシート</param>
    ''' <returns>True：正常に終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Private Function outGaiyo_Data(ByVal xlSheet As Excel.Worksheet, ByVal repFrm As FrmReport) As Boolean
        ' row holds the target row picked by each Select Case below. When no case matches, it
        ' keeps whatever value it already had: 0 before the first select, and the ground row for
        ' the terrain select.
        Dim row As Integer

        ' Any failure in a lookup or a cell write jumps to the Catch, so the function stops
        ' part-way and returns False.
        Try

            '名称の書き込み
            Call setDatatoCell(xlSheet, 5, 12, tINFO.Name, False)

            '所在地の書き込み
            Call setDatatoCell(xlSheet, 6, 12, tINFO.Place, False)

            '診断年月日の書き込み
            Dim workStr As String
            ' The date text is the year plus "年 ", then "月 " and the month only when one is given.
            ' A month of "" or "0" leaves just the year part, trailing space included.
            workStr = tINFO.tYear & "年 "
            If tINFO.tMonth <> "" And tINFO.tMonth <> "0" Then
                workStr = workStr & tINFO.tMonth & "月 "
            End If

            Call setDatatoCell(xlSheet, 7, 12, workStr, False)

            '階数の書き込み
            Call setDatatoCell(xlSheet, 8, 12, tINFO.strFlCnt, False)

            '使用の書き込み
            Call setDatatoCell(xlSheet, 9, 12, tINFO.strSiyou, False)

            '外力条件地域係数の書き込み
            Call setDatatoCell(xlSheet, 10, 12, CStr(tINFO.TiikiZ), False)

            '地盤の書き込み
            Call setDatatoCell(xlSheet, 11, 12, "第" & CStr(tINFO.Jiban + 1) & "種地盤", False)

            ' FlCnt 0 is treated as a single storey. Both branches write the same first-floor text
            ' to row 13, formatted from the form label through Val, so a non-numeric label prints
            ' "0.00". Only row 12 differs: "---" for one storey, otherwise a fixed factor 1.00
            ' with the shape name from Keijou2.
            Dim kariKeijou As Decimal
            If tINFO.FlCnt = 0 Then     '1階建ての場合
                kariKeijou = Val(repFrm.lblKeijou1.Text)
                Call setDatatoCell(xlSheet, 13, 12, "1階：" & Format(kariKeijou, "#0.00") & "（" & tInfo_StrKeijou(tINFO.Keijou1) & "）", False)
                Call setDatatoCell(xlSheet, 12, 12, "2階：---", False)
            Else
                kariKeijou = Val(repFrm.lblKeijou1.Text)
                Call setDatatoCell(xlSheet, 13, 12, "1階：" & Format(kariKeijou, "#0.00") & "（" & tInfo_StrKeijou(tINFO.Keijou1) & "）", False)

                Call setDatatoCell(xlSheet, 12, 12, "2階：1.00（" & tInfo_StrKeijou(tINFO.Keijou2) & "）", False)
            End If

            '積雪深さの書き込み
            Call setDatatoCell(xlSheet, 14, 12, CStr(tINFO.SnowH) & "m", False)

            '1m2あたりの重さの書き込み
            Call setDatatoCell(xlSheet, 15, 12, CStr(tINFO.SnowVal), False)

            '構造用合板の有無
            Call setDatatoCell(xlSheet, 16, 12, tinfo_StrKonStr(tINFO.KonStc), False)

            '基礎等の状態の記入
            Select Case Trim(tINFO.strKiso)
                ' The match is on the trimmed text, so only the three Roman numerals select a
                ' description, index 0 to 2. Any other value leaves row 17 blank. The written text
                ' keeps strKiso as stored, untrimmed.
                Case "Ⅰ"
                    Call setDatatoCell(xlSheet, 17, 12, tINFO.strKiso & "：" & tInfo_KisoStr(0), False)
                Case "Ⅱ"
                    Call setDatatoCell(xlSheet, 17, 12, tINFO.strKiso & "：" & tInfo_KisoStr(1), False)
                Case "Ⅲ"
                    Call setDatatoCell(xlSheet, 17, 12, tINFO.strKiso & "：" & tInfo_KisoStr(2), False)
            End Select

            Call setDatatoCell(xlSheet, 19, 12, tINFO.strYuka, False)

            '方針の書き込み
            '計算方法(tINFO.Keisan),診断種(tINFO.Sindan),増改築(tINFO.Zoukai)
            '計算方法
            If tINFO.Keisan = 1 Then
                ' Keisan 1 prints the four-division method; every other value prints the
                ' eccentricity method. For Sindan, only values 1 to 3 write row 21, and anything
                ' else leaves it empty.
                Call setDatatoCell(xlSheet, 20, 12, "4分割法", False)
            Else
                Call setDatatoCell(xlSheet, 20, 12, "偏心率", False)
            End If

            '診断
            If tINFO.Sindan = 1 Then
                Call setDatatoCell(xlSheet, 21, 12, "在来軸組構法", False)
            ElseIf tINFO.Sindan = 2 Then
                Call setDatatoCell(xlSheet, 21, 12, "伝統構法", False)
            ElseIf tINFO.Sindan = 3 Then
                Call setDatatoCell(xlSheet, 21, 12, "枠組壁構法", False)
            End If

            '増改築
            If tINFO.Zoukai = 1 Then
                Call setDatatoCell(xlSheet, 22, 12, "無し", False)
            Else
                ' Any Zoukai other than 1 is reported as having an extension. It shows the stored
                ' year together with getWareki's rendering of the same year.
                Call setDatatoCell(xlSheet, 22, 12, "有り：" & tINFO.ZoukaiYear & "年 （" & getWareki(tINFO.ZoukaiYear) & "）", False)
            End If

            '補強計画の書き込み
            Call setDatatoCell(xlSheet, 23, 12, sindanINFO.hokyoPlan, False)

            '必要耐震判断方法の書き込み
            Call setDatatoCell(xlSheet, 24, 12, tinfo_NeedTHouhou(tINFO.NeedTHouhou - 1), False)

            '必要保有耐力の書き込み
            Call setDatatoCell(xlSheet, 29, 8, Format(needTINFO.S1 + needTINFO.S1_ex, "##0.00"), False)
            ' The second-floor required strength (S2 plus its extra S2_ex) is written only for
            ' multi-storey buildings. The first-floor sum is always written in column 8.
            If tINFO.FlCnt > 0 Then
                Call setDatatoCell(xlSheet, 29, 13, Format(needTINFO.S2 + needTINFO.S2_ex, "##0.00"), False)
            End If

            '床仕上げの書き込み
            Call setDatatoCell(xlSheet, 31, 8, tInfo_Yuka(tINFO.Yuka), False)

            Dim jibanNum As Integer
            ' The selector number comes from characters 6 and 7 of the stored name. For example, a
            ' name ending in "02" gives Mid "02", Val 2 and so row 39. Ground rows step by two
            ' from 37, and text that Val cannot read gives 0, which matches no case.
            jibanNum = Val(Mid(jibanINFO.jibanName, 6, 2))
            Select Case jibanNum
                Case 1
                    row = 37
                Case 2
                    row = 39
                Case 3
                    row = 41
                Case 4
                    row = 43
                Case 5
                    row = 45
            End Select

            ' The circle marks the chosen option in column 20. The free-text note always goes to
            ' row 37, column 22, whichever option was marked.
            Call setDatatoCell(xlSheet, row, 20, "○", False)
            Call setDatatoCell(xlSheet, 37, 22, jibanINFO.jibanTxt, False)

            ' Terrain options map to rows 49, 51, 53 and 55. row is not reset here, so an
            ' unmatched number marks the same row as the ground section.
            jibanNum = Val(Mid(jibanINFO.tikeiName, 6, 2))
            Select Case jibanNum
                Case 1
                    row = 49
                Case 2
                    row = 51
                Case 3
                    row = 53
                Case 4
                    row = 55
            End Select

            Call setDatatoCell(xlSheet, row, 20, "○", False)
            Call setDatatoCell(xlSheet, 49, 22, jibanINFO.tikeiTxt, False)

            ' Row 58 is preset so that an unmatched foundation number marks row 58. The mapping is
            ' not in order: number 8 goes to row 62, between numbers 3 (row 61) and 4 (row 63).
            row = 58
            jibanNum = Val(Mid(jibanINFO.kisoName, 6, 2))
            Select Case jibanNum
                Case 1
                    row = 59
                Case 2
                    row = 60
                Case 3
                    row = 61
                Case 4
                    row = 63
                Case 5
                    row = 64
                Case 6
                    row = 65
                Case 7
                    row = 66
                Case 8
                    row = 62
            End Select
            Call setDatatoCell(xlSheet, row, 20, "○", False)
            Call setDatatoCell(xlSheet, 59, 22, jibanINFO.kisoTxt, False)

        Catch ex As Exception
            ' The log message carries the exception text. Returning False lets the caller see that
            ' the outline sheet is incomplete.
            Call C_Trace.LogOut("ER", "建物概要出力時にエラーが発生しました。詳細：" & ex.Message, True)
            outGaiyo_Data = False
            Exit Function
        End Try

        ' Reached only when every write above succeeded.
        outGaiyo_Data = True

    End Function
#End Region

    ''' <summary>
    ''' For targetF 1 on a multi-storey building, this returns the tInfo_Keijou factor indexed by
    ''' Keijou2. A single storey, or any other targetF, gives 1. For example, getKeijou(2) is 1 no
    ''' matter what the stored shapes are.
    ''' </summary>
    Public Function getKeijou(ByVal targetF As Integer) As Decimal
        If targetF = 1 Then
            If tINFO.FlCnt = 0 Then
                getKeijou = 1
            Else
                Dim kariKeijou As Integer
                kariKeijou = tINFO.Keijou2
                getKeijou = tInfo_Keijou(kariKeijou)
            End If
        Else
            getKeijou = 1
        End If

    End Function
#Region "必要耐力の書き出し"
    ''' <summary>
    ''' Writes the required-strength sheet. Input factors go in row 11 (first floor) and row 9
    ''' (second floor). Four-division results go in rows 29–32 and 25–28. The per-wall table starts
    ''' at row 39 and the triangle bracing table at row 64. The eccentricity block in rows 81–84 is
    ''' written only when Keisan is 2.
    ''' </summary>
    Private Function outNeedT_Data(ByVal xlSheet As Excel.Worksheet, ByVal repFrm As FrmReport) As Boolean
        ' These corner lengths are reused by both floors' triangle loops, and each element reloads
        ' them.
        Dim x1 As Decimal
        Dim x2 As Decimal
        Dim x3 As Decimal
        Dim y1 As Decimal
        Dim y2 As Decimal
        Dim y3 As Decimal

        ' Step between rows of the per-wall tables: one sheet row per grid row.
        Const DANROW As Integer = 1

        Try
            '入力データの書き込み
            Call setDatatoCell(xlSheet, 11, 4, Format(needTINFO.S1 + needTINFO.S1_ex, "##0.00"), False)         'Ｓ
            Call setDatatoCell(xlSheet, 11, 8, repFrm.lblSt1.Text, False)
            Call setDatatoCell(xlSheet, 11, 12, CStr(tINFO.SnowVal), False)     '積雪荷重
            Call setDatatoCell(xlSheet, 11, 16, Format(tINFO.TiikiZ, "##0.0"), False)         'Ｚ
            Call setDatatoCell(xlSheet, 11, 20, Format(tInfo_Jiban(tINFO.Jiban), "##0.0"), False)    'Ｇ
            Call setDatatoCell(xlSheet, 11, 24, repFrm.lblKeijou1.Text, False)       'ｆ
            Call setDatatoCell(xlSheet, 11, 28, Format(tInfo_KonStr(tINFO.KonStc), "##0.0"), False) 'Ｆｗ
            Call setDatatoCell(xlSheet, 11, 32, Format(needTINFO.Res1, "##0.00"), False)        'C

            ' The second-floor input row is filled only when there is more than one storey and
            ' FlJudge is set. Otherwise row 9 stays as the template had it.
            If tINFO.FlCnt > 0 And tINFO.FlJudge Then      '１階建ての場合は書き込まない
                Call setDatatoCell(xlSheet, 9, 4, Format(needTINFO.S2 + needTINFO.S2_ex, "##0.00"), False)
                Call setDatatoCell(xlSheet, 9, 8, repFrm.lblSt2.Text, False)
                Call setDatatoCell(xlSheet, 9, 12, CStr(tINFO.SnowVal), False)     '積雪荷重
                Call setDatatoCell(xlSheet, 9, 16, Format(tINFO.TiikiZ, "##0.0"), False)
                Call setDatatoCell(xlSheet, 9, 20, Format(tInfo_Jiban(tINFO.Jiban), "##0.0"), False)
                ' A fixed 1.00 is written for the second-floor shape factor, the same value
                ' outGaiyo_Data prints for the second floor.
                Call setDatatoCell(xlSheet, 9, 24, "1.00", False)
                Call setDatatoCell(xlSheet, 9, 28, Format(tInfo_KonStr(tINFO.KonStc), "##0.0"), False)  'Ｆｗ
                Call setDatatoCell(xlSheet, 9, 32, Format(needTINFO.Res2, "##0.00"), False)
            End If

            Call setDatatoCell(xlSheet, 18, 6, tINFO.strYuka, False)

            '上部構造評定の書き込み
            If tINFO.Keisan = 1 Then '４分割法
                ' Rows 29–32 hold the four strips ka, kb, ha and hb of the first floor. The
                ' columns run 11 for A, 14 for the result, then 17, 20, 23 and 27 for form labels.
                ' Under the eccentricity method this whole block is skipped.
                Call setDatatoCell(xlSheet, 29, 11, Format(needTINFO.A1_ka, "##0.000"), False)
                Call setDatatoCell(xlSheet, 30, 11, Format(needTINFO.A1_kb, "##0.000"), False)
                Call setDatatoCell(xlSheet, 31, 11, Format(needTINFO.A1_ha, "##0.000"), False)
                Call setDatatoCell(xlSheet, 32, 11, Format(needTINFO.A1_hb, "##0.000"), False)

                Call setDatatoCell(xlSheet, 29, 14, Format(needTINFO.Res1_ka, "##0.000"), False)
                Call setDatatoCell(xlSheet, 30, 14, Format(needTINFO.Res1_kb, "##0.000"), False)
                Call setDatatoCell(xlSheet, 31, 14, Format(needTINFO.Res1_ha, "##0.000"), False)
                Call setDatatoCell(xlSheet, 32, 14, Format(needTINFO.Res1_hb, "##0.000"), False)
                '---------------------------------------------------------------------
                Call setDatatoCell(xlSheet, 29, 17, repFrm.lblKaPw1.Text, False)
                Call setDatatoCell(xlSheet, 30, 17, repFrm.lblKbPw1.Text, False)
                Call setDatatoCell(xlSheet, 31, 17, repFrm.lblHaPw1.Text, False)
                Call setDatatoCell(xlSheet, 32, 17, repFrm.lblHbPw1.Text, False)

                Call setDatatoCell(xlSheet, 29, 20, repFrm.lblKaPe1.Text, False)
                Call setDatatoCell(xlSheet, 30, 20, repFrm.lblKbPe1.Text, False)
                Call setDatatoCell(xlSheet, 31, 20, repFrm.lblHaPe1.Text, False)
                Call setDatatoCell(xlSheet, 32, 20, repFrm.lblHbPe1.Text, False)

                Call setDatatoCell(xlSheet, 29, 23, repFrm.lblKaP1.Text, False)
                Call setDatatoCell(xlSheet, 30, 23, repFrm.lblKbP1.Text, False)
                Call setDatatoCell(xlSheet, 31, 23, repFrm.lblHaP1.Text, False)
                Call setDatatoCell(xlSheet, 32, 23, repFrm.lblHbP1.Text, False)

                Call setDatatoCell(xlSheet, 29, 27, repFrm.lblKaJ1.Text, False)
                Call setDatatoCell(xlSheet, 30, 27, repFrm.lblKbJ1.Text, False)
                Call setDatatoCell(xlSheet, 31, 27, repFrm.lblHaJ1.Text, False)
                Call setDatatoCell(xlSheet, 32, 27, repFrm.lblHbJ1.Text, False)

                ' Each direction's result fills the first of its two-row pair: X in row 29 and Y
                ' in row 31.
                Call setDatatoCell(xlSheet, 29, 30, repFrm.lblXE1.Text, False)
                Call setDatatoCell(xlSheet, 31, 30, repFrm.lblYE1.Text, False)

                ' The second floor uses rows 25–28, above the first floor, with the same columns.
                ' It is written only under the same two-storey and FlJudge condition as row 9.
                If tINFO.FlCnt > 0 And tINFO.FlJudge Then
                    Call setDatatoCell(xlSheet, 25, 11, Format(needTINFO.A2_ka, "##0.000"), False)
                    Call setDatatoCell(xlSheet, 26, 11, Format(needTINFO.A2_kb, "##0.000"), False)
                    Call setDatatoCell(xlSheet, 27, 11, Format(needTINFO.A2_ha, "##0.000"), False)
                    Call setDatatoCell(xlSheet, 28, 11, Format(needTINFO.A2_hb, "##0.000"), False)

                    Call setDatatoCell(xlSheet, 25, 14, Format(needTINFO.Res2_ka, "##0.000"), False)
                    Call setDatatoCell(xlSheet, 26, 14, Format(needTINFO.Res2_kb, "##0.000"), False)
                    Call setDatatoCell(xlSheet, 27, 14, Format(needTINFO.Res2_ha, "##0.000"), False)
                    Call setDatatoCell(xlSheet, 28, 14, Format(needTINFO.Res2_hb, "##0.000"), False)
                    '---------------------------------------------------------------------
                    Call setDatatoCell(xlSheet, 25, 17, repFrm.lblKaPw2.Text, False)
                    Call setDatatoCell(xlSheet, 26, 17, repFrm.lblKbPw2.Text, False)
                    Call setDatatoCell(xlSheet, 27, 17, repFrm.lblHaPw2.Text, False)
                    Call setDatatoCell(xlSheet, 28, 17, repFrm.lblHbPw2.Text, False)
                    Call setDatatoCell(xlSheet, 25, 20, repFrm.lblKaPe2.Text, False)
                    Call setDatatoCell(xlSheet, 26, 20, repFrm.lblKbPe2.Text, False)
                    Call setDatatoCell(xlSheet, 27, 20, repFrm.lblHaPe2.Text, False)
                    Call setDatatoCell(xlSheet, 28, 20, repFrm.lblHbPe2.Text, False)
                    Call setDatatoCell(xlSheet, 25, 23, repFrm.lblKaP2.Text, False)
                    Call setDatatoCell(xlSheet, 26, 23, repFrm.lblKbP2.Text, False)
                    Call setDatatoCell(xlSheet, 27, 23, repFrm.lblHaP2.Text, False)
                    Call setDatatoCell(xlSheet, 28, 23, repFrm.lblHbP2.Text, False)
                    Call setDatatoCell(xlSheet, 25, 27, repFrm.lblKaJ2.Text, False)
                    Call setDatatoCell(xlSheet, 26, 27, repFrm.lblKbJ2.Text, False)
                    Call setDatatoCell(xlSheet, 27, 27, repFrm.lblHaJ2.Text, False)
                    Call setDatatoCell(xlSheet, 28, 27, repFrm.lblHbJ2.Text, False)
                    Call setDatatoCell(xlSheet, 25, 30, repFrm.lblXE2.Text, False)
                    Call setDatatoCell(xlSheet, 27, 30, repFrm.lblYE2.Text, False)
                End If

            End If      '偏心率の場合は何もしない

            'データ表1の書き込み　１階部分
            Dim i As Integer
            Dim j As Integer
            j = 39
            ' One sheet row per grid row, starting at 39. The grid columns 7 and 6 go to sheet
            ' columns 10 and 13, in that crossed order. flSINFO_1 must have an entry for every
            ' grid row, or the index fails and the function returns False.
            For i = 0 To repFrm.Hdt01.Rows.Count - 1
                Call setDatatoCell(xlSheet, j, 2, repFrm.Hdt01.Rows(i)(0), False)
                Call setDatatoCell(xlSheet, j, 4, repFrm.Hdt01.Rows(i)(1), False)
                Call setDatatoCell(xlSheet, j, 6, repFrm.Hdt01.Rows(i)(4), False)
                Call setDatatoCell(xlSheet, j, 8, repFrm.Hdt01.Rows(i)(5), False)
                Call setDatatoCell(xlSheet, j, 10, repFrm.Hdt01.Rows(i)(7), False)
                Call setDatatoCell(xlSheet, j, 13, repFrm.Hdt01.Rows(i)(6), False)
                Call setDatatoCell(xlSheet, j, 15, repFrm.Hdt01.Rows(i)(8), False)
                Call setDatatoCell(xlSheet, j, 17, flSINFO_1(i).bal, False)
                j = j + DANROW
            Next

            ' Written after the table, whatever its length, so the table must not reach row 59.
            Call setDatatoCell(xlSheet, 59, 6, repFrm.lblA1_ex.Text, False)    'A1'

            '上部構造評定（筋交い）１階部分の書き込み
            j = 64

            ' Frame width B and the two heights used as the three sides of each bracing triangle.
            Dim txtB As Decimal     '幅Ｂ
            Dim txtHA As Decimal        '構面高さHA
            Dim txtH0 As Decimal        '構面高さH0

            Dim s As Decimal
            Dim uu As Decimal

            ' With no first-floor triangle data the section is skipped. When data exists, every
            ' element is written, including zero-length ones, unlike the second-floor loop.
            If flTRSINFO_1 IsNot Nothing Then
                For i = 0 To flTRSINFO_1.Length - 1
                    x1 = flTRSINFO_1(i).x1
                    x2 = flTRSINFO_1(i).x2
                    x3 = flTRSINFO_1(i).x3
                    y1 = flTRSINFO_1(i).y1
                    y2 = flTRSINFO_1(i).y2
                    y3 = flTRSINFO_1(i).y3
                    txtB = flTRSINFO_1(i).la     '幅Ｂの取得
                    txtHA = flTRSINFO_1(i).lb        '構面高さHＡの取得
                    txtH0 = flTRSINFO_1(i).lc       '構面高さH0の取得
                    uu = (txtB + txtHA + txtH0) / 2
                    ' Heron's formula gives the triangle area from the three frame lengths, with
                    ' uu as half the perimeter. For example, B=3, HA=4 and H0=5 give uu=6 and
                    ' s=√(6·3·2·1)=6. Lengths that cannot form a triangle give area 0.
                    s = Math.Sqrt(Math.Max(0D, uu * (uu - txtB) * (uu - txtHA) * (uu - txtH0)))

                    ' Columns 2–6 repeat the three lengths, and column 8 shows the area passed
                    ' through ketaMake with 3. The weighted columns use the unrounded s.
                    Call setDatatoCell(xlSheet, j, 2, flTRSINFO_1(i).la, False)    '幅B
                    Call setDatatoCell(xlSheet, j, 4, flTRSINFO_1(i).lb, False)       '構面ＨA
                    Call setDatatoCell(xlSheet, j, 6, flTRSINFO_1(i).lc, False)      '構面高さH0
                    Call setDatatoCell(xlSheet, j, 8, ketaMake(s, 3), False)            '面積A
                    ' Each corner length is the mean of three readings, and the next column is
                    ' area times that mean. For example, x readings 1, 2 and 3 average 2, and with
                    ' s = 6 column 12 gets 12.
                    Call setDatatoCell(xlSheet, j, 10, (x1 + x2 + x3) / 3, False)   '柱頭の造り付け長さX（３箇所の平均）
                    Call setDatatoCell(xlSheet, j, 12, s * ((x1 + x2 + x3) / 3), False)
                    Call setDatatoCell(xlSheet, j, 14, (y1 + y2 + y3) / 3, False)  '柱脚の造り付け長さY（３箇所の平均）
                    Call setDatatoCell(xlSheet, j, 16, s * ((y1 + y2 + y3) / 3), False)
                    j = j + 1
                Next
            End If

            '偏心率
            If tINFO.Keisan = 2 Then
                ' Both floors' G values are written whenever the eccentricity method is used. The
                ' remaining second-floor values (rows 81–82) wait for the floor-count and FlJudge
                ' checks below, and first-floor values fill rows 83–84.
                Call setDatatoCell(xlSheet, 81, 7, repFrm.lblGx2.Text, False)   'Gx'
                Call setDatatoCell(xlSheet, 82, 7, repFrm.lblGy2.Text, False)    'Gy'

                Call setDatatoCell(xlSheet, 83, 7, repFrm.lblGx1.Text, False)  'Gx'
                Call setDatatoCell(xlSheet, 84, 7, repFrm.lblGy1.Text, False)  'Gy'

                Call setDatatoCell(xlSheet, 83, 11, repFrm.lblSx1.Text, False)  'Sx
                Call setDatatoCell(xlSheet, 84, 11, repFrm.lblSy1.Text, False)  'Sy

                Call setDatatoCell(xlSheet, 83, 15, repFrm.lblex1.Text, False)  'ex
                Call setDatatoCell(xlSheet, 84, 15, repFrm.lbley1.Text, False)  'ey

                Call setDatatoCell(xlSheet, 83, 18, repFrm.lblkx1.Text, False)   'kx'
                Call setDatatoCell(xlSheet, 84, 18, repFrm.lblky1.Text, False)   'ky'

                Call setDatatoCell(xlSheet, 83, 21, repFrm.lblrex1.Text, False)  'rex'
                Call setDatatoCell(xlSheet, 84, 21, repFrm.lblrey1.Text, False)  'rey'

                Call setDatatoCell(xlSheet, 83, 25, repFrm.lblhenx1.Text, False)  '偏心率ex
                Call setDatatoCell(xlSheet, 84, 25, repFrm.lblheny1.Text, False)  '偏心率ey

                Call setDatatoCell(xlSheet, 81, 28, tInfo_Yuka(tINFO.Yuka), False)  '床仕上げ'
                Call setDatatoCell(xlSheet, 83, 31, repFrm.lbltex1.Text, False)    'tex'
                Call setDatatoCell(xlSheet, 84, 31, repFrm.lbltey1.Text, False)    'tey'

                ' Under the eccentricity method, a second storey adds its own table beside the
                ' first: same start row 39, columns 19–32.
                If tINFO.FlCnt > 0 Then     '階数２以上の場合

                    'データ表2の書き込み
                    j = 39
                    For i = 0 To repFrm.Hdt02.Rows.Count - 1
                        Call setDatatoCell(xlSheet, j, 19, repFrm.Hdt02.Rows(i)(0), False)
                        Call setDatatoCell(xlSheet, j, 21, repFrm.Hdt02.Rows(i)(1), False)
                        Call setDatatoCell(xlSheet, j, 23, repFrm.Hdt02.Rows(i)(4), False)
                        Call setDatatoCell(xlSheet, j, 25, repFrm.Hdt02.Rows(i)(5), False)
                        Call setDatatoCell(xlSheet, j, 27, repFrm.Hdt02.Rows(i)(7), False)
                        Call setDatatoCell(xlSheet, j, 30, repFrm.Hdt02.Rows(i)(6), False)
                        Call setDatatoCell(xlSheet, j, 32, repFrm.Hdt02.Rows(i)(8), False)
                        j = j + DANROW
                    Next

                    ' Placed in row 59 like A1, but in column 23 on the second-floor side.
                    Call setDatatoCell(xlSheet, 59, 23, repFrm.lblA2_ex.Text, False)    'A2'

                    '上部構造評定（筋交い）２階部分の書き込み
                    j = 64

                    If flTRSINFO_2 IsNot Nothing Then
                        For i = 0 To flTRSINFO_2.Length - 1
                            ' The loop ends at the first triangle with zero width, so entries
                            ' after it are never written even if they hold data.
                            If flTRSINFO_2(i).la = 0 Then Exit For
                            x1 = flTRSINFO_2(i).x1
                            x2 = flTRSINFO_2(i).x2
                            x3 = flTRSINFO_2(i).x3
                            y1 = flTRSINFO_2(i).y1
                            y2 = flTRSINFO_2(i).y2
                            y3 = flTRSINFO_2(i).y3
                            txtB = flTRSINFO_2(i).la     '幅Ｂの取得
                            txtHA = flTRSINFO_2(i).lb        '構面高さHＡの取得
                            txtH0 = flTRSINFO_2(i).lc       '構面高さH0の取得
                            uu = (txtB + txtHA + txtH0) / 2
                            ' Same Heron area as the first-floor loop.
                            s = Math.Sqrt(Math.Max(0D, uu * (uu - txtB) * (uu - txtHA) * (uu - txtH0)))

                            Call setDatatoCell(xlSheet, j, 19, flTRSINFO_2(i).la, False)    '幅B
                            Call setDatatoCell(xlSheet, j, 21, flTRSINFO_2(i).lb, False)       '構面ＨA
                            Call setDatatoCell(xlSheet, j, 23, flTRSINFO_2(i).lc, False)      '構面高さH0
                            Call setDatatoCell(xlSheet, j, 25, ketaMake(s, 3), False)            '面積A
                            Call setDatatoCell(xlSheet, j, 27, (x1 + x2 + x3) / 3, False)   '柱頭の造り付け長さX（３箇所の平均）
                            Call setDatatoCell(xlSheet, j, 29, s * ((x1 + x2 + x3) / 3), False)
                            Call setDatatoCell(xlSheet, j, 31, (y1 + y2 + y3) / 3, False)  '柱脚の造り付け長さY（３箇所の平均）
                            Call setDatatoCell(xlSheet, j, 33, s * ((y1 + y2 + y3) / 3), False)
                            j = j + 1
                        Next
                    End If

                    ' The second floor's stiffness and eccentricity values are copied only when
                    ' FlJudge is set, leaving rows 81–82 partly blank otherwise.
                    If tINFO.FlJudge = True Then    '階により形が異なるかどうか
                        Call setDatatoCell(xlSheet, 81, 11, repFrm.lblSx2.Text, False)  'Sx
                        Call setDatatoCell(xlSheet, 82, 11, repFrm.lblSy2.Text, False)  'Sy

                        Call setDatatoCell(xlSheet, 81, 15, repFrm.lblex2.Text, False)  'ex
                        Call setDatatoCell(xlSheet, 82, 15, repFrm.lbley2.Text, False)  'ey

                        Call setDatatoCell(xlSheet, 81, 18, repFrm.lblkx2.Text, False)   'kx'
                        Call setDatatoCell(xlSheet, 82, 18, repFrm.lblky2.Text, False)   'ky'

                        Call setDatatoCell(xlSheet, 81, 21, repFrm.lblrex2.Text, False)  'rex'
                        Call setDatatoCell(xlSheet, 82, 21, repFrm.lblrey2.Text, False)  'rey'

                        Call setDatatoCell(xlSheet, 81, 25, repFrm.lblhenx2.Text, False)   '偏心率ex
                        Call setDatatoCell(xlSheet, 82, 25, repFrm.lblheny2.Text, False)   '偏心率ey

                        Call setDatatoCell(xlSheet, 81, 31, repFrm.lbltex2.Text, False)    'tex'
                        Call setDatatoCell(xlSheet, 82, 31, repFrm.lbltey2.Text, False)    'tey'
                    End If
                End If

            End If

        Catch ex As Exception
            ' Same failure contract as the outline writer: log the message and return False.
            Call C_Trace.LogOut("ER", "必要耐力出力時にエラーが発生しました。詳細：" & ex.Message, True)
            outNeedT_Data = False
            Exit Function
        End Try

        outNeedT_Data = True

    End Function
#End Region

#Region "劣化情報の書き込み"
    ''' <summary>
    ''' Writes the deterioration sheet. kariList turns a check-item index into its sheet row, so
    ''' each flagged item lands on its own line.
    ''' </summary>
    Private Function outRekka_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim kariList() As Integer
        Dim i As Integer


        Try
            ' Thirteen target rows, so index i picks row kariList(i); for example, i = 3 writes
            ' row 11. Flag arrays longer than 13 make kariList(i) fail, and the function returns
            ' False.
            kariList = {7, 9, 10, 11, 15, 16, 19, 20, 21, 22, 24, 25, 26}

            '築年数の書き込み
            If Val(tINFO.Tiku) < 10 Then
                Call setDatatoCell(xlSheet, 6, 30, "築10年未満", False)
            Else
                Call setDatatoCell(xlSheet, 6, 30, "築10年以上", False)
            End If

            ' The loop length follows SdatFlag, so RdatFlag must have at least as many entries.
            For i = 0 To SdatFlag.Length - 1
                If SdatFlag(i) = True Then
                    ' Column 30 is written when SdatFlag is set, and column 34 when RdatFlag is
                    ' set. Both take RekkaSdat at the same index, and an item with neither flag
                    ' leaves its row blank.
                    Call setDatatoCell(xlSheet, kariList(i), 30, CStr(RekkaSdat(i)), False)
                End If

                If RdatFlag(i) = True Then
                    Call setDatatoCell(xlSheet, kariList(i), 34, CStr(RekkaSdat(i)), False)
                End If

            Next

            ' The overall deterioration reduction result goes below the item list in row 29,
            ' column 34.
            Call setDatatoCell(xlSheet, 29, 34, CStr(ResRekka), False)     '耐久劣化等の低減係数の算出結果

        Catch ex As Exception
            Call C_Trace.LogOut("ER", "劣化情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            outRekka_Data = False
            Exit Function
        End Try

        ' Reached only when every item and the result were written without an exception.
        outRekka_Data = True

    End Function

#End Region

#End Region

End Module
