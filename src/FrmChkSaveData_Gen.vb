' PLACEHOLDER
Public Class FrmChkSaveData_Gen
    Inherits Form
    Public Sub setLoadType(ByVal type As Integer)
    End Sub
End Class
