''' <summary>
''' Takes four numeric inputs (a, b, lx, ly) and a checkbox, and writes them into the first six
''' slots of the owning FrmNeedS's datVal_Sq, each reformatted by ketaMake with 3. It then returns
''' control through setFromDetail with the load type and "SQ". The caller must set tmpFrm and call
''' setLoadType before the form loads, because Load clears the fields only for the "new" type and
''' datClear reads the stored table's name. Pressing Enter moves focus in the cycle lx, ly, a, b,
''' lx, and each box is reformatted when it loses focus.
''' </summary>
Public Class SfrmSqInput
    Public tmpFrm As FrmNeedS
    Private LoadType As String
    Private SDt As DataTable
    Private nNo As Integer
    Private nArray As New ArrayList

    ''' <summary>
    ''' Must run before Load, since datClear reads SDt. tmpArray replaces the initial empty list, so
    ''' nArray becomes Nothing when the argument is omitted.
    ''' </summary>
    Public Sub setLoadType(tmploadType As String, tmpDt As DataTable, Optional tmpArray As ArrayList = Nothing)
        LoadType = tmploadType
        SDt = tmpDt
        nArray = tmpArray
    End Sub

    Private Sub SfrmSqInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If LoadType = "new" Then
            datClear()
        End If

        txt_lx.Focus()
    End Sub

    Private Sub datClear()
        txt_a.Text = ""
        txt_b.Text = ""
        txt_lx.Text = ""
        txt_ly.Text = ""
        chkBal.Checked = False

        If InStr(SDt.TableName, "2") > 0 Then
            chkBal.Visible = False
        Else
            chkBal.Visible = True
        End If
    End Sub

    Private Sub btnExec_Click(sender As Object, e As EventArgs) Handles btnExec.Click
        If validateData() Then

            tmpFrm.datVal_Sq(0) = ketaMake(txt_a.Text, 3)
            tmpFrm.datVal_Sq(1) = ketaMake(txt_b.Text, 3)
            tmpFrm.datVal_Sq(2) = ketaMake(txt_lx.Text, 3)
            tmpFrm.datVal_Sq(3) = ketaMake(txt_ly.Text, 3)
            If chkBal.Checked Then
                tmpFrm.datVal_Sq(4) = "●"
                ' Slot 5 holds a times b, scaled by 0.4 when the box is checked. For example, a=2
                ' and b=3 give 6, or 2.4 when checked.
                tmpFrm.datVal_Sq(5) = ketaMake(CStr(Val(txt_a.Text) * Val(txt_b.Text) * 0.4), 3)
            Else
                tmpFrm.datVal_Sq(4) = ""
                tmpFrm.datVal_Sq(5) = ketaMake(CStr(Val(txt_a.Text) * Val(txt_b.Text)), 3)
            End If

            tmpFrm.setFromDetail(LoadType, "SQ")

        End If
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        datClear()
    End Sub

    Private Function validateData() As Boolean
        Dim lcValidationResult As Boolean = True

        ' Only empty boxes are rejected; Val turns non-numeric text into 0 rather than failing.
        If txt_a.Text = "" Or txt_b.Text = "" Or txt_lx.Text = "" Or txt_ly.Text = "" Then
            MsgBoxErr("座標はすべてセットして下さい")
            lcValidationResult = False
        End If


        Return lcValidationResult
    End Function

    Private Sub txt_a_LostFocus(sender As Object, e As EventArgs) Handles txt_a.LostFocus
        txt_a.Text = ketaMake(txt_a.Text, 3)
    End Sub
    Private Sub txt_b_LostFocus(sender As Object, e As EventArgs) Handles txt_b.LostFocus
        txt_b.Text = ketaMake(txt_b.Text, 3)
    End Sub
    Private Sub txt_lx_LostFocus(sender As Object, e As EventArgs) Handles txt_lx.LostFocus
        txt_lx.Text = ketaMake(txt_lx.Text, 3)
    End Sub
    Private Sub txt_ly_LostFocus(sender As Object, e As EventArgs) Handles txt_ly.LostFocus
        txt_ly.Text = ketaMake(txt_ly.Text, 3)
    End Sub

    Private Sub txt_lx_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_lx.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_ly.Focus()
        End If
    End Sub
    Private Sub txt_ly_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_ly.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_a.Focus()
        End If
    End Sub
    Private Sub txt_a_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_a.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_b.Focus()
        End If
    End Sub
    Private Sub txt_b_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_b.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_lx.Focus()
        End If
    End Sub


End Class
