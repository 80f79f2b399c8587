Public Class FrmCDetail
    Public tmpFrm As FrmCT
    Private LoadType As String

    ''' <summary>
    ''' Call this before showing the form, because Load reads LoadType. "exist" never clears, so
    ''' it may be called again after the controls are filled.
    ''' </summary>
    Public Sub setLoadType(tmploadType As String, tmpDt As DataTable, Optional tmpArray As ArrayList = Nothing)
        LoadType = tmploadType
    End Sub

    Private Sub FrmCDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If LoadType = "new" Then
            datClear()
        End If

        cmbCno.Focus()
    End Sub

    Private Sub datClear()
        cmbCno.Text = ""
        txtCx.Text = ""
        txtCy.Text = ""
        txtS1.Text = ""
        txttw.Text = ""
        txtLw.Text = ""
        cmbWallType.SelectedIndex = 0
    End Sub

    Private Sub btnExec_Click(sender As Object, e As EventArgs) Handles btnExec.Click
        If validateData() Then

            tmpFrm.datVal(0) = cmbCno.Text
            tmpFrm.datVal(1) = ketaMake(txtCx.Text, 2)
            tmpFrm.datVal(2) = ketaMake(txtCy.Text, 2)
            tmpFrm.datVal(3) = txtS1.Text
            tmpFrm.datVal(4) = txttw.Text
            tmpFrm.datVal(5) = txtLw.Text
            tmpFrm.datVal(6) = ketaMake(CStr(getQc()), 2)
            tmpFrm.datVal(7) = cmbWallType.Text

            tmpFrm.setFromDetail(LoadType)

            ' setFromDetail moves the grid back to row 0, so the form closes instead of editing on.
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' 柱の耐力Qc(kN)を setC_tai の表から求める。
    ''' 表：垂れ壁は cTai1/cTai2、垂れ壁+腰壁は ckTai1/ckTai2。小壁長が1.82m（1間）未満は表1、
    ''' 以上は表2（表2の列 j は表1の列 2j+1 と同じ壁の効きで、小壁長が倍の表）。
    ''' 行：柱小径 105未満=0（表の行0は常に0）、105=1、120=2、135=3、150=4、180mm以上=5。
    ''' 列：基準耐力 1.0～6.0 を1.0刻みで0～5（切り捨て、6.0超は5）。1.0未満は0。
    ''' </summary>
    Friend Function getQc() As Decimal
        Dim iRow As Integer
        Dim iCol As Integer
        Dim dS As Decimal = Val(txtS1.Text)
        Dim dTw As Decimal = Val(txttw.Text)

        If dS >= 180 Then
            iRow = 5
        ElseIf dS >= 150 Then
            iRow = 4
        ElseIf dS >= 135 Then
            iRow = 3
        ElseIf dS >= 120 Then
            iRow = 2
        ElseIf dS >= 105 Then
            iRow = 1
        Else
            iRow = 0
        End If

        If dTw < 1 Then Return 0
        iCol = Math.Min(Int(dTw), 6) - 1

        If cmbWallType.Text = cInfo_wType(1) Then
            If Val(txtLw.Text) < 1.82 Then Return ckTai1(iRow, iCol)
            Return ckTai2(iRow, iCol)
        Else
            If Val(txtLw.Text) < 1.82 Then Return cTai1(iRow, iCol)
            Return cTai2(iRow, iCol)
        End If
    End Function

    Private Function validateData() As Boolean
        Dim lcValidationResult As Boolean = True

        If cmbCno.Text = "" Or txtS1.Text = "" Or txttw.Text = "" Or txtLw.Text = "" Then
            MsgBoxErr("柱No・柱小径・基準耐力・小壁長はすべてセットして下さい")
            lcValidationResult = False
        End If

        Return lcValidationResult
    End Function

End Class
