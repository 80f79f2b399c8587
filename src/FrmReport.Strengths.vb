' Fills the report form's strength and centre panels: it totals wall and column strengths for a
' floor, direction and side into labels, and builds per-floor grids of rectangle areas with their
' moments about the axes. setHensinData drives the flow. It makes a fresh table for each floor and
' has setListView fill the grid and the area and moment labels. Then, unless tINFO.Keisan is 1, it
' calls setGdata and the later centre and eccentricity steps. setGdata reads its moments back from
' the labels setListView wrote, so setListView must run first for each floor. Shared state lives
' in form-level tables and info objects such as HouInfo_1, HouInfo_2, STRdt01, STRdt02 and
' needTINFO.
Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form


#Region "メンバー変数定義"




#End Region


    ''' <summary>
    ''' Adds up column pwColNo of every dt row whose wall type equals wType and whose position falls
    ''' on the chosen side, and writes the total to lbl with three decimals. Houkou is read one
    ''' character at a time. The first (X or Y) picks the position column and the HouInfo member
    ''' (lyk or lxh), the second (1 or 2) picks the floor, and the third (A or B) picks the side.
    ''' Returns True on the normal path and on the early exit, and False after an exception.
    ''' </summary>
    Private Function SetPwDetail(lbl As Label, dt As DataTable, Houkou As String, wType As Integer) As Boolean


        Dim pw As Decimal
        Dim Len As Decimal
        Dim cnt As Integer
        Dim HouInfo As Object = Nothing

        SetPwDetail = True

        '階検索で一階or二階が存在しなければ処理抜け
        Try

            ' An empty or missing Wdt_X1 jumps past everything, leaving lbl as it was while still
            ' returning True from the earlier assignment.
            If Wdt_X1 Is Nothing OrElse Wdt_X1.Rows.Count = 0 Then GoTo Exit_SetPwDetail

            ' A floor digit other than 1 or 2 leaves HouInfo as Nothing, so the late-bound member
            ' read below throws and ends in the Catch.
            If Mid(Houkou, 2, 1) = "1" Then
                'ベース階
                HouInfo = HouInfo_1
            ElseIf Mid(Houkou, 2, 1) = "2" Then
                HouInfo = HouInfo_2
            End If


            '該当する通り芯の位置を確認しながら、該当wTypeの耐力を足しこむ
            '通り芯の位置(Decimal)
            Dim Pos As Decimal
            Dim pColNum As Integer

            'X方向
            If Mid(Houkou, 1, 1) = "X" Then

                ' Side A keeps rows at or beyond 3*Pos + ys, and side B keeps rows at or below Pos
                ' + ys. For Pos = 1.82 and ys = 0 that is ≥ 5.46 and ≤ 1.82, so rows in between
                ' count toward neither side.
                Pos = HouInfo.lyk
                pColNum = 2

                For I = 0 To dt.Rows.Count - 1
                    If Mid(Houkou, 3, 1) = "A" Then
                        ' Rows with a null type are skipped before Val compares the type to wType.
                        If dt.Rows(I).Item(pColNum) >= (3 * Pos) + HouInfo.ys _
                        AndAlso IsDBNull(dt.Rows(I).Item(wTypeColNo)) = False _
                        AndAlso Val(dt.Rows(I).Item(wTypeColNo)) = wType Then
                            pw += Val(dt.Rows(I).Item(pwColNo))
                        End If
                    ElseIf Mid(Houkou, 3, 1) = "B" Then
                        If dt.Rows(I).Item(pColNum) <= Pos + HouInfo.ys _
                        AndAlso IsDBNull(dt.Rows(I).Item(wTypeColNo)) = False _
                        AndAlso Val(dt.Rows(I).Item(wTypeColNo)) = wType Then
                            pw += Val(dt.Rows(I).Item(pwColNo))
                        End If
                    End If
                Next

                'Y方向
            ElseIf Mid(Houkou, 1, 1) = "Y" Then

                ' In the Y case the sides swap and column 1 is read: A takes the low band (≤ Pos +
                ' xs) and B takes the high band (≥ 3*Pos + xs).
                Pos = HouInfo.lxh
                pColNum = 1

                For I = 0 To dt.Rows.Count - 1
                    If Mid(Houkou, 3, 1) = "A" Then
                        If dt.Rows(I).Item(pColNum) <= Pos + HouInfo.xs _
                        AndAlso IsDBNull(dt.Rows(I).Item(wTypeColNo)) = False _
                        AndAlso Val(dt.Rows(I).Item(wTypeColNo)) = wType Then
                            pw += Val(dt.Rows(I).Item(pwColNo))
                        End If
                    ElseIf Mid(Houkou, 3, 1) = "B" Then
                        If dt.Rows(I).Item(pColNum) >= (3 * Pos) + HouInfo.xs _
                        AndAlso IsDBNull(dt.Rows(I).Item(wTypeColNo)) = False _
                        AndAlso Val(dt.Rows(I).Item(wTypeColNo)) = wType Then
                            pw += Val(dt.Rows(I).Item(pwColNo))
                        End If
                    End If
                Next

            End If

            ' A first character other than X or Y, or a third other than A or B, sums nothing, so
            ' the label shows 0.000. A total of 12.3456 would show as 12.346.
            lbl.Text = Format(pw, "##0.000")

        Catch ex As Exception

            SetPwDetail = False
            MsgBoxErr("各階の壁耐力の算出時にエラーが発生しました。エラー詳細：" & ex.Message)
            Exit Function

        End Try

        SetPwDetail = True

Exit_SetPwDetail:

    End Function

    ''' <summary>
    ''' Uses the same side and floor selection as SetPwDetail, but sums column 6 of every matching
    ''' row with no type filter, and takes its early exit on Cdt_X1.
    ''' </summary>
    Private Function SetPeDetail(lbl As Label, dt As DataTable, Houkou As String) As Boolean

        Dim pw As Decimal
        Dim cnt As Integer
        Dim HouInfo As Object

        SetPeDetail = True

        '階検索で一階or二階が存在しなければ処理抜け
        Try

            If Cdt_X1 Is Nothing OrElse Cdt_X1.Rows.Count = 0 Then GoTo Exit_SetPeDetail

            ' Unlike SetPwDetail, any second character other than 1 falls to HouInfo_2.
            If Mid(Houkou, 2, 1) = "1" Then
                'ベース階
                HouInfo = HouInfo_1
            Else
                HouInfo = HouInfo_2
            End If


            '該当する通り芯の位置を確認しながら、該当wTypeの耐力を足しこむ
            '通り芯の位置(Decimal)
            Dim Pos As Decimal
            Dim pColNum As Integer

            'X方向
            If Mid(Houkou, 1, 1) = "X" Then

                Pos = HouInfo.lyk
                pColNum = 2

                For I = 0 To dt.Rows.Count - 1
                    If Mid(Houkou, 3, 1) = "A" Then
                        If dt.Rows(I).Item(pColNum) >= (3 * Pos) + HouInfo.ys Then
                            pw += Val(dt.Rows(I).Item(6))
                        End If
                    ElseIf Mid(Houkou, 3, 1) = "B" Then
                        If dt.Rows(I).Item(pColNum) <= Pos + HouInfo.ys Then
                            pw += Val(dt.Rows(I).Item(6))
                        End If
                    End If
                Next

                'Y方向
            ElseIf Mid(Houkou, 1, 1) = "Y" Then

                Pos = HouInfo.lxh
                pColNum = 1

                For I = 0 To dt.Rows.Count - 1
                    If Mid(Houkou, 3, 1) = "A" Then
                        If dt.Rows(I).Item(pColNum) <= Pos + HouInfo.xs Then
                            pw += Val(dt.Rows(I).Item(6))
                        End If
                    ElseIf Mid(Houkou, 3, 1) = "B" Then
                        If dt.Rows(I).Item(pColNum) >= (3 * Pos) + HouInfo.xs Then
                            pw += Val(dt.Rows(I).Item(6))
                        End If
                    End If
                Next

            End If

            lbl.Text = Format(pw, "##0.000")

        Catch ex As Exception

            SetPeDetail = False
            MsgBoxErr("各階の柱耐力の算出時にエラーが発生しました。エラー詳細：" & ex.Message)
            Exit Function

        End Try

        SetPeDetail = True

Exit_SetPeDetail:

    End Function

    ''' <summary>
    ''' Rebuilds the floor grids. Floor 1 gets a new DataSet and table on every call, and floor 2
    ''' gets them only when baseFlCnt is above 0, so setListView always receives a table that has no
    ''' columns yet.
    ''' </summary>
    Private Sub setHensinData(baseFlCnt As Integer)


        Hds01 = New DataSet("HGD1")
        Hdt01 = Hds01.Tables.Add("HGD1")

        setE_Henval()

        ' setListView also writes lblAxi1/lblAyi1 (or the floor 2 pair), which setGdata later
        ' parses back, so this call must come before setGdata.
        setListView(gd1, "HGD1", Hdt01, Sdt01)


        '二階の計算は一度に行うため、二階がある場合の手順は以下の通り
        'gd1に耐力壁一覧を表示し、gd2に耐力壁一覧を表示する
        If baseFlCnt > 0 Then

            ' TabPages(1) holds the second floor's grid.
            TabC_S.TabPages(1).Visible = True
            Hds02 = New DataSet("HGD2")
            Hdt02 = Hds02.Tables.Add("HSGD2")
            setListView(gd2, "HGD2", Hdt02, Sdt02)

        End If


        If tINFO.Keisan <> 1 Then

            '最大壁量の場合次の処理はない
            setGdata(baseFlCnt)

            '剛心位置の図を書く
            setGousin()

            '偏心率を求める
            setExEy()

            ' The preset array is replaced by the one setKxKy returns, which setrexrey then
            ' consumes.
            Dim a() As Decimal = New Decimal() {0, 0, 0}
            a = setKxKy()

            setrexrey(a)

        End If

    End Sub

    ''' <summary>
    ''' Adds nine string columns to dt and styles gd. It then copies rows from dtS into dt, giving
    ''' each rectangle its centre (xi = a/2 + lx, yi = b/2 + ly) and its area times that centre.
    ''' Next, going by the third character of gd's name, it adds each triangle from STRdt01 or
    ''' STRdt02 into the same moment totals and shows them on that floor's labels. Any error shows a
    ''' message and skips the remaining steps.
    ''' </summary>
    Private Sub setListView(gd As DataGrid, gdName As String, dt As DataTable, dtS As DataTable)

        Dim tDr As DataRow
        Dim ai As Decimal = 0
        Dim xi As Decimal = 0
        Dim yi As Decimal = 0

        Dim Len1 As Decimal
        Dim Len2 As Decimal
        Dim Len3 As Decimal
        Dim x1 As Decimal
        Dim x2 As Decimal
        Dim x3 As Decimal
        Dim y1 As Decimal
        Dim y2 As Decimal
        Dim y3 As Decimal
        Dim h As Decimal
        Dim s As Decimal


        Try

            gd.TableStyles.Clear()

            ' Adding columns throws on a table that already has them, which is why setHensinData
            ' hands in a new table.
            dt.Columns.Add("a", System.Type.GetType("System.String"))
            dt.Columns.Add("b", System.Type.GetType("System.String"))
            dt.Columns.Add("lx", System.Type.GetType("System.String"))
            dt.Columns.Add("ly", System.Type.GetType("System.String"))
            dt.Columns.Add("Ai", System.Type.GetType("System.String"))
            dt.Columns.Add("xi", System.Type.GetType("System.String"))
            dt.Columns.Add("yi", System.Type.GetType("System.String"))
            dt.Columns.Add("Axi", System.Type.GetType("System.String"))
            dt.Columns.Add("Ayi", System.Type.GetType("System.String"))

            Dim _Ts As New DataGridTableStyle

            setDGCol(_Ts, dt, gd, 0, "a", 40, 0)
            setDGCol(_Ts, dt, gd, 1, "b", 40, 0)
            setDGCol(_Ts, dt, gd, 2, "lx", 40, 0)
            setDGCol(_Ts, dt, gd, 3, "ly", 40, 0)
            setDGCol(_Ts, dt, gd, 4, "Ai", 40, 0)
            setDGCol(_Ts, dt, gd, 5, "xi", 40, 0)
            setDGCol(_Ts, dt, gd, 6, "yi", 40, 0)
            setDGCol(_Ts, dt, gd, 7, "A*xi", 40, 0)
            setDGCol(_Ts, dt, gd, 8, "A*yi", 40, 0)

            gd.TableStyles.Add(_Ts)


            For I = 0 To dtS.Rows.Count - 1


                ' Reading stops at the first row whose first column is 0 or blank, so later rows
                ' are ignored even if filled.
                If Val(dtS.Rows(I).Item(0)) = 0 Then Exit For
                tDr = dt.NewRow

                tDr("a") = dtS.Rows(I).Item(0)
                tDr("b") = dtS.Rows(I).Item(1)
                tDr("lx") = dtS.Rows(I).Item(2)
                tDr("ly") = dtS.Rows(I).Item(3)
                tDr("Ai") = ketaMake(dtS.Rows(I).Item(5), 3)

                ' For example, a = 3.64 and lx = 0.91 give xi = 1.82 + 0.91 = 2.730.
                tDr("xi") = Format(dtS.Rows(I).Item(0) / 2 + dtS.Rows(I).Item(2), "##0.000")
                tDr("yi") = Format(dtS.Rows(I).Item(1) / 2 + dtS.Rows(I).Item(3), "##0.000")

                tDr("Axi") = Format(Val(dtS.Rows(I).Item(5)) * (dtS.Rows(I).Item(0) / 2 + dtS.Rows(I).Item(2)), "##0.000")
                tDr("Ayi") = Format(Val(dtS.Rows(I).Item(5)) * (dtS.Rows(I).Item(1) / 2 + dtS.Rows(I).Item(3)), "##0.000")

                ' The running totals add the already formatted strings, so each term is rounded to
                ' three decimals. xi and yi keep growing in the triangle loop below, so the labels
                ' show rectangle plus triangle moments.
                ai += Val(tDr("Ai"))
                xi += Val(tDr("Axi"))
                yi += Val(tDr("Ayi"))

                dt.Rows.Add(tDr)

            Next

            ' AllowNew = False keeps the grid from showing an empty row for new input.
            dt.DefaultView.AllowNew = False
            gd.SetDataBinding(dt.DefaultView, "")
            ' Mono refuses to set the current row before the grid's window exists, and the throw would
            ' skip the area and moment labels below.
            If gd.IsHandleCreated Then gd.CurrentRowIndex = 0

            ' Grid names such as gd1 and gd2 carry the floor digit in the third character; any
            ' other name skips both label branches.
            If Mid(gd.Name, 3, 1) = "1" Then

                ' The area labels come from needTINFO, not from the ai total summed above.
                lblA1.Text = Format(needTINFO.S1, "##0.000")
                lblA1_ex.Text = Format(needTINFO.S1_ex, "##0.000")

                '帳票担当及び面積計算担当Formで参照するため抽出した壁を元にデータテーブルを作成した
                '帳票処理においても同様なデータが必要だが、帳票用にデータテーブルを作成すると計算する項数が多すぎるため
                '明示的に再計算する
                For I = 0 To STRdt01.Rows.Count - 1

                    tDr = STRdt01.Rows(I)

                    x1 = tDr("x1")
                    x2 = tDr("x2")
                    x3 = tDr("x3")
                    y1 = tDr("y1")
                    y2 = tDr("y2")
                    y3 = tDr("y3")

                    Len1 = tDr("la")
                    Len2 = tDr("lb")
                    Len3 = tDr("lc")

                    ' Heron's formula: s is half the perimeter and h is the triangle's area, not a
                    ' height. Sides 3, 4, 5 give s = 6 and h = √(6·3·2·1) = 6. Side lengths that
                    ' cannot form a triangle give area 0.
                    s = (Len1 + Len2 + Len3) / 2
                    h = Math.Sqrt(Math.Max(0D, s * (s - Len1) * (s - Len2) * (s - Len3)))

                    ' Each triangle adds its area times its centroid, which is the mean of its
                    ' three corners. Corners (0,0), (3,0) and (0,4) with area 6 add 6 to xi and 8
                    ' to yi.
                    xi = xi + h * ((x1 + x2 + x3) / 3)
                    yi = yi + h * ((y1 + y2 + y3) / 3)

                Next

                lblAxi1.Text = Format(xi, "##0.000")
                lblAyi1.Text = Format(yi, "##0.000")

            ElseIf Mid(gd.Name, 3, 1) = "2" Then

                lblA2.Text = Format(needTINFO.S2, "##0.000")
                lblA2_ex.Text = Format(needTINFO.S2_ex, "##0.000")

                '帳票担当及び面積計算担当Formで参照するため抽出した壁を元にデータテーブルを作成した
                '帳票処理においても同様なデータが必要だが、帳票用にデータテーブルを作成すると計算する項数が多すぎるため
                '明示的に再計算する
                For I = 0 To STRdt02.Rows.Count - 1

                    tDr = STRdt02.Rows(I)

                    x1 = tDr("x1")
                    x2 = tDr("x2")
                    x3 = tDr("x3")
                    y1 = tDr("y1")
                    y2 = tDr("y2")
                    y3 = tDr("y3")

                    Len1 = tDr("la")
                    Len2 = tDr("lb")
                    Len3 = tDr("lc")

                    ' This is the same Heron area and centroid moment as the floor 1 loop, applied
                    ' to STRdt02.
                    s = (Len1 + Len2 + Len3) / 2
                    h = Math.Sqrt(Math.Max(0D, s * (s - Len1) * (s - Len2) * (s - Len3)))

                    xi = xi + h * ((x1 + x2 + x3) / 3)
                    yi = yi + h * ((y1 + y2 + y3) / 3)

                Next

                lblAxi2.Text = Format(xi, "##0.000")
                lblAyi2.Text = Format(yi, "##0.000")


            End If


        Catch ex As Exception
            MsgBoxErr("DataGrid設定時にエラーが発生しました。詳細：" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' 各階重心位置算定時に必要な情報をtINFOから取得
    ''' </summary>
    ''' <param name="baseFlCnt"></param>
    ''' <remarks></remarks>
    Private Sub setGdata(baseFlCnt As Integer)

        Dim f1 As Single
        Dim f2 As Single
        Dim gx1 As Decimal
        Dim gy1 As Decimal
        Dim gx2 As Decimal
        Dim gy2 As Decimal

        Dim A1x As Decimal
        Dim A1y As Decimal
        Dim SumA1 As Decimal
        Dim A2x As Decimal
        Dim A2y As Decimal
        Dim SumA2 As Decimal

        Try

            ' Only Yane values 0, 1 and 2 set the roof label; any other value leaves its previous
            ' text.
            If tINFO.Yane = 0 Then
                lblYane.Text = "軽い屋根"
            End If

            If tINFO.Yane = 1 Then
                lblYane.Text = "重い屋根"
            End If

            If tINFO.Yane = 2 Then
                lblYane.Text = "非常に重い屋根"
            End If

            ' f1 and f2 are per-floor weights picked by roof kind. With baseFlCnt 0 only f1 is
            ' set, so f2 stays 0, every floor 2 term below drops out and gx1 = A1x / SumA1. Any
            ' baseFlCnt other than 0 or 1 leaves both weights at 0.
            Select Case baseFlCnt

                Case 0

                    Select Case tINFO.Yane

                        Case 0
                            f1 = 1.43
                        Case 1
                            f1 = 2
                        Case 2
                            f1 = 3.23

                    End Select

                Case 1

                    ''''' 一階 '''''
                    Select Case tINFO.Yane

                        Case 0
                            f1 = 1.43
                            f2 = 2.15
                        Case 1
                            f1 = 2
                            f2 = 2.6
                        Case 2
                            f1 = 3.23
                            f2 = 2.85

                    End Select

            End Select

            ' The moments are parsed back from the labels setListView wrote, so they carry only
            ' three decimals and depend on setListView having filled that floor's labels first.
            A1x = Val(lblAxi1.Text)
            A1y = Val(lblAyi1.Text)
            SumA1 = needTINFO.S1

            '''''' 二階 ''''''

            A2x = Val(lblAxi2.Text)
            A2y = Val(lblAyi2.Text)
            SumA2 = needTINFO.S2


            ' This is a weighted centre over both floors. With f1 = 1.43, f2 = 2.15, A1x = 100,
            ' SumA1 = 20, A2x = 60 and SumA2 = 10, gx1 = (143 + 129) / (28.6 + 21.5) = 5.429.
            gx1 = (f1 * A1x + f2 * A2x) / (f1 * SumA1 + f2 * SumA2)
            lblGx1.Text = Format(gx1, "##0.000")

            gy1 = (f1 * A1y + f2 * A2y) / (f1 * SumA1 + f2 * SumA2)
            lblGy1.Text = Format(gy1, "##0.000")

            ' Floor 2's own centre is shown only when tINFO.FlCnt is 1. f2 cancels, so gx2 = A2x /
            ' SumA2, for example 60 / 10 = 6.000.
            If tINFO.FlCnt = 1 Then

                gx2 = (f2 * A2x) / (f2 * SumA2)
                lblGx2.Text = Format(gx2, "##0.000")

                gy2 = (f2 * A2y) / (f2 * SumA2)
                lblGy2.Text = Format(gy2, "##0.000")

            End If


        Catch ex As Exception
            MsgBoxErr("重心位置算定時にエラーが発生しました。詳細：" & ex.Message)
        End Try

    End Sub

End Class
