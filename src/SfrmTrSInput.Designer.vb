<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SfrmTrSInput
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnExec As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grp01 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_x1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblyoko As System.Windows.Forms.Label
    Friend WithEvents txt_y1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_x2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_y2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_x3 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_y3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents pic01 As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SfrmTrSInput))
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnExec = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.grp01 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_x1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblyoko = New System.Windows.Forms.Label
        Me.txt_y1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_x2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_y2 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_x3 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_y3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.pic01 = New System.Windows.Forms.PictureBox
        Me.grp01.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(424, 16)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "小数点以下第3位まで入力して下さい。省略した場合には「0」埋めして表示します。"
        '
        'btnClear
        '
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClear.Location = New System.Drawing.Point(248, 320)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 32)
        Me.btnClear.TabIndex = 36
        Me.btnClear.Text = "データクリア"
        '
        'btnExec
        '
        Me.btnExec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExec.Location = New System.Drawing.Point(48, 320)
        Me.btnExec.Name = "btnExec"
        Me.btnExec.Size = New System.Drawing.Size(176, 32)
        Me.btnExec.TabIndex = 35
        Me.btnExec.Text = "決　定"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 16)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "３点の座標を入力して下さい"
        '
        'grp01
        '
        Me.grp01.Controls.Add(Me.Label5)
        Me.grp01.Controls.Add(Me.txt_x1)
        Me.grp01.Controls.Add(Me.Label12)
        Me.grp01.Controls.Add(Me.Label3)
        Me.grp01.Controls.Add(Me.lblyoko)
        Me.grp01.Controls.Add(Me.txt_y1)
        Me.grp01.Controls.Add(Me.Label8)
        Me.grp01.Controls.Add(Me.txt_x2)
        Me.grp01.Controls.Add(Me.Label7)
        Me.grp01.Controls.Add(Me.Label6)
        Me.grp01.Controls.Add(Me.txt_y2)
        Me.grp01.Controls.Add(Me.Label11)
        Me.grp01.Controls.Add(Me.txt_x3)
        Me.grp01.Controls.Add(Me.Label10)
        Me.grp01.Controls.Add(Me.Label9)
        Me.grp01.Controls.Add(Me.txt_y3)
        Me.grp01.Controls.Add(Me.Label4)
        Me.grp01.Controls.Add(Me.Label16)
        Me.grp01.Controls.Add(Me.Label17)
        Me.grp01.Controls.Add(Me.Label18)
        Me.grp01.Controls.Add(Me.pic01)
        Me.grp01.Location = New System.Drawing.Point(24, 56)
        Me.grp01.Name = "grp01"
        Me.grp01.Size = New System.Drawing.Size(376, 248)
        Me.grp01.TabIndex = 34
        Me.grp01.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(88, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "，"
        '
        'txt_x1
        '
        Me.txt_x1.Location = New System.Drawing.Point(40, 208)
        Me.txt_x1.Name = "txt_x1"
        Me.txt_x1.Size = New System.Drawing.Size(48, 19)
        Me.txt_x1.TabIndex = 0
        Me.txt_x1.Text = ""
        Me.txt_x1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(80, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(1, 16)
        Me.Label12.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "P1 ("
        '
        'lblyoko
        '
        Me.lblyoko.BackColor = System.Drawing.SystemColors.Control
        Me.lblyoko.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblyoko.Location = New System.Drawing.Point(72, 168)
        Me.lblyoko.Name = "lblyoko"
        Me.lblyoko.Size = New System.Drawing.Size(12, 1)
        Me.lblyoko.TabIndex = 2
        '
        'txt_y1
        '
        Me.txt_y1.Location = New System.Drawing.Point(104, 208)
        Me.txt_y1.Name = "txt_y1"
        Me.txt_y1.Size = New System.Drawing.Size(48, 19)
        Me.txt_y1.TabIndex = 1
        Me.txt_y1.Text = ""
        Me.txt_y1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(88, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "，"
        '
        'txt_x2
        '
        Me.txt_x2.Location = New System.Drawing.Point(40, 40)
        Me.txt_x2.Name = "txt_x2"
        Me.txt_x2.Size = New System.Drawing.Size(48, 19)
        Me.txt_x2.TabIndex = 2
        Me.txt_x2.Text = ""
        Me.txt_x2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "P2 ("
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(160, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = ")"
        '
        'txt_y2
        '
        Me.txt_y2.Location = New System.Drawing.Point(104, 40)
        Me.txt_y2.Name = "txt_y2"
        Me.txt_y2.Size = New System.Drawing.Size(48, 19)
        Me.txt_y2.TabIndex = 3
        Me.txt_y2.Text = ""
        Me.txt_y2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(272, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 16)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "，"
        '
        'txt_x3
        '
        Me.txt_x3.Location = New System.Drawing.Point(224, 160)
        Me.txt_x3.Name = "txt_x3"
        Me.txt_x3.Size = New System.Drawing.Size(48, 19)
        Me.txt_x3.TabIndex = 4
        Me.txt_x3.Text = ""
        Me.txt_x3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(192, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "P3 ("
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(344, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = ")"
        '
        'txt_y3
        '
        Me.txt_y3.Location = New System.Drawing.Point(288, 160)
        Me.txt_y3.Name = "txt_y3"
        Me.txt_y3.Size = New System.Drawing.Size(48, 19)
        Me.txt_y3.TabIndex = 5
        Me.txt_y3.Text = ""
        Me.txt_y3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(160, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = ")"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(120, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 16)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "a"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(48, 128)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "b"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(144, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 16)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "c"
        '
        'pic01
        '
        Me.pic01.Image = CType(resources.GetObject("pic01.Image"), System.Drawing.Image)
        Me.pic01.Location = New System.Drawing.Point(48, 64)
        Me.pic01.Name = "pic01"
        Me.pic01.Size = New System.Drawing.Size(168, 144)
        Me.pic01.TabIndex = 0
        Me.pic01.TabStop = False
        '
        'SfrmTrSInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(456, 381)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnExec)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grp01)
        Me.Name = "SfrmTrSInput"
        Me.Text = "三角形部分面積入力画面"
        Me.grp01.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
