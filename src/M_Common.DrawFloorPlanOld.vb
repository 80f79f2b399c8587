' Draws two plan views of beams and walls as shapes on an Excel worksheet, after writing the
' project name into cell B2. Each view gets an origin from a cell's top-left corner, then axes,
' beam rectangles from flSINFO_1 or flSINFO_2, and wall lines from a pair of DataTables
' (Wdt_X1/Wdt_Y1 or Wdt_X2/Wdt_Y2). Every data length is multiplied by tINFO.Bairitu to turn it
' into points. Y values are subtracted from the origin's Top because sheet coordinates grow
' downward, so positive Y draws upward. Any exception is logged and turns the result into False;
' shapes already drawn stay on the sheet.
Option Strict Off
Option Explicit On
Imports DRADETIX.M_Const
Imports DRADETIX.M_common
Imports DRADETIX.M_Main
Imports DRADETIX.M_DefSTR
Imports Microsoft.Office.Interop
Partial Module M_Common

    '共通構造体

#Region ""

    '------------------------------------------------------------------------------------
    '   [処理概要]  図面出力処理
    '   [引数]      xlSheet As Worksheet
    '   [戻値]      True     :       正常終了
    '               False    :       異常終了
    '   [備考]      
    '------------------------------------------------------------------------------------
    Public Function outDrawDataOLD(ByVal xlSheet As Excel.Worksheet) As Boolean

        ' Scaled beam values for the first view: STWall is the rectangle width (la), ENWall its
        ' height (lb), LNWall its X offset (lx) and WdtPos its Y offset (ly). Indexes run 0 to 15,
        ' so an flSINFO_1 with more than 16 entries raises an exception, which the Catch turns
        ' into False.
        Dim STWall(15) As Double '梁幅（X軸）・・・ｿﾄﾌﾚｰﾑ
        Dim ENWall(15) As Double '梁幅（X軸）・・・ｿﾄﾌﾚｰﾑ
        Dim LNWall(15) As Double '梁長さ   （Y軸）・・・ｾｯｼｮﾝ(X軸座標)
        Dim WdtPos(15) As Double '梁位置   （Y軸）・・・ｾｯｼｮﾝ(Y軸座標)
        ' Same four beam values for the second view, filled from flSINFO_2 under the same 16-entry
        ' limit.
        Dim STWall2(15) As Double '梁幅（X軸）・・・ｿﾄﾌﾚｰﾑ
        Dim ENWall2(15) As Double '梁幅（X軸）・・・ｿﾄﾌﾚｰﾑ
        Dim LNWall2(15) As Double '梁長さ   （Y軸）・・・ｾｯｼｮﾝ(X軸座標)
        Dim WdtPos2(15) As Double '梁位置   （Y軸）・・・ｾｯｼｮﾝ(Y軸座標)


        '//ＸＹ方向テキストサイズ
        Dim Wid_BL_X1(100) As Byte '障害物幅
        ' Wall values for the first view's X-direction table, one slot per DataTable row, indexes
        ' 0 to 100. Wid_BL_* is Byte, so column 0 must convert to a whole value from 0 to 255, or
        ' the assignment throws.
        Dim LenPos_X1(100) As Double '障害物X位置（CX座標より）
        Dim WidPos_X1(100) As Double '障害物X位置（RY座標より）
        Dim LenWid_X1(100) As Double '障害物大きさ
        Dim Zk_NO_X1(100) As Double '入隅・出隅

        Dim Wid_BL_Y1(100) As Byte '障害物幅
        Dim LenPos_Y1(100) As Double '障害物Y位置（CX座標より）
        Dim WidPos_Y1(100) As Double '障害物Y位置（RY座標より）
        Dim LenWid_Y1(100) As Double '障害物大きさ
        Dim Zk_NO_Y1(100) As Double '入隅・出隅

        Dim Wid_BL_X2(100) As Byte '障害物幅
        Dim LenPos_X2(100) As Double '障害物X位置（CX座標より）
        Dim WidPos_X2(100) As Double '障害物X位置（RY座標より）
        Dim LenWid_X2(100) As Double '障害物大きさ
        Dim Zk_NO_X2(100) As Double '入隅・出隅

        Dim Wid_BL_Y2(100) As Byte '障害物幅
        Dim LenPos_Y2(100) As Double '障害物Y位置（CX座標より）
        Dim WidPos_Y2(100) As Double '障害物Y位置（RY座標より）
        Dim LenWid_Y2(100) As Double '障害物大きさ
        Dim Zk_NO_Y2(100) As Double '入隅・出隅
        '//壁　追加
        Dim pitch As Byte
        Dim pitch2 As Double

        Dim wblGidou As Byte '//補強有無

        ' Reused inside each beam loop. First it holds the X of the beam's right edge, then the X
        ' just left of the Y axis.
        Dim WdtXPos1 As Single '梁始点の左座標（ポイント）
        Dim WdtXPos2 As Single '梁終点の左座標（ポイント）
        Dim WdtYPos1 As Single '梁始点の上座標（ポイント）
        Dim WdtYPos2 As Single '梁終点の上座標（ポイント）

        Dim WdtXPos3 As Single '壁始点の左座標（ポイント）
        Dim WdtXPos4 As Single '壁終点の左座標（ポイント）
        Dim WdtYPos3 As Single '壁始点の上座標（ポイント）
        Dim WdtYPos4 As Single '壁終点の上座標（ポイント）
        Dim BDGWidth As Single '端点の幅（ポイント）

        Dim PVal1 As Single, WVal1 As Single, PVal2 As Single

        ' Origins in points: _1 comes from cell C42 and _2 from cell C20. Each view's axes and
        ' beams extend up to DHeight points above its origin.
        Dim DrOx_1 As Double  '戸Ｘ始点座標
        Dim DrOy_1 As Double  '戸Ｙ始点座標
        Dim DrOx_2 As Double  '戸Ｘ始点座標
        Dim DrOy_2 As Double  '戸Ｙ始点座標
        ' Axis lengths in points. The X axis runs DWidth to the right and the Y axis runs DHeight
        ' upward.
        Dim DWidth As Double  'グリッドサイズ
        Dim DHeight As Double 'グリッドサイズ

        Dim Wdt_TMP As DataTable '格納エリア

        Try
            '柱情報の取得・設定・描画
            Dim strName As String = tINFO.Name
            '符号の設定
            Dim strCode As String = tINFO.Code
            'プロジェクト名の書き込み
            setDatatoCell(xlSheet, 2, 2, strName, False)

            '選択されている階情報を設定
            With xlSheet.Cells(20, 3)
                ' Left/Top of a cell are in points, the same unit Shapes.Add* uses, so the cell
                ' corner can serve directly as the drawing origin.
                DrOx_2 = .Left
                DrOy_2 = .Top
            End With
            With xlSheet.Cells(42, 3)
                DrOx_1 = .Left
                DrOy_1 = .Top
            End With
            ' Every X/Y axis is drawn at these fixed lengths, whatever the data extents are.
            DWidth = 420
            DHeight = 280

            'X軸・Y軸描画（第１ブロック
            xlSheet.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, DrOx_1 - 4, DrOy_1 - 4, 4 * 2, 4 * 2)
            '文字列の追加(端部）
            AddTextBOX(xlSheet, DrOx_1 - 36, DrOy_1 + 4, 36, 16, "原点", "X")
            'X軸線描画
            AddLINES(xlSheet, DrOx_1, DrOy_1, DrOx_1 + DWidth, DrOy_1, 17, "X")
            'Y軸線描画
            AddLINES(xlSheet, DrOx_1, DrOy_1 - DHeight, DrOx_1, DrOy_1, 17, "X")
            '文字列の追加(X方向)
            AddTextBOX(xlSheet, DrOx_1 + DWidth, DrOy_1 - 8, 16, 16, "X", "X")
            '文字列の追加(Y方向)
            AddTextBOX(xlSheet, DrOx_1 - 7, DrOy_1 - DHeight - 16, 16, 16, "Y", "X")

            'X軸・Y軸描画（第２ブロック
            xlSheet.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, DrOx_2 - 4, DrOy_2 - 4, 4 * 2, 4 * 2)
            '文字列の追加(端部）
            AddTextBOX(xlSheet, DrOx_2 - 36, DrOy_2 + 4, 36, 16, "原点", "X")
            'X軸線描画
            AddLINES(xlSheet, DrOx_2, DrOy_2, DrOx_2 + DWidth, DrOy_2, 17, "X")
            'Y軸線描画
            AddLINES(xlSheet, DrOx_2, DrOy_2 - DHeight, DrOx_2, DrOy_2, 17, "X")
            '文字列の追加(X方向)
            AddTextBOX(xlSheet, DrOx_2 + DWidth, DrOy_2 - 8, 16, 16, "X", "X")
            '文字列の追加(Y方向)
            AddTextBOX(xlSheet, DrOx_2 - 7, DrOy_2 - DHeight - 16, 16, 16, "Y", "X")

            '//壁枠を描画
            pitch = 6

            '梁寸法取得（第１ブロック
            For idx As Integer = 0 To UBound(flSINFO_1)
                ' Scaling to points, for example la = 2.5 with Bairitu = 20 gives a width of 50
                ' points. Values are stored for every entry, but only entries with a nonzero width
                ' are drawn.
                STWall(idx) = flSINFO_1(idx).la * tINFO.Bairitu
                ENWall(idx) = flSINFO_1(idx).lb * tINFO.Bairitu
                LNWall(idx) = flSINFO_1(idx).lx * tINFO.Bairitu
                WdtPos(idx) = flSINFO_1(idx).ly * tINFO.Bairitu

                '始点座標（具体的には左上）
                If STWall(idx) <> 0 Then
                    ' The top-left Y is origin minus offset minus height. For example, DrOy_1 =
                    ' 600, WdtPos = 40 and ENWall = 50 give a top of 510 and a bottom of 560, so
                    ' the rectangle sits 40 points above the X axis.
                    AddRect(xlSheet, DrOx_1 + LNWall(idx), DrOy_1 - WdtPos(idx) - ENWall(idx), STWall(idx), ENWall(idx), False)

                    '始点座標計算
                    WdtXPos1 = DrOx_1 + LNWall(idx) + STWall(idx)
                    ' Dimension ticks start pitch (6) points below the X axis and run 8 points
                    ' down. The labels begin where each tick ends. Each label divides by Bairitu
                    ' to undo the scaling and then multiplies by 1000, so lx = 2.5 shows as 2500.
                    WdtYPos1 = DrOy_1 + pitch
                    '始点座標描画(X軸上の距離）
                    xlSheet.Shapes.AddLine(DrOx_1 + LNWall(idx), WdtYPos1, DrOx_1 + LNWall(idx), WdtYPos1 + 8.0)
                    '文字列の追加（X軸上の距離）
                    AddTextBOX(xlSheet, DrOx_1 + LNWall(idx) - 10, WdtYPos1 + 8.0, 18, 40, (LNWall(idx) / tINFO.Bairitu) * 1000, "Y")

                    '終点座標描画（X軸上の距離）
                    xlSheet.Shapes.AddLine(WdtXPos1, WdtYPos1, WdtXPos1, WdtYPos1 + 8.0)
                    '文字列の追加（X軸上の距離）
                    AddTextBOX(xlSheet, WdtXPos1 - 10, WdtYPos1 + 8.0, 18, 40, ((STWall(idx) + LNWall(idx)) / tINFO.Bairitu) * 1000, "Y")

                    '始点座標計算
                    WdtXPos1 = DrOx_1 - pitch
                    ' On the Y axis, WdtYPos1 is the rectangle's top edge, labelled ly+lb. The
                    ' other tick, at DrOy_1 - WdtPos, marks the bottom edge and is labelled ly.
                    WdtYPos1 = DrOy_1 - WdtPos(idx) - ENWall(idx)

                    '始点座標表示（Y軸上の距離）
                    xlSheet.Shapes.AddLine(WdtXPos1 - 8.0, WdtYPos1, WdtXPos1, WdtYPos1)
                    '文字列の追加（Ｙ軸上の距離）
                    AddTextBOX(xlSheet, WdtXPos1 - 45, DrOy_1 - WdtPos(idx) - 10, 40, 18, (WdtPos(idx) / tINFO.Bairitu) * 1000, "X")

                    '終点座標表示（Y軸上の距離）
                    xlSheet.Shapes.AddLine(WdtXPos1 - 8.0, DrOy_1 - WdtPos(idx), WdtXPos1, DrOy_1 - WdtPos(idx))
                    '文字列の追加（Ｙ軸上の距離）
                    AddTextBOX(xlSheet, WdtXPos1 - 45, WdtYPos1 - 10, 40, 18, ((ENWall(idx) + WdtPos(idx)) / tINFO.Bairitu) * 1000, "X")

                End If
            Next

            '梁寸法取得（第２ブロック）
            For idx As Integer = 0 To UBound(flSINFO_2)
                ' Mirrors the first view's beam loop, measured against the second origin.
                STWall2(idx) = flSINFO_2(idx).la * tINFO.Bairitu
                ENWall2(idx) = flSINFO_2(idx).lb * tINFO.Bairitu
                LNWall2(idx) = flSINFO_2(idx).lx * tINFO.Bairitu
                WdtPos2(idx) = flSINFO_2(idx).ly * tINFO.Bairitu

                '始点座標（具体的には左上）
                If STWall2(idx) <> 0 Then
                    ' Uses the same top-left rule as the first view: second origin's Top minus ly
                    ' minus lb.
                    AddRect(xlSheet, DrOx_2 + LNWall2(idx), DrOy_2 - WdtPos2(idx) - ENWall2(idx), STWall2(idx), ENWall2(idx), False)

                    '始点座標計算
                    WdtXPos2 = DrOx_2 + LNWall2(idx) + STWall2(idx)
                    ' Gives the same 6-point gap below the second X axis before the ticks.
                    WdtYPos2 = DrOy_2 + pitch
                    '始点座標描画(X軸上の距離）
                    xlSheet.Shapes.AddLine(DrOx_2 + LNWall2(idx), WdtYPos2, DrOx_2 + LNWall2(idx), WdtYPos2 + 8.0)
                    '文字列の追加（X軸上の距離）
                    AddTextBOX(xlSheet, DrOx_2 + LNWall2(idx) - 10, WdtYPos2 + 8.0, 18, 40, (LNWall2(idx) / tINFO.Bairitu) * 1000, "Y")

                    '終点座標描画（X軸上の距離）
                    xlSheet.Shapes.AddLine(WdtXPos2, WdtYPos2, WdtXPos2, WdtYPos2 + 8.0)
                    '文字列の追加（X軸上の距離）
                    AddTextBOX(xlSheet, WdtXPos2 - 10, WdtYPos2 + 8.0, 18, 40, ((STWall2(idx) + LNWall2(idx)) / tINFO.Bairitu) * 1000, "Y")

                    '始点座標計算
                    WdtXPos2 = DrOx_2 - pitch
                    ' WdtXPos2 moves to just left of the second Y axis. WdtYPos2 becomes the
                    ' rectangle's top edge.
                    WdtYPos2 = DrOy_2 - WdtPos2(idx) - ENWall2(idx)

                    '始点座標表示（Y軸上の距離）
                    xlSheet.Shapes.AddLine(WdtXPos2 - 8.0, WdtYPos2, WdtXPos2, WdtYPos2)
                    '文字列の追加（Ｙ軸上の距離）
                    AddTextBOX(xlSheet, WdtXPos2 - 45, DrOy_2 - WdtPos2(idx) - 10, 40, 18, (WdtPos2(idx) / tINFO.Bairitu) * 1000, "X")

                    '終点座標表示（Y軸上の距離）
                    xlSheet.Shapes.AddLine(WdtXPos2 - 8.0, DrOy_2 - WdtPos2(idx), WdtXPos2, DrOy_2 - WdtPos2(idx))
                    '文字列の追加（Ｙ軸上の距離）
                    AddTextBOX(xlSheet, WdtXPos2 - 45, WdtYPos2 - 10, 40, 18, ((ENWall2(idx) + WdtPos2(idx)) / tINFO.Bairitu) * 1000, "X")

                End If
            Next

            '//橋梁部分を描画（第１ブロック）X
            Wdt_TMP = Wdt_X1
            ' Columns used per row: 0 is the label number, 1 the X position, 2 the Y position, 20
            ' the length and 21 the corner flag. Val returns 0 for text with no leading number.
            ' More than 101 rows overflows the arrays and ends in the Catch.
            For ii As Integer = 0 To Wdt_TMP.Rows.Count - 1

                '障害物幅
                Wid_BL_X1(ii) = Wdt_TMP.Rows(ii).Item(0)
                '障害物位置（平面）
                LenPos_X1(ii) = Val(Wdt_TMP.Rows(ii).Item(1)) * tINFO.Bairitu
                ' For example, a cell holding "1.5" with Bairitu = 20 places the wall 30 points
                ' from the origin.
                WidPos_X1(ii) = Val(Wdt_TMP.Rows(ii).Item(2)) * tINFO.Bairitu
                '障害物長さ
                LenWid_X1(ii) = Val(Wdt_TMP.Rows(ii).Item(20)) * tINFO.Bairitu
                '出隅　入隅情報
                Zk_NO_X1(ii) = Val(Wdt_TMP.Rows(ii).Item(21))

                '符号が「０」以外
                If Wid_BL_X1(ii) >= 1 Then

                    '壁の入り隅、出隅をチェック

                    '柱位置X座標からピッチから補正し描画
                    If Zk_NO_X1(ii) = 0 Then
                        '枠幅
                        AddLINES_WALL(xlSheet, DrOx_1 + LenPos_X1(ii), DrOy_1 - WidPos_X1(ii), DrOx_1 + LenPos_X1(ii) + LenWid_X1(ii), DrOy_1 - WidPos_X1(ii), 64, True)

                    Else
                        ' Rows whose column 21 is 0 pass True as the last argument, and every
                        ' other value passes False. X-direction walls are horizontal: they start
                        ' at (LenPos, WidPos) and run LenWid to the right.
                        AddLINES_WALL(xlSheet, DrOx_1 + LenPos_X1(ii), DrOy_1 - WidPos_X1(ii), DrOx_1 + LenPos_X1(ii) + LenWid_X1(ii), DrOy_1 - WidPos_X1(ii), 64, False)

                    End If

                    ' A small filled square is centred on each wall end, offset by pitch/2 = 3
                    ' points. The literal 6 here equals pitch.
                    AddRect(xlSheet, DrOx_1 + LenPos_X1(ii) - pitch / 2, DrOy_1 - WidPos_X1(ii) - pitch / 2, 6, 6, True)
                    AddRect(xlSheet, DrOx_1 + LenPos_X1(ii) + LenWid_X1(ii) - pitch / 2, DrOy_1 - WidPos_X1(ii) - pitch / 2, pitch, pitch, True)
                    '文字列の追加
                    AddTextBOX(xlSheet, DrOx_1 + LenPos_X1(ii) + (LenWid_X1(ii) / 2) - 15, DrOy_1 - WidPos_X1(ii) - 15, 30, 15, Wid_BL_X1(ii), "X")

                End If

            Next
            '//橋梁部分を描画（第１ブロック）Y

            '格納エリアのクリア
            Wdt_TMP = Nothing
            ' Y-direction walls of the first view come from Wdt_Y1. They use the same columns but
            ' run vertically upward by LenWid from (LenPos, WidPos).
            Wdt_TMP = Wdt_Y1
            For ii As Integer = 0 To Wdt_TMP.Rows.Count - 1

                '障害物幅
                Wid_BL_Y1(ii) = Wdt_TMP.Rows(ii).Item(0)
                '障害物位置（平面）
                LenPos_Y1(ii) = Val(Wdt_TMP.Rows(ii).Item(1)) * tINFO.Bairitu
                WidPos_Y1(ii) = Val(Wdt_TMP.Rows(ii).Item(2)) * tINFO.Bairitu
                '障害物長さ
                LenWid_Y1(ii) = Val(Wdt_TMP.Rows(ii).Item(20)) * tINFO.Bairitu
                '出隅　入隅情報
                Zk_NO_Y1(ii) = Val(Wdt_TMP.Rows(ii).Item(21))

                '符号が「０」以外
                If Wid_BL_Y1(ii) >= 1 Then
                    '壁の入り隅、出隅をチェック
                    '柱位置Y位置をピッチから補正
                    If Zk_NO_Y1(ii) = 0 Then
                        '枠幅
                        AddLINES_WALL(xlSheet, DrOx_1 + LenPos_Y1(ii), DrOy_1 - WidPos_Y1(ii), DrOx_1 + LenPos_Y1(ii), DrOy_1 - WidPos_Y1(ii) - LenWid_Y1(ii), 64, True)
                    Else
                        ' The line ends at WidPos + LenWid above the axis, reached by subtracting
                        ' both from the origin's Top.
                        AddLINES_WALL(xlSheet, DrOx_1 + LenPos_Y1(ii), DrOy_1 - WidPos_Y1(ii), DrOx_1 + LenPos_Y1(ii), DrOy_1 - WidPos_Y1(ii) - LenWid_Y1(ii), 64, False)
                    End If

                    ' The end markers sit at the lower start and the upper end of the vertical
                    ' wall. The label goes beside the wall's midpoint in a 15 by 30 box.
                    AddRect(xlSheet, DrOx_1 + LenPos_Y1(ii) - pitch / 2, DrOy_1 - WidPos_Y1(ii) - pitch / 2, pitch, pitch, True)
                    AddRect(xlSheet, DrOx_1 + LenPos_Y1(ii) - pitch / 2, DrOy_1 - WidPos_Y1(ii) - LenWid_Y1(ii) - pitch / 2, pitch, pitch, True)
                    '文字列の追加
                    AddTextBOX(xlSheet, DrOx_1 + LenPos_Y1(ii) - 15, DrOy_1 - WidPos_Y1(ii) - (LenWid_Y1(ii) / 2) - 9, 15, 30, Wid_BL_Y1(ii), "Y")

                End If

            Next

            '第2ブロック分を描画
            If tINFO.FlCnt = 0 Then
                ' Callers get True when FlCnt is 0. By this point the second block's axes and
                ' beam rectangles are already drawn; only its walls are skipped.
                Return True
            End If
            '//橋梁部分を描画（第２ブロック）X
            Wdt_TMP = Nothing
            ' X-direction walls of the second view use the same column layout and drawing rules as
            ' the first, measured from DrOx_2/DrOy_2.
            Wdt_TMP = Wdt_X2
            For ii As Integer = 0 To Wdt_TMP.Rows.Count - 1

                '障害物幅
                Wid_BL_X2(ii) = Wdt_TMP.Rows(ii).Item(0)
                '障害物位置（平面）
                LenPos_X2(ii) = Val(Wdt_TMP.Rows(ii).Item(1)) * tINFO.Bairitu
                WidPos_X2(ii) = Val(Wdt_TMP.Rows(ii).Item(2)) * tINFO.Bairitu
                '障害物長さ
                LenWid_X2(ii) = Val(Wdt_TMP.Rows(ii).Item(20)) * tINFO.Bairitu
                '出隅　入隅情報
                Zk_NO_X2(ii) = Val(Wdt_TMP.Rows(ii).Item(21))

                '符号が「０」以外
                If Wid_BL_X2(ii) >= 1 Then
                    '壁の入り隅、出隅をチェック
                    '柱位置X座標からピッチから補正し描画
                    If Zk_NO_X2(ii) = 0 Then
                        '枠幅
                        AddLINES_WALL(xlSheet, DrOx_2 + LenPos_X2(ii), DrOy_2 - WidPos_X2(ii), DrOx_2 + LenPos_X2(ii) + LenWid_X2(ii), DrOy_2 - WidPos_X2(ii), 64, True)
                    Else
                        ' Takes the same corner-flag branch as the first view: column 21 = 0
                        ' passes True, any other value passes False.
                        AddLINES_WALL(xlSheet, DrOx_2 + LenPos_X2(ii), DrOy_2 - WidPos_X2(ii), DrOx_2 + LenPos_X2(ii) + LenWid_X2(ii), DrOy_2 - WidPos_X2(ii), 64, False)
                    End If

                    ' Both markers use pitch for their size, centred on the two wall ends.
                    AddRect(xlSheet, DrOx_2 + LenPos_X2(ii) - pitch / 2, DrOy_2 - WidPos_X2(ii) - pitch / 2, pitch, pitch, True)
                    AddRect(xlSheet, DrOx_2 + LenPos_X2(ii) + LenWid_X2(ii) - pitch / 2, DrOy_2 - WidPos_X2(ii) - pitch / 2, pitch, pitch, True)
                    '文字列の追加
                    AddTextBOX(xlSheet, DrOx_2 + LenPos_X2(ii) + (LenWid_X2(ii) / 2) - 15, DrOy_2 - WidPos_X2(ii) - 15, 30, 15, Wid_BL_X2(ii), "X")

                End If

            Next
            '//橋梁部分を描画（第２ブロック）Y
            Wdt_TMP = Nothing
            ' Y-direction walls of the second view come from Wdt_Y2 and run upward from the second
            ' origin.
            Wdt_TMP = Wdt_Y2
            For ii As Integer = 0 To Wdt_TMP.Rows.Count - 1

                '障害物幅
                Wid_BL_Y2(ii) = Wdt_TMP.Rows(ii).Item(0)
                '障害物位置（平面）
                LenPos_Y2(ii) = Val(Wdt_TMP.Rows(ii).Item(1)) * tINFO.Bairitu
                WidPos_Y2(ii) = Val(Wdt_TMP.Rows(ii).Item(2)) * tINFO.Bairitu
                '障害物長さ
                LenWid_Y2(ii) = Val(Wdt_TMP.Rows(ii).Item(20)) * tINFO.Bairitu
                '出隅　入隅情報
                Zk_NO_Y2(ii) = Val(Wdt_TMP.Rows(ii).Item(21))

                '符号が「０」以外
                If Wid_BL_Y2(ii) >= 1 Then
                    '壁の入り隅、出隅をチェック
                    '柱位置Y位置をピッチから補正
                    If Zk_NO_Y2(ii) = 0 Then
                        '枠幅
                        AddLINES_WALL(xlSheet, DrOx_2 + LenPos_Y2(ii), DrOy_2 - WidPos_Y2(ii), DrOx_2 + LenPos_Y2(ii), DrOy_2 - WidPos_Y2(ii) - LenWid_Y2(ii), 64, True)
                    Else
                        ' Gives a vertical wall from the start point up by LenWid, flag chosen as
                        ' in the other tables.
                        AddLINES_WALL(xlSheet, DrOx_2 + LenPos_Y2(ii), DrOy_2 - WidPos_Y2(ii), DrOx_2 + LenPos_Y2(ii), DrOy_2 - WidPos_Y2(ii) - LenWid_Y2(ii), 64, False)
                    End If

                    AddRect(xlSheet, DrOx_2 + LenPos_Y2(ii) - pitch / 2, DrOy_2 - WidPos_Y2(ii) - pitch / 2, pitch, pitch, True)
                    ' Places the lower and upper end markers. The label box here is 18 by 18,
                    ' placed 18 points left of the wall, unlike the first view's 15 by 30 box.
                    AddRect(xlSheet, DrOx_2 + LenPos_Y2(ii) - pitch / 2, DrOy_2 - WidPos_Y2(ii) - LenWid_Y2(ii) - pitch / 2, pitch, pitch, True)
                    '文字列の追加
                    AddTextBOX(xlSheet, DrOx_2 + LenPos_Y2(ii) - 18, DrOy_2 - WidPos_Y2(ii) - (LenWid_Y2(ii) / 2) - 9, 18, 18, Wid_BL_Y2(ii), "Y")

                End If

            Next

        Catch ex As Exception
            ' Catches cell conversion errors, array overruns and worksheet call failures alike,
            ' logs each one, and reports it to the caller only as False.
            C_Trace.LogOut("ER", "伏図出力時にエラーが発生しました。詳細：" & ex.Message, True)
            ' Assigning to the function name sets the return value that Exit Function hands back.
            outDrawDataOLD = False
            Exit Function
        End Try

        ' Reached only when all four wall tables have been drawn without an exception.
        Return True
    End Function

#End Region

End Module
