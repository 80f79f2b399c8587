Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Excel
Imports System.IO.Compression

Partial Module M_Common

    ''' <summary>
    ''' Function    :プレカット伏図を描画
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <returns></returns>
    ''' <remarks>Excel画面に伏図を描画する</remarks>
    Public Function outDrawData(ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet) As Boolean

        ' One Try covers the whole drawing, so a failure in any floor or table stops all later
        ' drawing rather than skipping just that part.
        Try
            Dim strName As String
            strName = tINFO.Name
            ' The name and the scale Bairitu go to the sheet through setDatatoCell before any
            ' shape is drawn; Bairitu, in sheet points per model unit, then scales every
            ' coordinate below.
            Call setDatatoCell(xlSheet, 2, 2, strName, False)
            Call setDatatoCell(xlSheet, 1, 13, tINFO.Bairitu, False)

            '外周図
            Dim ori_x As Double                         '原点X座標
            Dim ori_y As Double                         '原点Y座標
            Dim bLeft As Double
            Dim bTop As Double
            Dim Cell As Object
            '2F原点位置
            Cell = xlSheet.Cells(20, 3)
            ' Each floor is drawn relative to the top-left corner of a fixed cell: row 20, column
            ' 3 gives ori_x/ori_y for the upper floor, and row 42, column 3 gives bLeft/bTop for
            ' the lower floor. Moving either plan means changing these cells.
            ori_x = Cell.Left                           '２階原点位置X座標
            ori_y = Cell.Top                            '２階原点位置Y座標
            '1F原点位置
            Cell = xlSheet.Cells(42, 3)
            bLeft = Cell.Left                           '１階原点位置X座標
            ' Sheet Top grows downward while model Y grows upward, so every Y coordinate below is
            ' subtracted from bTop or ori_y, and every X coordinate is added to bLeft or ori_x.
            bTop = Cell.Top                             '１階原点位置Y座標

            Dim spc_x As Double                         'Xスペース
            Dim spc_y As Double                         'Yスペース

            ' Axis lines run 420 pt along X and 280 pt up along Y from each origin, and the X and
            ' Y letters sit just past their ends.
            spc_x = 400 + 20                            '420ミリ
            spc_y = 250 + 30                            '280ミリ

            '2荷重原点追記 2015.4.2
            xlSheet.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, bLeft - 4, bTop - 4, 8, 8)
            ' The 36 pt wide 原点 label ends exactly at the origin's X and starts 4 pt below it,
            ' beside the 8 pt circle that was shifted 4 pt so it centres on the origin.
            Call AddTextBOX(xlSheet, bLeft - 36, bTop + 4, 36, 16, "原点", "X")

            ' The X axis runs right from the origin; the Y axis is drawn from its top end down to
            ' the origin, since a smaller Top is higher on the sheet.
            Call AddLINES(xlSheet, bLeft, bTop, bLeft + spc_x, bTop, 17, "X")
            Call AddLINES(xlSheet, bLeft, bTop - spc_y, bLeft, bTop, 17, "X")
            ' The 16 pt letter boxes sit past the axis ends: the X box is centred vertically on
            ' the axis by the 8 pt shift, and the Y box ends at the Y axis's top, shifted 7 pt
            ' left to straddle it.
            Call AddTextBOX(xlSheet, bLeft + spc_x, bTop - 8, 16, 16, "X", "X")
            Call AddTextBOX(xlSheet, bLeft - 7, bTop - spc_y - 16, 16, 16, "Y", "X")

            '1荷重原点追記 2015.4.2
            xlSheet.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, ori_x - 4, ori_y - 4, 8, 8)
            ' The upper-floor origin gets the same circle, label, axes and letters, built from
            ' ori_x/ori_y with identical offsets.
            Call AddTextBOX(xlSheet, ori_x - 36, ori_y + 4, 36, 16, "原点", "X")
            Call AddLINES(xlSheet, ori_x, ori_y, ori_x + spc_x, ori_y, 17, "X")
            Call AddLINES(xlSheet, ori_x, ori_y - spc_y, ori_x, ori_y, 17, "X")
            Call AddTextBOX(xlSheet, ori_x + spc_x, ori_y - 8, 16, 16, "X", "X")
            Call AddTextBOX(xlSheet, ori_x - 7, ori_y - spc_y - 16, 16, 16, "Y", "X")

                ' flW, px1, py1 and px2 are declared outside the span loops and are reused by the
                ' upper-floor span loop. flSINFO_1, unlike the other three floor arrays, is read
                ' without a Nothing check, so a Nothing array makes the function return False
                ' before any wall line is drawn.
                Dim flW As Double
                Dim px1 As Double
                Dim py1 As Double
                Dim px2 As Double
                '１階スパン寸法
                For i As Integer = 0 To flSINFO_1.Length - 1
                    ' Model lengths become sheet points by multiplying by Bairitu, and each label
                    ' undoes this with /Bairitu*1000. For example, Lx 1.82 at Bairitu 20 gives px1
                    ' 36.4 pt and the label "1820".
                    flW = flSINFO_1(i).La * CDec(tINFO.Bairitu)
                    ' Lb is used as the span's Y extent: the rectangle covers model X from Lx to
                    ' Lx + La and model Y from Ly to Ly + Lb. A zero La skips the span, with no
                    ' rectangle and no dimensions.
                    px1 = flSINFO_1(i).Lx * CDec(tINFO.Bairitu)       '点１－Xの距離
                    py1 = flSINFO_1(i).Ly * CDec(tINFO.Bairitu)       '点１－Yの距離
                    px2 = flSINFO_1(i).Lb * CDec(tINFO.Bairitu)       '点２－Xの距離
                    '★2.01 2016.2.12
                    If flW <> 0 Then
                        '＊2012/09/26
                        Call AddRect(xlSheet, bLeft + px1, bTop - py1 - px2, flW, px2, False)
                        ' For example, Bairitu 20 with Lx 1.5, Ly 0.5, La 3 and Lb 2 gives a
                        ' rectangle at left bLeft + 30 and top bTop - 50, 60 wide and 40 tall,
                        ' with X labels 1500 and 4500 and Y labels 500 and 2500.
                        Dim fontx1 As Single
                        Dim fonty1 As Single
                        '１
                        '１Ｘ１
                        fontx1 = bLeft + px1 + flW
                        fonty1 = bTop + 6
                        ' X dimension ticks hang 6 to 14 pt below the floor's origin line, with
                        ' their labels underneath. Y ticks sit 6 to 14 pt left of the origin, with
                        ' labels further left.
                        xlSheet.Shapes.AddLine(bLeft + px1, fonty1, bLeft + px1, fonty1 + 8)
                        ' Both X labels give positions measured from the origin, not the span's
                        ' width: the left tick shows Lx and the right tick Lx + La, each in an 18
                        ' by 40 box centred 1 pt left of its tick.
                        Call AddTextBOX(xlSheet, bLeft + px1 - 10, fonty1 + 8, 18, 40, CStr(px1 / tINFO.Bairitu * 1000), "Y")
                        xlSheet.Shapes.AddLine(fontx1, fonty1, fontx1, fonty1 + 8)
                        Call AddTextBOX(xlSheet, fontx1 - 10, fonty1 + 8, 18, 40, CStr((flW + px1) / tINFO.Bairitu * 1000), "Y")

                        '１Ｙ１
                        fontx1 = bLeft - 6
                        ' The Y ticks are drawn at the span's top edge first and its bottom edge
                        ' second, but each label is placed at its own level: the py1 label centres
                        ' within 1 pt of the bottom edge and the py1 + px2 label within 1 pt of
                        ' the top edge.
                        fonty1 = bTop - py1 - px2
                        xlSheet.Shapes.AddLine(fontx1 - 8, fonty1, fontx1, fonty1)
                        Call AddTextBOX(xlSheet, fontx1 - 45, bTop - py1 - 10, 40, 18, CStr(py1 / tINFO.Bairitu * 1000), "X")
                        xlSheet.Shapes.AddLine(fontx1 - 8, bTop - py1, fontx1, bTop - py1)
                        Call AddTextBOX(xlSheet, fontx1 - 45, fonty1 - 10, 40, 18, CStr((px2 + py1) / tINFO.Bairitu * 1000), "X")
                    End If
                Next

            Dim fx1 As Double
            Dim fy1 As Double
            Dim fx2 As Double
            Dim fy2 As Double
            Dim fx3 As Double
            Dim fy3 As Double
            '１階傾斜部
            If flTRSINFO_1 IsNot Nothing Then      '2012/12/19

                ' Each entry's three corners are scaled the same way as the spans. No zero-size
                ' check is made, so every entry is drawn, and a Nothing flTRSINFO_1 skips the
                ' whole block.
                For i As Integer = 0 To flTRSINFO_1.Length - 1
                    fx1 = flTRSINFO_1(i).x1 * CDec(tINFO.Bairitu)    'ｺｰﾅｰｶｯﾄ部尺
                    fx2 = flTRSINFO_1(i).x2 * CDec(tINFO.Bairitu)    'ｺｰﾅｰｶｯﾄ部尺
                    fx3 = flTRSINFO_1(i).x3 * CDec(tINFO.Bairitu)    'ｺｰﾅｰｶｯﾄ部尺

                    fy1 = flTRSINFO_1(i).y1 * CDec(tINFO.Bairitu)    'ｺｰﾅｰｶｯﾄ部尺
                    fy2 = flTRSINFO_1(i).y2 * CDec(tINFO.Bairitu)    'ｺｰﾅｰｶｯﾄ部尺
                    fy3 = flTRSINFO_1(i).y3 * CDec(tINFO.Bairitu)    'ｺｰﾅｰｶｯﾄ部尺
                    ' Each sloped part is drawn as a triangle through its three scaled points, and
                    ' every corner gets its own X and Y dimension alongside the span dimensions.
                    xlSheet.Shapes.AddLine(bLeft + fx1, bTop - fy1, bLeft + fx3, bTop - fy3)
                    xlSheet.Shapes.AddLine(bLeft + fx1, bTop - fy1, bLeft + fx2, bTop - fy2)
                    xlSheet.Shapes.AddLine(bLeft + fx2, bTop - fy2, bLeft + fx3, bTop - fy3)

                    Dim fontx1 As Single
                    Dim fonty1 As Single
                    '１
                    '１Ｘ１
                    fontx1 = bLeft + px1 + flW
                    fonty1 = bTop + 6
                    ' Sloped-part ticks share the rows used by the span dimensions, so a corner at
                    ' the same coordinate as a span edge prints its label over the span's label.
                    xlSheet.Shapes.AddLine(bLeft + fx1, fonty1, bLeft + fx1, fonty1 + 8)
                    Call AddTextBOX(xlSheet, bLeft + fx1 - 10, fonty1 + 8, 18, 40, CStr(fx1 / tINFO.Bairitu * 1000), "Y")
                    xlSheet.Shapes.AddLine(bLeft + fx3, fonty1, bLeft + fx3, fonty1 + 8)
                    Call AddTextBOX(xlSheet, bLeft + fx3 - 10, fonty1 + 8, 18, 40, CStr(fx3 / tINFO.Bairitu * 1000), "Y")
                    xlSheet.Shapes.AddLine(bLeft + fx2, fonty1, bLeft + fx2, fonty1 + 8)
                    Call AddTextBOX(xlSheet, bLeft + fx2 - 10, fonty1 + 8, 18, 40, CStr(fx2 / tINFO.Bairitu * 1000), "Y")


                    '１Ｙ１
                    fontx1 = bLeft - 6
                    ' The Y ticks follow the same rule on the left side, one per corner at bTop
                    ' minus that corner's scaled Y, each label centred within about 1 pt of its
                    ' tick.
                    fonty1 = bTop - fy1
                    xlSheet.Shapes.AddLine(fontx1 - 8, fonty1, fontx1, fonty1)
                    Call AddTextBOX(xlSheet, fontx1 - 45, fonty1 - 10, 40, 18, CStr(fy1 / tINFO.Bairitu * 1000), "X")

                    fonty1 = bTop - fy3
                    xlSheet.Shapes.AddLine(fontx1 - 8, fonty1, fontx1, fonty1)
                    Call AddTextBOX(xlSheet, fontx1 - 45, fonty1 - 10, 40, 18, CStr(fy3 / tINFO.Bairitu * 1000), "X")
                    fonty1 = bTop - fy2
                    xlSheet.Shapes.AddLine(fontx1 - 8, fonty1, fontx1, fonty1)
                    Call AddTextBOX(xlSheet, fontx1 - 45, fonty1 - 10, 40, 18, CStr(fy2 / tINFO.Bairitu * 1000), "X")
                Next
            End If

        '2階床
            If flSINFO_2 IsNot Nothing Then      '2012/12/19
                '２階スパン寸法
                For i As Integer = 0 To flSINFO_2.Length - 1
                    ' Same layout as the lower-floor spans, offset from ori_x/ori_y instead of
                    ' bLeft/bTop.
                    flW = flSINFO_2(i).La * CDec(tINFO.Bairitu)
                    ' This block runs whenever flSINFO_2 exists, even when tINFO.FlCnt is 0; the
                    ' floor-count check comes only later, before the upper-floor walls.
                    ' Upper-floor spans and sloped parts are therefore drawn regardless of FlCnt.
                    px1 = flSINFO_2(i).Lx * CDec(tINFO.Bairitu)       '点１－Xの距離
                    py1 = flSINFO_2(i).Ly * CDec(tINFO.Bairitu)       '点１－Yの距離
                    px2 = flSINFO_2(i).Lb * CDec(tINFO.Bairitu)       '点２－Xの距離
                    '★2.01 2016.2.12
                    If flW <> 0 Then
                        Call AddRect(xlSheet, ori_x + px1, ori_y - py1 - px2, flW, px2, False)
                        Dim fontx1 As Single
                        Dim fonty1 As Single
                        '1Ｘ１
                        fontx1 = ori_x + px1 + flW
                        fonty1 = ori_y + 6
                        xlSheet.Shapes.AddLine(ori_x + px1, fonty1, ori_x + px1, fonty1 + 8)
                        Call AddTextBOX(xlSheet, ori_x + px1 - 10, fonty1 + 8, 18, 40, CStr(px1 / tINFO.Bairitu * 1000), "Y")
                        xlSheet.Shapes.AddLine(fontx1, fonty1, fontx1, fonty1 + 8)
                        Call AddTextBOX(xlSheet, fontx1 - 10, fonty1 + 8, 18, 40, CStr((flW + px1) / tINFO.Bairitu * 1000), "Y")

                        '１Ｙ１ 
                        fontx1 = ori_x - 6
                        fonty1 = ori_y - py1 - px2
                        xlSheet.Shapes.AddLine(fontx1 - 8, fonty1, fontx1, fonty1)
                        Call AddTextBOX(xlSheet, fontx1 - 45, ori_y - py1 - 10, 40, 18, CStr(py1 / tINFO.Bairitu * 1000), "X")
                        xlSheet.Shapes.AddLine(fontx1 - 8, ori_y - py1, fontx1, ori_y - py1)
                        Call AddTextBOX(xlSheet, fontx1 - 45, fonty1 - 10, 40, 18, CStr((px2 + py1) / tINFO.Bairitu * 1000), "X")

                    End If
                Next
            End If

            Dim f2x1 As Double
            Dim f2y1 As Double
            Dim f2x2 As Double
            Dim f2y2 As Double
            Dim f2x3 As Double
            Dim f2y3 As Double
            '2階傾斜部
            If flTRSINFO_2 IsNot Nothing Then      '2012/12/19
                For i As Integer = 0 To flTRSINFO_2.Length - 1
                    ' Same triangle and dimension layout as the lower-floor sloped parts, offset
                    ' from ori_x/ori_y.
                    f2x1 = flTRSINFO_2(i).x1 * CDec(tINFO.Bairitu)       'ｺｰﾅｰｶｯﾄ部尺
                    f2x2 = flTRSINFO_2(i).x2 * CDec(tINFO.Bairitu)       'ｺｰﾅｰｶｯﾄ部尺
                    f2x3 = flTRSINFO_2(i).x3 * CDec(tINFO.Bairitu)       'ｺｰﾅｰｶｯﾄ部尺
                    f2y1 = flTRSINFO_2(i).y1 * CDec(tINFO.Bairitu)       'ｺｰﾅｰｶｯﾄ部尺
                    f2y2 = flTRSINFO_2(i).y2 * CDec(tINFO.Bairitu)       'ｺｰﾅｰｶｯﾄ部尺
                    f2y3 = flTRSINFO_2(i).y3 * CDec(tINFO.Bairitu)       'ｺｰﾅｰｶｯﾄ部尺
                    xlSheet.Shapes.AddLine(ori_x + f2x1, ori_y - f2y1, ori_x + f2x3, ori_y - f2y3)
                    xlSheet.Shapes.AddLine(ori_x + f2x1, ori_y - f2y1, ori_x + f2x2, ori_y - f2y2)
                    xlSheet.Shapes.AddLine(ori_x + f2x2, ori_y - f2y2, ori_x + f2x3, ori_y - f2y3)

                    Dim fontx1 As Single
                    Dim fonty1 As Single

                    '1Ｘ１
                    fonty1 = ori_y + 6
                    xlSheet.Shapes.AddLine(ori_x + f2x1, fonty1, ori_x + f2x1, fonty1 + 8)
                    Call AddTextBOX(xlSheet, ori_x + f2x1 - 10, fonty1 + 8, 18, 40, CStr(f2x1 / tINFO.Bairitu * 1000), "Y")
                    xlSheet.Shapes.AddLine(ori_x + f2x3, fonty1, ori_x + f2x3, fonty1 + 8)
                    Call AddTextBOX(xlSheet, ori_x + f2x3 - 10, fonty1 + 8, 18, 40, CStr(f2x3 / tINFO.Bairitu * 1000), "Y")
                    xlSheet.Shapes.AddLine(ori_x + f2x2, fonty1, ori_x + f2x2, fonty1 + 8)
                    Call AddTextBOX(xlSheet, ori_x + f2x2 - 10, fonty1 + 8, 18, 40, CStr(f2x2 / tINFO.Bairitu * 1000), "Y")

                    '１Ｙ１
                    fontx1 = ori_x - 6
                    fonty1 = ori_y - f2y1
                    xlSheet.Shapes.AddLine(fontx1 - 8, fonty1, fontx1, fonty1)
                    Call AddTextBOX(xlSheet, fontx1 - 45, fonty1 - 10, 40, 18, CStr(f2y1 / tINFO.Bairitu * 1000), "X")

                    fonty1 = ori_y - f2y3
                    xlSheet.Shapes.AddLine(fontx1 - 8, fonty1, fontx1, fonty1)
                    Call AddTextBOX(xlSheet, fontx1 - 45, fonty1 - 10, 40, 18, CStr(f2y3 / tINFO.Bairitu * 1000), "X")

                    fonty1 = ori_y - f2y2
                    xlSheet.Shapes.AddLine(fontx1 - 8, fonty1, fontx1, fonty1)
                    Call AddTextBOX(xlSheet, fontx1 - 45, fonty1 - 10, 40, 18, CStr(f2y2 / tINFO.Bairitu * 1000), "X")

                Next
            End If
            Dim wstr As String
            Dim WX As Double
            Dim WY As Double
            Dim WLEN As Double
            Dim NO As Integer
            Dim WTYPE As Integer
            Dim DcR As DataRow
            Dim DaT As DataTable
    Dim Lw, Wx2, Wy2, Wlen2 As Double
    Dim Kokei As Integer
            Dim ROWNO As Integer
            Dim WNO As Integer
            ' Used below for the end markers' size and their centring shift on both floors.
            Dim ipoint As Integer = 6
            '1階 第1荷重

            '1階Xの軸寸法--------------------------------------------------------------------
            DaT = Wdt_X1        'データテーブルセット
            ' Wdt_X1 is not checked for Nothing. Its rows are read with late binding, since Option
            ' Strict is Off: the Wname comparison and the Integer assignments convert the stored
            ' values at run time, and a value that cannot convert raises into the Catch.
            For ROWNO = 0 To DaT.Rows.Count - 1
                DcR = DaT.Rows(ROWNO)       'データセット
                ' Only rows with Wname below 500 and at least 1 are drawn. The same value is
                ' printed as the line's number.
                If DcR.Item("Wname") < 500 Then
                    NO = DcR.Item("Wname")                          '梁番号
                    ' Val converts the stored value to Double, reading only a leading number, so
                    ' an entry such as "2.5m" gives 2.5 and text without a leading number gives 0.
                    WX = Val(DcR.Item("Wx")) * tINFO.Bairitu        '開始座標X1
                    WY = Val(DcR.Item("Wy")) * tINFO.Bairitu        '開始座標Y1
                    WLEN = Val(DcR.Item("Wlen")) * tINFO.Bairitu    '長さ
                    WTYPE = DcR.Item("Wtype")                       '基礎梁(1)外周梁(0)
                    If NO >= 1 Then
                        ' Wtype 0 passes True to AddLINES_WALL and any other value passes False;
                        ' the line, end markers and label are otherwise identical.
                        If WTYPE = 0 Then
                            ' Worked example: Bairitu 20, Wx 1, Wy 2 and Wlen 3 draw from (bLeft +
                            ' 20, bTop - 40) to (bLeft + 80, bTop - 40), with markers at both ends
                            ' and the number's box starting at bLeft + 35, bTop - 55.
                            Call AddLINES_WALL(xlSheet, bLeft + WX, bTop - WY, bLeft + WX + WLEN, bTop - WY, 64, True)
                        Else
                            Call AddLINES_WALL(xlSheet, bLeft + WX, bTop - WY, bLeft + WX + WLEN, bTop - WY, 64, False)
                        End If
                        ' End markers are ipoint-sized squares shifted back by half their size so
                        ' they centre on the line ends; ipoint 6 gives a 3 pt shift.
                        Call AddRect(xlSheet, bLeft + WX - ipoint / 2, bTop - WY - ipoint / 2, 6, 6, True)
                        Call AddRect(xlSheet, bLeft + WX + WLEN - ipoint / 2, bTop - WY - ipoint / 2, ipoint, ipoint, True)
                        ' A 30 pt wide box shifted 15 pt left centres the number on the line's
                        ' midpoint, 15 pt above the line.
                        Call AddTextBOX(xlSheet, bLeft + WX + WLEN / 2 - 15, bTop - WY - 15, 30, 15, CStr(NO), "X")
                    End If
                End If
            Next
            DaT = Nothing

            '1階Yの軸寸法--------------------------------------------------------------------
            DaT = Wdt_Y1                       'データテーブルセット
            For ROWNO = 0 To DaT.Rows.Count - 1
                DcR = DaT.Rows(ROWNO)       'データセット
                If DcR.Item("Wname") < 500 Then
                    NO = DcR.Item("Wname")                          '梁番号
                    WX = Val(DcR.Item("Wx")) * tINFO.Bairitu        '開始座標X1
                    WY = Val(DcR.Item("Wy")) * tINFO.Bairitu        '開始座標Y1
                    WLEN = Val(DcR.Item("Wlen")) * tINFO.Bairitu    '長さ
                    WTYPE = DcR.Item("Wtype")                       '基礎梁(1)外周梁(0)
                    If NO >= 1 Then
                        If WTYPE = 0 Then
                            ' Y lines run upward from their start point, so the far end sits WY +
                            ' WLEN above the origin.
                            Call AddLINES_WALL(xlSheet, bLeft + WX, bTop - WY, bLeft + WX, bTop - WY - WLEN, 64, True)
                        Else
                            Call AddLINES_WALL(xlSheet, bLeft + WX, bTop - WY, bLeft + WX, bTop - WY - WLEN, 64, False)
                        End If
                        Call AddRect(xlSheet, bLeft + WX - ipoint / 2, bTop - WY - ipoint / 2, ipoint, ipoint, True)
                        Call AddRect(xlSheet, bLeft + WX - ipoint / 2, bTop - WY - WLEN - ipoint / 2, ipoint, ipoint, True)
                        ' The lower-floor Y number's 15 by 30 box ends exactly at the line's X and
                        ' spans from 9 pt above the line's midpoint to 21 pt below it.
                        Call AddTextBOX(xlSheet, bLeft + WX - 15, bTop - WY - WLEN / 2 - 9, 15, 30, CStr(NO), "Y")
                    End If
                End If
            Next
            DaT = Nothing
            '1階　第３荷重
            DaT = Wdt_N1
            ' Wdt_N1 may be Nothing, which skips these lines. These rows have no 500 limit, and
            ' every line takes the True form of AddLINES_WALL, whatever other columns the row
            ' holds.
            If DaT IsNot Nothing Then      '2012/12/19
                For ROWNO = 0 To DaT.Rows.Count - 1
                    DcR = DaT.Rows(ROWNO)       'データセット
                    ' These rows are free-angle lines from (Xs, Ys) to (Xe, Ye). Only Nno of 1 or
                    ' more is drawn, and it is labelled at the midpoint.
                    WNO = DcR.Item("Nno")                           '番号
                    WX = Val(DcR.Item("Xs")) * tINFO.Bairitu        '開始座標X1
                    WY = Val(DcR.Item("Ys")) * tINFO.Bairitu        '開始座標Y1
                    Wx2 = Val(DcR.Item("Xe")) * tINFO.Bairitu       '終了座標X2
                    Wy2 = Val(DcR.Item("Ye")) * tINFO.Bairitu       '終了座標Y2
                    WLEN = Val(DcR.Item("Wlen")) * tINFO.Bairitu    '長さ
                    If WNO >= 1 Then
                        ' For example, Bairitu 20 with Xs 0, Ys 0, Xe 3 and Ye 4 draws from the
                        ' origin to (bLeft + 60, bTop - 80) and puts the number's box at bLeft +
                        ' 15, bTop - 55.
                        Call AddLINES_WALL(xlSheet, bLeft + WX, bTop - WY, bLeft + Wx2, bTop - Wy2, 64, True)
                        Call AddRect(xlSheet, bLeft + WX - ipoint / 2, bTop - WY - ipoint / 2, ipoint, ipoint, True)
                        Call AddRect(xlSheet, bLeft + Wx2 - ipoint / 2, bTop - Wy2 - ipoint / 2, ipoint, ipoint, True)
                        Call AddTextBOX(xlSheet, bLeft + (WX + Wx2) / 2 - 15, bTop - (WY + Wy2) / 2 - 15, 30, 15, CStr(WNO), "X")
                    End If
                Next
            End If

            '1階　梁符号
            Call AddTextBOX(xlSheet, bLeft + gousin(0) * CDec(tINFO.Bairitu) - 15, bTop - gousin(1) * CDec(tINFO.Bairitu) - 16, 30, 30, "▲", "X")
            ' gousin and jusin hold model X at index 0 and model Y at index 1 for the lower
            ' floor's ▲ and ● marks, and indices 2 and 3 for the upper floor. Each 30 by 30 box is
            ' centred horizontally on its point and within 1 pt vertically.
            Call AddTextBOX(xlSheet, bLeft + jusin(0) * CDec(tINFO.Bairitu) - 15, bTop - jusin(1) * CDec(tINFO.Bairitu) - 16, 30, 30, "●", "X")

            '2階 第1荷重
            If tINFO.FlCnt = 0 Then Return True
            ' Reached only when tINFO.FlCnt is not 0; a zero has already returned True, skipping
            ' the upper-floor walls and marks but not the upper-floor spans drawn earlier.
            DaT = Nothing
            '2階Xの軸寸法--------------------------------------------------------------------
            DaT = Wdt_X2
            ' Same drawing rules as the lower-floor X lines, offset from ori_x/ori_y.
            For ROWNO = 0 To DaT.Rows.Count - 1
                ' Wdt_X2 and Wdt_Y2, unlike Wdt_N2, are not checked for Nothing, so once this
                ' point is reached a missing table ends the drawing with False.
                DcR = DaT.Rows(ROWNO)
                If DcR.Item("Wname") < 500 Then
                    NO = DcR.Item("Wname")                          '梁番号
                    WX = Val(DcR.Item("Wx")) * tINFO.Bairitu        '開始座標X1
                    WY = Val(DcR.Item("Wy")) * tINFO.Bairitu        '開始座標Y1
                    WLEN = Val(DcR.Item("Wlen")) * tINFO.Bairitu    '長さ
                    WTYPE = DcR.Item("Wtype")                       '基礎梁(1)外周梁(0)
                    If NO >= 1 Then
                        If WTYPE = 0 Then
                            Call AddLINES_WALL(xlSheet, ori_x + WX, ori_y - WY, ori_x + WX + WLEN, ori_y - WY, 64, True)
                        Else
                            Call AddLINES_WALL(xlSheet, ori_x + WX, ori_y - WY, ori_x + WX + WLEN, ori_y - WY, 64, False)
                        End If
                        Call AddRect(xlSheet, ori_x + WX - ipoint / 2, ori_y - WY - ipoint / 2, ipoint, ipoint, True)
                        Call AddRect(xlSheet, ori_x + WX + WLEN - ipoint / 2, ori_y - WY - ipoint / 2, ipoint, ipoint, True)
                        Call AddTextBOX(xlSheet, ori_x + WX + WLEN / 2 - 15, ori_y - WY - 15, 30, 15, CStr(NO), "X")
                    End If
                End If
            Next
            DaT = Nothing

            '2階Yの軸寸法--------------------------------------------------------------------
            DaT = Wdt_Y2
            For ROWNO = 0 To DaT.Rows.Count - 1
                DcR = DaT.Rows(ROWNO)
                If DcR.Item("Wname") < 500 Then
                    NO = DcR.Item("Wname")                          '梁番号
                    WX = Val(DcR.Item("Wx")) * tINFO.Bairitu        '開始座標X1
                    WY = Val(DcR.Item("Wy")) * tINFO.Bairitu        '開始座標Y1
                    WLEN = Val(DcR.Item("Wlen")) * tINFO.Bairitu    '長さ
                    WTYPE = DcR.Item("Wtype")                       '基礎梁(1)外周梁(0)
                    If NO >= 1 Then
                        If WTYPE = 0 Then
                            Call AddLINES_WALL(xlSheet, ori_x + WX, ori_y - WY, ori_x + WX, ori_y - WY - WLEN, 64, True)
                        Else
                            Call AddLINES_WALL(xlSheet, ori_x + WX, ori_y - WY, ori_x + WX, ori_y - WY - WLEN, 64, False)
                        End If
                        Call AddRect(xlSheet, ori_x + WX - ipoint / 2, ori_y - WY - ipoint / 2, ipoint, ipoint, True)
                        Call AddRect(xlSheet, ori_x + WX - ipoint / 2, ori_y - WY - WLEN - ipoint / 2, ipoint, ipoint, True)
                        ' Upper-floor Y labels use an 18 by 18 box placed 18 pt left of the line,
                        ' unlike the 15 by 30 box on the lower floor.
                        Call AddTextBOX(xlSheet, ori_x + WX - 18, ori_y - WY - WLEN / 2 - 9, 18, 18, CStr(NO), "Y")
                    End If
                End If
            Next
            DaT = Nothing

            '2階　第３荷重

            DaT = Wdt_N2
            ' Wdt_N2 may be Nothing, which skips the upper-floor free-angle lines; otherwise the
            ' rules match Wdt_N1, with ori_x/ori_y as the origin.
            If DaT IsNot Nothing Then
                For ROWNO = 0 To DaT.Rows.Count - 1
                    DcR = DaT.Rows(ROWNO)       'データセット
                    WNO = DcR.Item("Nno")                           '番号
                    WX = Val(DcR.Item("Xs")) * tINFO.Bairitu        '開始座標X1
                    WY = Val(DcR.Item("Ys")) * tINFO.Bairitu        '開始座標Y1
                    Wx2 = Val(DcR.Item("Xe")) * tINFO.Bairitu       '終了座標X2
                    Wy2 = Val(DcR.Item("Ye")) * tINFO.Bairitu       '終了座標Y2
                    WLEN = Val(DcR.Item("Wlen")) * tINFO.Bairitu    '長さ
                    If WNO >= 1 Then
                        Call AddLINES_WALL(xlSheet, ori_x + WX, ori_y - WY, ori_x + Wx2, ori_y - Wy2, 64, True)
                        Call AddRect(xlSheet, ori_x + WX - ipoint / 2, ori_y - WY - ipoint / 2, ipoint, ipoint, True)
                        Call AddRect(xlSheet, ori_x + Wx2 - ipoint / 2, ori_y - Wy2 - ipoint / 2, ipoint, ipoint, True)
                        Call AddTextBOX(xlSheet, ori_x + (WX + Wx2) / 2 - 15, ori_y - (WY + Wy2) / 2 - 15, 30, 15, CStr(WNO), "X")
                    End If
                Next
            End If

            '//2階　梁符号
            Call AddTextBOX(xlSheet, ori_x + gousin(2) * CDec(tINFO.Bairitu) - 15, ori_y - gousin(3) * CDec(tINFO.Bairitu) - 16, 30, 30, "▲", "X")
            Call AddTextBOX(xlSheet, ori_x + jusin(2) * CDec(tINFO.Bairitu) - 15, ori_y - jusin(3) * CDec(tINFO.Bairitu) - 16, 30, 30, "●", "X")
        Catch ex As Exception
            ' The exception message is logged through C_Trace, and the caller gets only False;
            ' shapes already added stay on the sheet, since nothing here removes them.
            Call C_Trace.LogOut("ER", "伏図出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        ' Reached after both floors are drawn; when FlCnt is 0, the function has already returned
        ' True after the lower floor.
        Return True

    End Function

End Module
