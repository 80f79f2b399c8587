' PLACEHOLDER
Public Class FrmWallN_CHK
    Inherits Form
    Public tmpFrm_N As FrmWallT
End Class
