' PLACEHOLDER
Public Class FrmShoken
    Inherits Form
    Public tmpFrm As FrmReport
End Class
