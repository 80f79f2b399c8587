' PLACEHOLDER
Public Class FrmInfo
    Inherits Form
End Class
