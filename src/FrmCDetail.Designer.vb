<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCDetail
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbCno = New System.Windows.Forms.ComboBox()
        Me.txtCx = New System.Windows.Forms.TextBox()
        Me.txtCy = New System.Windows.Forms.TextBox()
        Me.txtS1 = New System.Windows.Forms.TextBox()
        Me.txttw = New System.Windows.Forms.TextBox()
        Me.txtLw = New System.Windows.Forms.TextBox()
        Me.cmbWallType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnExec = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmbCno
        '
        Me.cmbCno.Location = New System.Drawing.Point(104, 21)
        Me.cmbCno.Name = "cmbCno"
        Me.cmbCno.Size = New System.Drawing.Size(96, 20)
        Me.cmbCno.TabIndex = 0
        '
        'txtCx
        '
        Me.txtCx.Location = New System.Drawing.Point(104, 53)
        Me.txtCx.Name = "txtCx"
        Me.txtCx.Size = New System.Drawing.Size(56, 19)
        Me.txtCx.TabIndex = 1
        Me.txtCx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCy
        '
        Me.txtCy.Location = New System.Drawing.Point(104, 85)
        Me.txtCy.Name = "txtCy"
        Me.txtCy.Size = New System.Drawing.Size(56, 19)
        Me.txtCy.TabIndex = 2
        Me.txtCy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtS1
        '
        Me.txtS1.Location = New System.Drawing.Point(104, 117)
        Me.txtS1.Name = "txtS1"
        Me.txtS1.Size = New System.Drawing.Size(56, 19)
        Me.txtS1.TabIndex = 3
        Me.txtS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txttw
        '
        Me.txttw.Location = New System.Drawing.Point(104, 149)
        Me.txttw.Name = "txttw"
        Me.txttw.Size = New System.Drawing.Size(56, 19)
        Me.txttw.TabIndex = 4
        Me.txttw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLw
        '
        Me.txtLw.Location = New System.Drawing.Point(104, 181)
        Me.txtLw.Name = "txtLw"
        Me.txtLw.Size = New System.Drawing.Size(56, 19)
        Me.txtLw.TabIndex = 5
        Me.txtLw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbWallType
        '
        Me.cmbWallType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWallType.Items.AddRange(New Object() {"垂れ壁", "垂れ壁+腰壁"})
        Me.cmbWallType.Location = New System.Drawing.Point(104, 213)
        Me.cmbWallType.Name = "cmbWallType"
        Me.cmbWallType.Size = New System.Drawing.Size(120, 20)
        Me.cmbWallType.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "柱No"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "X"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Y"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "柱小径"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "基準耐力"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "小壁長"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "壁種類"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(168, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "m"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(168, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "m"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(168, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 16)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "mm"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(168, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "kN"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(168, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "m"
        '
        'btnExec
        '
        Me.btnExec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExec.Location = New System.Drawing.Point(64, 256)
        Me.btnExec.Name = "btnExec"
        Me.btnExec.Size = New System.Drawing.Size(144, 32)
        Me.btnExec.TabIndex = 7
        Me.btnExec.Text = "決　定"
        '
        'FrmCDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(272, 305)
        Me.Controls.Add(Me.cmbCno)
        Me.Controls.Add(Me.txtCx)
        Me.Controls.Add(Me.txtCy)
        Me.Controls.Add(Me.txtS1)
        Me.Controls.Add(Me.txttw)
        Me.Controls.Add(Me.txtLw)
        Me.Controls.Add(Me.cmbWallType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnExec)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "柱耐力詳細設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbCno As System.Windows.Forms.ComboBox
    Friend WithEvents txtCx As System.Windows.Forms.TextBox
    Friend WithEvents txtCy As System.Windows.Forms.TextBox
    Friend WithEvents txtS1 As System.Windows.Forms.TextBox
    Friend WithEvents txttw As System.Windows.Forms.TextBox
    Friend WithEvents txtLw As System.Windows.Forms.TextBox
    Friend WithEvents cmbWallType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnExec As System.Windows.Forms.Button
End Class
