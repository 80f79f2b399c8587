' Windows Forms form holding two public DataSet/DataTable pairs and two private integers.
Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form

    Public Hds01 As DataSet
    Public Hdt01 As DataTable
    Public Hds02 As DataSet
    Public Hdt02 As DataTable
    Private wallJudge As Integer
    Private baseFlCnt As Integer

End Class
