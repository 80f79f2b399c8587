''' <summary>
''' Edits the diagonal-wall member kind in datN_Buzai of the FrmWallT set in tmpFrm_N, which must be
''' assigned before Load: only a value of 1 shows bracing checked, any other value shows facings,
''' and OK writes back 1 or 0.
''' </summary>
Public Class FrmWallN_CHK
    'フォームインスタンス
    '******************************************
    Public tmpFrm_N As FrmWallT    '呼び出し元フォーム
    '******************************************

    Private Sub FrmWallN_CHK_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '前回の選択（未選択なら面材）
        rdoSujikai.Checked = (tmpFrm_N.datN_Buzai = 1)
        rdoMenzai.Checked = Not rdoSujikai.Checked
    End Sub

    Private Sub btnExec_Click(sender As Object, e As EventArgs) Handles btnExec.Click
        '斜め壁の種類 0:面材　1：筋交い
        If rdoSujikai.Checked Then
            tmpFrm_N.datN_Buzai = 1
        Else
            tmpFrm_N.datN_Buzai = 0
        End If
        Me.Close()
    End Sub

    ' Closing without the OK button keeps the previous choice.
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
