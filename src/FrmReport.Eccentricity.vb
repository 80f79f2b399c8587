' Works out, per floor, a stiffness-weighted centre of the walls, its distance from the centre of
' gravity, the torsional stiffness, the elastic radius, the eccentricity ratio and a reduction
' factor, and writes each value into form labels. The methods hand results to each other through
' label text: setGousin fills the Sx/Sy labels, setExEy reads them with the Gx/Gy labels, setKxKy
' reads Sx/Sy and returns per-floor totals, and setrexrey uses those totals with the ex/ey labels,
' so they must run in that order. Second-floor work runs only when tINFO.FlCnt is above zero.
' Cdt_* rows join the sums only when tINFO.Sindan is 2.
Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form

#Region " 剛心の検討 "

    '剛心(Sx,Sy)計算部
    Private Sub setGousin()
        ' Each centre is a weighted mean, sum(weight × position) / sum(weight). For example, wall
        ' weights 2 and 1 at x = 0 and x = 6 give Sx = 6 / 3 = 2.
        Dim tmpSx1, tmpSy1 As Decimal
        Dim tmpSx2, tmpSy2 As Decimal

        ' A zero total weight makes the Decimal division throw. The Catch reports it, and labels
        ' after the failing division are left unwritten.
        Try
            '１階出力位置設定
            Dim tmp As Decimal
            Dim tmpD As Decimal
            Dim dr As DataRow

            '１階剛心算定 Y1 ->1階桁行方向
            For Each dr In Wdt_Y1.Rows
                ' Walls in the Y table are located by their Wx coordinate, so they set the x
                ' position of the centre.
                tmp = tmp + dr.Item("pwi") * dr.Item("Wx")
                tmpD = tmpD + dr.Item("pwi")
            Next
            ''２階RC壁の剛心
            If tINFO.Sindan = 2 Then
                For i As Integer = 0 To Cdt_Y1.Rows.Count - 1
                    ' For Cdt rows, column 6 is the weight and column 1 is the x position; X
                    ' tables use column 2 instead.
                    tmp = tmp + Cdt_Y1.Rows(i).Item(6) * Cdt_Y1.Rows(i).Item(1)
                    tmpD = tmpD + Cdt_Y1.Rows(i).Item(6)
                Next
            End If
            ' tmp and tmpD start at zero because Decimal locals default to 0. They are reset
            ' explicitly before each later sum.
            tmpSx1 = tmp / tmpD

            ''１階梁間剛心算定 X1
            tmp = 0 : tmpD = 0
            For Each dr In Wdt_X1.Rows
                tmp = tmp + dr.Item("pwi") * dr.Item("Wy")
                tmpD = tmpD + dr.Item("pwi")
            Next
            ''２階RC壁の剛心
            If tINFO.Sindan = 2 Then
                For i As Integer = 0 To Cdt_X1.Rows.Count - 1
                    tmp = tmp + Cdt_X1.Rows(i).Item(6) * Cdt_X1.Rows(i).Item(2)
                    tmpD = tmpD + Cdt_X1.Rows(i).Item(6)
                Next
            End If

            ' The first-floor results go into labels at three decimals, and every later method
            ' reads back these rounded texts.
            tmpSy1 = tmp / tmpD

            ''1階剛心出力
            lblSx1.Text = Format(tmpSx1, "##0.000")
            lblSy1.Text = Format(tmpSy1, "##0.000")

            '2階剛心 (1階が最上階なら、2階の剛心はもちろん出力しない)
            If tINFO.FlCnt = 0 Then Exit Sub

            ' Reached only when tINFO.FlCnt is not zero; otherwise the method exits after floor 1
            ' and the floor-2 labels keep their old text.
            tmp = 0 : tmpD = 0
            For Each dr In Wdt_Y2.Rows
                tmp = tmp + dr.Item("pwi") * dr.Item("Wx")
                tmpD = tmpD + dr.Item("pwi")
            Next
            ''２階RC壁の剛心
            If tINFO.Sindan = 2 Then
                For i As Integer = 0 To Cdt_Y2.Rows.Count - 1
                    tmp = tmp + Cdt_Y2.Rows(i).Item(6) * Cdt_Y2.Rows(i).Item(1)
                    tmpD = tmpD + Cdt_Y2.Rows(i).Item(6)
                Next
            End If
            '桁行方向剛心(最下部基準)
            tmpSx2 = tmp / tmpD

            ''** 梁間算定
            tmp = 0 : tmpD = 0
            For Each dr In Wdt_X2.Rows
                tmp = tmp + dr.Item("pwi") * dr.Item("Wy")
                tmpD = tmpD + dr.Item("pwi")
            Next
            ''2階RC壁の Sy
            If tINFO.Sindan = 2 Then
                For i As Integer = 0 To Cdt_X2.Rows.Count - 1
                    tmp = tmp + Cdt_X2.Rows(i).Item(6) * Cdt_X2.Rows(i).Item(2)
                    tmpD = tmpD + Cdt_X2.Rows(i).Item(6)
                Next
            End If
            '梁間
            tmpSy2 = tmp / tmpD

            ' The floor-2 results are written only after both of its divisions succeed.
            lblSx2.Text = Format(tmpSx2, "##0.000")
            lblSy2.Text = Format(tmpSy2, "##0.000")

        Catch ex As Exception
            MsgBoxErr("剛心位置算定時にエラーが発生しました。" &
                      "詳細：" & ex.Message)
        End Try
    End Sub
    '偏心距離ｘ,y計算部
    Private Sub setExEy()
        Try
            ' Eccentric distance is |Sx − Gx| taken from label text with Val, so the G labels must
            ' already be filled. For example, Sx 4.200 and Gx 3.900 give 0.3, which is passed to
            ' ketaMake with 3.
            lblex1.Text = ketaMake(Math.Abs(Val(lblSx1.Text) - Val(lblGx1.Text)), 3)
            lbley1.Text = ketaMake(Math.Abs(Val(lblSy1.Text) - Val(lblGy1.Text)), 3)

            ' The floor-2 distances are computed only for a second floor, which matches setGousin.
            If tINFO.FlCnt > 0 Then
                lblex2.Text = ketaMake(Math.Abs(Val(lblSx2.Text) - Val(lblGx2.Text)), 3)
                lbley2.Text = ketaMake(Math.Abs(Val(lblSy2.Text) - Val(lblGy2.Text)), 3)
            End If
        Catch ex As Exception
            MsgBoxErr("偏心距離算定時にエラーが発生しました。" &
                      "詳細：" & ex.Message)
        End Try
    End Sub
    'ねじれ剛性 Kf計算部
    Private Function setKxKy() As Decimal()
        Dim tmpSx1, tmpSy1, tmp As Decimal
        Dim tmpSx2, tmpSy2 As Decimal
        ' tmpKr(2) holds indices 0 to 2. Index 0 is floor 1 and index 1 is floor 2.
        Dim tmpKr(2), tmpK As Decimal

        Try
            '各階のSx,Syを得る
            tmpSx1 = lblSx1.Text : tmpSy1 = lblSy1.Text

            '1階剛心
            tmpKr(0) = 0
            '桁行 Kr
            tmpK = CalcK_CT(Wdt_X1, tmpSy1, 2, pwColNo)
            ' X-direction tables are measured about Sy (axis argument 2) and Y tables about Sx
            ' (argument 1). Wood tables weigh by pwColNo and Cdt tables by column 6.
            If tINFO.Sindan = 2 Then
                tmpK = tmpK + CalcK_CT(Cdt_X1, tmpSy1, 2, 6)
            End If

            ' Each direction's share is shown on its own. The total below repeats the same
            ' CalcK_CT calls rather than reusing tmpK.
            lblkx1.Text = Format(tmpK, "####0.000")

            '梁間 Kr
            tmpK = CalcK_CT(Wdt_Y1, tmpSx1, 1, pwColNo)
            If tINFO.Sindan = 2 Then
                tmpK = tmpK + CalcK_CT(Cdt_Y1, tmpSx1, 1, 6)
            End If

            lblky1.Text = Format(tmpK, "####0.000")

            '合計
            tmpKr(0) = CalcK_CT(Wdt_X1, tmpSy1, 2, pwColNo) + CalcK_CT(Wdt_Y1, tmpSx1, 1, pwColNo)
            ' Kr sums both directions, so it reflects all walls about the floor's centre.
            If tINFO.Sindan = 2 Then
                tmpKr(0) = tmpKr(0) + CalcK_CT(Cdt_X1, tmpSy1, 2, 6) + CalcK_CT(Cdt_Y1, tmpSx1, 1, 6)
            End If

            ' The Sx/Sy labels are turned back into Decimal here, so setGousin must already have
            ' filled them.
            If tINFO.FlCnt > 0 Then
                '各階のSx,Syを得る
                tmpSx2 = lblSx2.Text : tmpSy2 = lblSy2.Text

                '2階剛心
                tmpKr(1) = 0
                'ねじれ Kr算定部 (RC壁も加味)
                '桁行 Kr
                tmp = CalcK_CT(Wdt_X2, tmpSy2, 2, pwColNo)
                If tINFO.Sindan = 2 Then
                    tmp = tmp + CalcK_CT(Cdt_X2, tmpSy2, 2, 6)
                End If

                lblkx2.Text = Format(tmp, "####0.000")

                '梁間 Kr
                tmp = CalcK_CT(Wdt_Y2, tmpSx2, 1, pwColNo)
                If tINFO.Sindan = 2 Then
                    tmp = tmp + CalcK_CT(Cdt_Y2, tmpSx2, 1, 6)
                End If

                lblky2.Text = Format(tmp, "####0.000")

                '合計
                tmpKr(1) = CalcK_CT(Wdt_X2, tmpSy2, 2, pwColNo) + CalcK_CT(Wdt_Y2, tmpSx2, 1, pwColNo)
                If tINFO.Sindan = 2 Then
                    tmpKr(1) = tmpKr(1) + CalcK_CT(Cdt_X2, tmpSy2, 2, 6) + CalcK_CT(Cdt_Y2, tmpSx2, 1, 6)
                End If
            Else
                ' A single-storey building gets a floor-2 Kr of 0.
                tmpKr(1) = 0
            End If
        Catch ex As Exception
            MsgBoxErr("ねじれ剛性算定時にエラーが発生しました。" &
                      "詳細：" & ex.Message)
        End Try

        ' The array is returned even after an exception, holding whatever totals were reached
        ' before it.
        setKxKy = tmpKr
    End Function
    '弾力半径 Rex,Rey,偏心率Rex,Rey算定
    Private Sub setrexrey(ByVal tmpKr() As Decimal)
        ' tmp is the Calcre sum for one direction. The elastic radius is sqrt(Kr / tmp), which
        ' goes through Double via Math.Sqrt.
        Dim tmpKe, tmp As Decimal
        Try
            '弾力半径 Re
            tmp = Calcre(Wdt_X1, pwColNo)
            If tINFO.Sindan = 2 Then
                tmp = tmp + Calcre(Cdt_X1, 6)
            End If

            ' For example, Kr 100 and tmp 4 give a radius of 5.000.
            lblrex1.Text = Format(Math.Sqrt(tmpKr(0) / tmp), "####0.000")
            '偏心率 Re
            If tmpKr(0) = 0 Then
                tmpKe = 0
            Else
                ' The X ratio divides ey, not ex, by the X radius. For example, 0.5 / 5 = 0.1,
                ' which Calc_eKfl maps to 1. A zero Kr gives a ratio of 0 instead of dividing by a
                ' zero radius.
                tmpKe = Val(lbley1.Text) / Math.Sqrt(tmpKr(0) / tmp)
            End If
            lblhenx1.Text = Format(tmpKe, "####0.000")
            '低減率の計算
            lbltex1.Text = Format(Calc_eKfl(tmpKe), "##0.000")

            tmp = Calcre(Wdt_Y1, pwColNo)
            If tINFO.Sindan = 2 Then
                tmp = tmp + Calcre(Cdt_Y1, 6)
            End If
            lblrey1.Text = Format(Math.Sqrt(tmpKr(0) / tmp), "####0.000")
            If tmpKr(0) = 0 Then
                tmpKe = 0
            Else
                ' The Y ratio pairs ex with the Y radius, mirroring the X case.
                tmpKe = Val(lblex1.Text) / Math.Sqrt(tmpKr(0) / tmp)
            End If
            lblheny1.Text = Format(tmpKe, "####0.000")
            lbltey1.Text = Format(Calc_eKfl(tmpKe), "##0.000")

            '2階
            If tINFO.FlCnt > 0 Then
                ' Floor 2 repeats the floor-1 steps using tmpKr(1) and the floor-2 labels.
                tmp = Calcre(Wdt_X2, pwColNo)
                If tINFO.Sindan = 2 Then
                    tmp = tmp + Calcre(Cdt_X2, 6)
                End If
                lblrex2.Text = Format(Math.Sqrt(tmpKr(1) / tmp), "####0.000")
                If tmpKr(1) = 0 Then
                    tmpKe = 0
                Else
                    tmpKe = Val(lbley2.Text) / Math.Sqrt(tmpKr(1) / tmp)
                End If
                lblhenx2.Text = Format(tmpKe, "####0.000")
                lbltex2.Text = Format(Calc_eKfl(tmpKe), "##0.000")

                tmp = Calcre(Wdt_Y2, pwColNo)
                If tINFO.Sindan = 2 Then
                    tmp = tmp + Calcre(Cdt_Y2, 6)
                End If
                lblrey2.Text = Format(Math.Sqrt(tmpKr(1) / tmp), "####0.000")
                If tmpKr(1) = 0 Then
                    tmpKe = 0
                Else
                    tmpKe = Val(lblex2.Text) / Math.Sqrt(tmpKr(1) / tmp)
                End If
                lblheny2.Text = Format(tmpKe, "####0.000")
                lbltey2.Text = Format(Calc_eKfl(tmpKe), "##0.000")
            End If
        Catch ex As Exception
            MsgBoxErr("弾力半径・偏心率算出時にエラーが発生しました。" &
                      "詳細：" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sorts the ratio into three bands (up to 0.3, up to 0.6, above 0.6) and looks up teigenE_Hen
    ''' by tINFO.Yuka and the band. For example, 0.45 picks band 1.
    ''' </summary>
    Private Function setHenTeigenE(ByVal re As Decimal) As Decimal
        Dim i As Integer
        Dim tmpK As Decimal

        If re <= 0.3 Then
            i = 0
        ElseIf re > 0.3 And re <= 0.6 Then
            i = 1
        ElseIf re > 0.6 Then
            i = 2
        End If

        tmpK = teigenE_Hen(tINFO.Yuka, i)
        setHenTeigenE = tmpK
    End Function

    ''' <summary>
    ''' Piecewise reduction factor by eccentricity ratio, with the curve chosen by tINFO.Yuka. A
    ''' ratio of 0.15 or less, negatives included, gives 1. A Yuka other than 0, 1 or 2 leaves fl at
    ''' 0.
    ''' </summary>
    Private Function Calc_eKfl(ByVal Re As Decimal) As Decimal
        Dim fl As Decimal
        Select Case tINFO.Yuka
            Case 0
                If Re <= 0.15 Then
                    fl = 1
                ElseIf Re > 0.15 And Re < 0.3 Then
                    ' For example, Re 0.2 gives 1 / (0.666 + 0.5) ≈ 0.858.
                    fl = 1 / (3.33 * Re + 0.5)
                ElseIf Re >= 0.3 And Re < 0.45 Then
                    fl = (3.3 - Re) / (3 * (3.33 * Re + 0.5))
                ElseIf Re >= 0.45 And Re < 0.6 Then
                    ' For example, Re 0.5 gives (3.3 − 0.5) / 6 ≈ 0.467. At Re 0.6 this formula
                    ' reaches 0.45, the same as the floor below.
                    fl = (3.3 - Re) / 6
                ElseIf Re >= 0.6 Then
                    fl = 0.45
                End If
            Case 1
                If Re <= 0.15 Then
                    fl = 1
                ElseIf Re > 0.15 And Re < 0.3 Then
                    fl = 1 / (3.33 * Re + 0.5)
                ElseIf Re >= 0.3 And Re < 0.45 Then
                    fl = (2.3 - Re) / (2 * (3.33 * Re + 0.5))
                ElseIf Re >= 0.45 And Re < 0.6 Then
                    ' At Re 0.6 this gives (2.3 − 0.6) / 4 = 0.425, which meets the floor value
                    ' for Yuka 1.
                    fl = (2.3 - Re) / 4
                ElseIf Re >= 0.6 Then
                    fl = 0.425
                End If
            Case 2
                If Re <= 0.15 Then
                    fl = 1
                ElseIf Re > 0.15 And Re < 0.3 Then
                    fl = 1 / (3.33 * Re + 0.5)
                ElseIf Re >= 0.3 And Re < 0.45 Then
                    fl = (3.6 - 2 * Re) / (3 * (3.33 * Re + 0.5))
                ElseIf Re >= 0.45 And Re < 0.6 Then
                    ' At Re 0.6 this gives (3.6 − 1.2) / 6 = 0.4, which meets the floor value for
                    ' Yuka 2.
                    fl = (3.6 - 2 * Re) / 6
                ElseIf Re >= 0.6 Then
                    fl = 0.4
                End If
        End Select

        Return fl
    End Function
#End Region

End Class
