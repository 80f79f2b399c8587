' PLACEHOLDER
Public Class FrmWallDetail
    Inherits Form
    Public tmpFrm As FrmWallT
    Public TabC As New TabControl
    Public cmbKaikou, cmbKiso, cmbSetsugo, cmbWname As New ComboBox
    Public txtDokabeCode, txtJikuCode, txtJikuCode2, txtWall1, txtWall1Code, txtWall2, txtWall2Code, txtWlen, txtWx, txtWy As New TextBox
    Public Sub setLoadType(ByVal type As String, ByVal dt As DataTable, Optional ByVal lst As ArrayList = Nothing)
    End Sub
End Class
