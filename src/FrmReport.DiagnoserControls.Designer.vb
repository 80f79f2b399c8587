Partial Class FrmReport
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtChouName As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents txtSoudanNo1 As TextBox
    Friend WithEvents txtSoudanNo2 As TextBox
    Friend WithEvents Label137 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents txtNyuName As TextBox
    Friend WithEvents Label139 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents txtKenName As TextBox
    Friend WithEvents txtSoudanNo3 As TextBox
    Friend WithEvents linkShoken As LinkLabel
    Friend WithEvents txtKenshuName As TextBox
    Friend WithEvents Label103 As Label
    Friend WithEvents txtGenChouName As TextBox
    Friend WithEvents Label101 As Label
    Friend WithEvents txtGenchouNo As TextBox
    Friend WithEvents txtKenshuNo As TextBox
    Friend WithEvents txtSindanNo As TextBox
    Friend WithEvents txtSindanName As TextBox
    Friend WithEvents Label152 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label141 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents Label143 As Label
    Friend WithEvents Label144 As Label
    Friend WithEvents lblteisuu1 As Label
    Friend WithEvents lblteisuu2 As Label
    Friend WithEvents lblK1 As Label
    Friend WithEvents lblK2 As Label
    Friend WithEvents lblRf1 As Label
    Friend WithEvents Label155 As Label
    Friend WithEvents lblJQex2 As Label
    Friend WithEvents lblJQey2 As Label
    Friend WithEvents lblJQex1 As Label
    Friend WithEvents lblJQey1 As Label
    Friend WithEvents lblSumQX2 As Label
    Friend WithEvents lblSumQY2 As Label
    Friend WithEvents lblSumQX1 As Label
    Friend WithEvents lblSumQY1 As Label
End Class
