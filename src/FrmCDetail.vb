' PLACEHOLDER
Public Class FrmCDetail
    Inherits Form
    Public tmpFrm As FrmCT
    Public cmbCno, cmbWallType As New ComboBox
    Public txtCx, txtCy, txtS1, txttw, txtLw As New TextBox
    Public Sub setLoadType(ByVal type As String, ByVal dt As DataTable, Optional ByVal lst As ArrayList = Nothing)
    End Sub
End Class
