''' <summary>
''' A form for scoring deterioration over 13 paired items, each with an existence check box (chkSnn)
''' and a deterioration check box (chkRnn). Load restores both check box sets from the shared flag
''' arrays in M_Common. Each later toggle goes through setChkS or setChkR, which write the flag back
''' and call setCheckDat. setCheckDat sums the item points from M_Common.RekkaSdat and stores the
''' totals and the resulting ratio in M_Common, so they persist after the form closes.
''' </summary>
Public Class FrmRekka
#Region "前処理(初期化)の取り決め"

    ''' <summary>
    ''' Recomputes both totals from scratch on every toggle instead of adding or subtracting deltas,
    ''' so the labels and M_Common always match the current flag arrays.
    ''' </summary>
    Private Sub setCheckDat()

        '劣化点数の工区点数の合成
        Dim i As Integer
        Dim sDat As Integer
        Dim rDat As Integer

        '  数値を取り出す
        For i = 0 To M_Common.RekkaSdat.Length - 1
            If M_Common.SdatFlag(i) = True Then
                sDat = sDat + M_Common.RekkaSdat(i) '存在点数
            End If

            If M_Common.RdatFlag(i) = True Then
                ' The deterioration total adds the same item's points from RekkaSdat as the
                ' existence total, not a separate array.
                rDat = rDat + M_Common.RekkaSdat(i) '劣化点数
            End If
        Next

        lblResS.Text = CStr(sDat)
        M_Common.SdatCnt = sDat
        lblResR.Text = CStr(rDat)
        M_Common.RdatCnt = rDat

        ' When nothing is checked, 1.00 is shown directly, which keeps the 0/0 division below from
        ' running.
        If sDat = 0 And rDat = 0 Then
            lblResult.Text = "1.00"
        Else
            ' Example: existence points 3, 2 and 5 give sDat = 10, and a deterioration item of 2
            ' gives 1 - 2/10 = 0.8 before Kirisute. With rDat = 4 the value would be 0.6, which is
            ' below 0.7, so the label is pinned to "0.70".
            If Val(M_Calc.Kirisute(1 - (rDat / sDat))) < 0.7 Then
                lblResult.Text = "0.70"
            Else
                lblResult.Text = M_Calc.Kirisute(1 - (rDat / sDat))
            End If
        End If

        ' ResRekka is parsed back from the label text, so it equals exactly what is displayed:
        ' 1.00, the 0.70 floor, or the Kirisute result.
        M_Common.ResRekka = Val(lblResult.Text)

    End Sub

#End Region

    ''' <summary>
    ''' The point table must be filled first, because the check box assignments below can fire the
    ''' handlers, which read RekkaSdat.
    ''' </summary>
    Private Sub FrmRekka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '存在点数の初期化
        M_Calc.setRekkaSdat()

        ' Items 6, 7, 8 and 12 are only offered when Tiku parses to 10 or more. Hiding a box does
        ' not clear its SdatFlag, so a flag already set still counts in the totals.
        If Val(M_Common.tINFO.Tiku) < 10 Then
            chkS06.Visible = False
            chkS07.Visible = False
            chkS08.Visible = False
            chkS12.Visible = False
            lblTiku.Text = "築10年未満"
        Else
            chkS06.Visible = True
            chkS07.Visible = True
            chkS08.Visible = True
            chkS12.Visible = True
            lblTiku.Text = "築10年以上"
        End If


        'チェックボックスの初期化
        '------------------------
        chkS01.Checked = M_Common.SdatFlag(0)
        ' Assigning Checked raises CheckedChanged only when the value actually changes, so setChkS
        ' and setChkR run at load just for boxes whose stored flag differs from their current
        ' state.
        chkS02.Checked = M_Common.SdatFlag(1)
        chkS03.Checked = M_Common.SdatFlag(2)
        chkS04.Checked = M_Common.SdatFlag(3)
        chkS05.Checked = M_Common.SdatFlag(4)
        chkS06.Checked = M_Common.SdatFlag(5)
        chkS07.Checked = M_Common.SdatFlag(6)
        chkS08.Checked = M_Common.SdatFlag(7)
        chkS09.Checked = M_Common.SdatFlag(8)
        chkS10.Checked = M_Common.SdatFlag(9)
        chkS11.Checked = M_Common.SdatFlag(10)
        chkS12.Checked = M_Common.SdatFlag(11)
        chkS13.Checked = M_Common.SdatFlag(12)

        chkR01.Checked = M_Common.RdatFlag(0)
        chkR02.Checked = M_Common.RdatFlag(1)
        chkR03.Checked = M_Common.RdatFlag(2)
        chkR04.Checked = M_Common.RdatFlag(3)
        chkR05.Checked = M_Common.RdatFlag(4)
        chkR06.Checked = M_Common.RdatFlag(5)
        chkR07.Checked = M_Common.RdatFlag(6)
        chkR08.Checked = M_Common.RdatFlag(7)
        chkR09.Checked = M_Common.RdatFlag(8)
        chkR10.Checked = M_Common.RdatFlag(9)
        chkR11.Checked = M_Common.RdatFlag(10)
        chkR12.Checked = M_Common.RdatFlag(11)
        chkR13.Checked = M_Common.RdatFlag(12)


    End Sub


#Region "チェックボックスの処理内容"
    ''' <summary>
    ''' Handles one existence toggle: shows the item's points as the caption, ties the partner box's
    ''' visibility to this box, and records the flag. Returns False if anything throws, including
    ''' late-bound member access on the Object parameters.
    ''' </summary>
    Private Function setChkS(ByVal objNo As Integer, ByVal tmpSchk As Object, ByVal tmpRchk As Object) As Boolean

        ' Item numbers are 1-based (1 to 13); the flag and point arrays are 0-based.
        Dim iCount As Integer = objNo - 1

        setChkS = True

        Try
            With tmpSchk

                If .Checked = True Then

                    .Text = M_Common.RekkaSdat(iCount)
                    tmpRchk.Visible = True
                    M_Common.SdatFlag(iCount) = True

                Else
                    .Text = ""
                    tmpRchk.Visible = False
                    M_Common.SdatFlag(iCount) = False
                    ' The flag is cleared before this line, so the deterioration handler fired by
                    ' unchecking the partner recomputes with the existence flag already off. It
                    ' also clears RdatFlag, so an item cannot count as deteriorated without
                    ' existing.
                    tmpRchk.Checked = False
                End If

            End With

            '各項の考慮
            setCheckDat()

        Catch ex As Exception
            ' The flag may already have been partly updated when the exception is caught. None of
            ' the handlers below use this return value.
            setChkS = False
        End Try

    End Function
    ''' <summary>
    ''' Same pattern as setChkR's existence counterpart, but for the deterioration flag only; the
    ''' caption shows the item's points while checked.
    ''' </summary>
    Private Function setChkR(ByVal objNo As Integer, ByVal tmpRchk As Object) As Boolean

        Dim iCount As Integer = objNo - 1

        setChkR = True

        Try
            With tmpRchk

                If .Checked = True Then
                    .Text = M_Common.RekkaSdat(iCount)
                    M_Common.RdatFlag(iCount) = True
                Else
                    .Text = ""
                    M_Common.RdatFlag(iCount) = False
                End If

            End With

            '各項の考慮
            setCheckDat()

        Catch ex As Exception
            setChkR = False
        End Try

    End Function

    ''' <summary>
    ''' Each handler passes its item number together with the matching existence and deterioration
    ''' boxes, so the number and the box names must stay in step.
    ''' </summary>
    Private Sub chkS01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS01.CheckedChanged
        setChkS(1, chkS01, chkR01)
    End Sub

    Private Sub chkS02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS02.CheckedChanged
        setChkS(2, chkS02, chkR02)
    End Sub

    Private Sub chkS03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS03.CheckedChanged
        setChkS(3, chkS03, chkR03)
    End Sub
    Private Sub chkS04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS04.CheckedChanged
        setChkS(4, chkS04, chkR04)
    End Sub
    Private Sub chkS05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS05.CheckedChanged
        setChkS(5, chkS05, chkR05)
    End Sub
    Private Sub chkS06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS06.CheckedChanged
        setChkS(6, chkS06, chkR06)
    End Sub
    Private Sub chkS07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS07.CheckedChanged
        setChkS(7, chkS07, chkR07)
    End Sub
    Private Sub chkS08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS08.CheckedChanged
        setChkS(8, chkS08, chkR08)
    End Sub
    Private Sub chkS09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS09.CheckedChanged
        setChkS(9, chkS09, chkR09)
    End Sub
    Private Sub chkS10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS10.CheckedChanged
        setChkS(10, chkS10, chkR10)
    End Sub
    Private Sub chkS11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS11.CheckedChanged
        setChkS(11, chkS11, chkR11)
    End Sub
    Private Sub chkS12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS12.CheckedChanged
        setChkS(12, chkS12, chkR12)
    End Sub
    Private Sub chkS13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkS13.CheckedChanged
        setChkS(13, chkS13, chkR13)
    End Sub

    Private Sub chkR01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR01.CheckedChanged
        setChkR(1, chkR01)
    End Sub
    Private Sub chkR02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR02.CheckedChanged
        setChkR(2, chkR02)
    End Sub
    Private Sub chkR03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR03.CheckedChanged
        setChkR(3, chkR03)
    End Sub
    Private Sub chkR04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR04.CheckedChanged
        setChkR(4, chkR04)
    End Sub
    Private Sub chkR05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR05.CheckedChanged
        setChkR(5, chkR05)
    End Sub
    Private Sub chkR06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR06.CheckedChanged
        setChkR(6, chkR06)
    End Sub
    Private Sub chkR07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR07.CheckedChanged
        setChkR(7, chkR07)
    End Sub
    Private Sub chkR08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR08.CheckedChanged
        setChkR(8, chkR08)
    End Sub
    Private Sub chkR09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR09.CheckedChanged
        setChkR(9, chkR09)
    End Sub
    Private Sub chkR10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR10.CheckedChanged
        setChkR(10, chkR10)
    End Sub
    Private Sub chkR11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR11.CheckedChanged
        setChkR(11, chkR11)
    End Sub
    Private Sub chkR12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR12.CheckedChanged
        setChkR(12, chkR12)
    End Sub
    Private Sub chkR13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkR13.CheckedChanged
        setChkR(13, chkR13)
    End Sub
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The flag is still written after Close, because Close does not end this handler.
        Me.Close()
        M_Common.excelSaveFL = False
    End Sub
End Class
