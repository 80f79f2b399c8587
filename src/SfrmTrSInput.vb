''' <summary>
''' A dialog for entering three x/y points. On Execute it writes the six coordinate texts, the three
''' side lengths and the area by Heron's formula into tmpFrm.datVal_Tr slots 0 to 9, then calls
''' tmpFrm.setFromDetail with the stored mode and "TR". setLoadType must run before the form loads
''' so that LoadType is set when the Load handler checks it. Each box is reformatted through
''' M_Calc.ketaMake when it loses focus, and pressing Enter moves focus x1, y1, x2, y2, x3, y3.
''' </summary>
Public Class SfrmTrSInput
    'フォームインスタンス
    '******************************************
    Public tmpFrm As FrmNeedS    'データ元フォーム
    '******************************************
    Private LoadType As String      '呼び出しモード
    Private SDt As DataTable        '呼び出し元データターブル
    Private nNo As Integer          '呼び出し元行位置
    Private nArray As ArrayList = New ArrayList

    ''' <summary>
    ''' When tmpArray is omitted, nArray becomes Nothing and its initial empty ArrayList is
    ''' discarded.
    ''' </summary>
    Public Sub setLoadType(ByVal tmploadType As String, ByVal tmpDt As DataTable, Optional ByVal tmpArray As ArrayList = Nothing)
        LoadType = tmploadType
        SDt = tmpDt
        nArray = tmpArray
    End Sub
    Private Sub SfrmTrSInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only "new" mode clears the boxes; any other mode keeps whatever text they already hold.
        If LoadType = "new" Then
            Call datClear()

        End If
        txt_x1.Focus()

    End Sub

    Private Sub btnExec_Click(sender As Object, e As EventArgs) Handles btnExec.Click

        If validateData() = True Then
            ' Slots 0 to 5 hold the raw texts in the order x1, y1, x2, y2, x3, y3.
            tmpFrm.datVal_Tr(0) = txt_x1.Text
            tmpFrm.datVal_Tr(1) = txt_y1.Text
            tmpFrm.datVal_Tr(2) = txt_x2.Text
            tmpFrm.datVal_Tr(3) = txt_y2.Text
            tmpFrm.datVal_Tr(4) = txt_x3.Text
            tmpFrm.datVal_Tr(5) = txt_y3.Text

            ' Val reads only the leading numeric part, so non-numeric text becomes 0, and
            ' validateData only rejects empty boxes.
            Dim sp1 As Decimal = CDec(Val(txt_x1.Text))
            Dim sp2 As Decimal = CDec(Val(txt_x2.Text))
            Dim sp3 As Decimal = CDec(Val(txt_x3.Text))
            Dim yp1 As Decimal = CDec(Val(txt_y1.Text))
            Dim yp2 As Decimal = CDec(Val(txt_y2.Text))
            Dim yp3 As Decimal = CDec(Val(txt_y3.Text))

            ' r runs from point 1 to point 3, l from 1 to 2 and k from 2 to 3; for (0,0), (3,0),
            ' (0,4) this gives l=3, r=4 and k=5.
            Dim r As Decimal = Math.Sqrt((sp3 - sp1) ^ 2 + (yp3 - yp1) ^ 2)
            Dim l As Decimal = Math.Sqrt((sp2 - sp1) ^ 2 + (yp2 - yp1) ^ 2)
            Dim k As Decimal = Math.Sqrt((sp3 - sp2) ^ 2 + (yp3 - yp2) ^ 2)

            tmpFrm.datVal_Tr(6) = M_Calc.ketaMake(r.ToString, 3)
            tmpFrm.datVal_Tr(7) = M_Calc.ketaMake(l.ToString, 3)
            tmpFrm.datVal_Tr(8) = M_Calc.ketaMake(k.ToString, 3)

            ' This is the semi-perimeter; in the example, (4+3+5)/2 = 6.
            Dim as1 As Decimal = (r + l + k) / 2
            'ヘロンの公式　S = RT( s (s - a) (s - l) (s - k) )
            Dim nr As Decimal = Math.Sqrt(Math.Max(0D, as1 * (as1 - r) * (as1 - l) * (as1 - k)))
            ' In the example, 6*(6-4)*(6-3)*(6-5) = 36, so the area is 6. Clamping the product at
            ' 0 makes collinear points give 0 instead of the square root of a slightly negative
            ' rounding result.
            tmpFrm.datVal_Tr(9) = M_Calc.ketaMake(nr.ToString, 3)

            Call tmpFrm.setFromDetail(LoadType, "TR")
        End If

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Call datClear()
    End Sub
    Private Sub datClear()
        txt_x1.Text = ""
        txt_y1.Text = ""
        txt_x2.Text = ""
        txt_y2.Text = ""
        txt_x3.Text = ""
        txt_y3.Text = ""
    End Sub
    Private Function validateData() As Boolean
        Dim afl As Boolean = True
        ' Any empty box shows one message and returns False, so btnExec_Click writes nothing to
        ' tmpFrm.
        If txt_x1.Text = "" Or txt_y1.Text = "" Or txt_x2.Text = "" Or txt_y2.Text = "" Or txt_x3.Text = "" Or txt_y3.Text = "" Then
            MsgBoxErr("座標はすべてセットして下さい")
            afl = False
        End If

        Return afl

    End Function
    Private Sub txt_x2_LostFocus(sender As Object, e As EventArgs) Handles txt_x2.LostFocus
        ' Because each box is reformatted on LostFocus, Execute reads values already passed
        ' through ketaMake with 3 as the digit argument.
        txt_x2.Text = M_Calc.ketaMake(txt_x2.Text, 3)
    End Sub


    Private Sub txt_x1_LostFocus(sender As Object, e As EventArgs) Handles txt_x1.LostFocus
        txt_x1.Text = M_Calc.ketaMake(txt_x1.Text, 3)

    End Sub

    Private Sub txt_x3_LostFocus(sender As Object, e As EventArgs) Handles txt_x3.LostFocus
        txt_x3.Text = M_Calc.ketaMake(txt_x3.Text, 3)
    End Sub

    Private Sub txt_y1_LostFocus(sender As Object, e As EventArgs) Handles txt_y1.LostFocus
        txt_y1.Text = M_Calc.ketaMake(txt_y1.Text, 3)
    End Sub

    Private Sub txt_y2_LostFocus(sender As Object, e As EventArgs) Handles txt_y2.LostFocus
        txt_y2.Text = M_Calc.ketaMake(txt_y2.Text, 3)
    End Sub

    Private Sub txt_y3_LostFocus(sender As Object, e As EventArgs) Handles txt_y3.LostFocus
        txt_y3.Text = M_Calc.ketaMake(txt_y3.Text, 3)
    End Sub

    Private Sub txt_x1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_x1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_y1.Focus()
        End If
    End Sub

    Private Sub txt_y1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_y1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_x2.Focus()
        End If
    End Sub

    Private Sub txt_x2_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_x2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_y2.Focus()
        End If
    End Sub

    Private Sub txt_y2_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_y2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_x3.Focus()
        End If
    End Sub

    Private Sub txt_x3_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_x3.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The Enter chain stops here; y3 has no KeyDown handler.
            txt_y3.Focus()
        End If
    End Sub

End Class
