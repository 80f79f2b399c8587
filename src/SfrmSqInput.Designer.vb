<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SfrmSqInput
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
        Me.grp01 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_lx = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_ly = New System.Windows.Forms.TextBox()
        Me.txt_a = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_b = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnExec = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkBal = New System.Windows.Forms.CheckBox()
        Me.grp01.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp01
        '
        Me.grp01.Controls.Add(Me.Label5)
        Me.grp01.Controls.Add(Me.txt_lx)
        Me.grp01.Controls.Add(Me.Label3)
        Me.grp01.Controls.Add(Me.txt_ly)
        Me.grp01.Controls.Add(Me.txt_a)
        Me.grp01.Controls.Add(Me.Label7)
        Me.grp01.Controls.Add(Me.txt_b)
        Me.grp01.Controls.Add(Me.Label4)
        Me.grp01.Controls.Add(Me.Label16)
        Me.grp01.Controls.Add(Me.Label17)
        Me.grp01.Controls.Add(Me.Label2)
        Me.grp01.Controls.Add(Me.Label9)
        Me.grp01.Controls.Add(Me.Label8)
        Me.grp01.Location = New System.Drawing.Point(32, 88)
        Me.grp01.Name = "grp01"
        Me.grp01.Size = New System.Drawing.Size(392, 208)
        Me.grp01.TabIndex = 48
        Me.grp01.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(128, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "，　ly"
        '
        'txt_lx
        '
        Me.txt_lx.Location = New System.Drawing.Point(72, 168)
        Me.txt_lx.Name = "txt_lx"
        Me.txt_lx.Size = New System.Drawing.Size(48, 19)
        Me.txt_lx.TabIndex = 1
        Me.txt_lx.Text = ""
        Me.txt_lx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "始点 ("
        '
        'txt_ly
        '
        Me.txt_ly.Location = New System.Drawing.Point(160, 168)
        Me.txt_ly.Name = "txt_ly"
        Me.txt_ly.Size = New System.Drawing.Size(48, 19)
        Me.txt_ly.TabIndex = 2
        Me.txt_ly.Text = ""
        Me.txt_ly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_a
        '
        Me.txt_a.Location = New System.Drawing.Point(168, 24)
        Me.txt_a.Name = "txt_a"
        Me.txt_a.Size = New System.Drawing.Size(48, 19)
        Me.txt_a.TabIndex = 3
        Me.txt_a.Text = ""
        Me.txt_a.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(224, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "m"
        '
        'txt_b
        '
        Me.txt_b.Location = New System.Drawing.Point(280, 96)
        Me.txt_b.Name = "txt_b"
        Me.txt_b.Size = New System.Drawing.Size(48, 19)
        Me.txt_b.TabIndex = 4
        Me.txt_b.Text = ""
        Me.txt_b.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(216, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = ")"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(144, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 16)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "a"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(264, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "b"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(96, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 104)
        Me.Label2.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(336, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "m"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(56, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "lx"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(424, 16)
        Me.Label21.TabIndex = 47
        Me.Label21.Text = "小数点以下第3位まで入力して下さい。省略した場合には「0」埋めして表示します。"
        '
        'btnClear
        '
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClear.Location = New System.Drawing.Point(272, 360)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 32)
        Me.btnClear.TabIndex = 46
        Me.btnClear.Text = "データクリア"
        '
        'btnExec
        '
        Me.btnExec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExec.Location = New System.Drawing.Point(72, 360)
        Me.btnExec.Name = "btnExec"
        Me.btnExec.Size = New System.Drawing.Size(176, 32)
        Me.btnExec.TabIndex = 45
        Me.btnExec.Text = "決　定"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 16)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "始点の座標および各辺の長さを入力して下さい"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 312)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 16)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "a:　X方向の長さ（m）"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(32, 328)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 16)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "b:　Y方向の長さ（m）"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(144, 312)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 16)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "lx:　X座標（左下）"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(144, 328)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 16)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "ly:　Y座標（左下）"
        '
        'chkBal
        '
        Me.chkBal.BackColor = System.Drawing.SystemColors.Control
        Me.chkBal.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkBal.ForeColor = System.Drawing.Color.Maroon
        Me.chkBal.Location = New System.Drawing.Point(32, 64)
        Me.chkBal.Name = "chkBal"
        Me.chkBal.Size = New System.Drawing.Size(240, 16)
        Me.chkBal.TabIndex = 53
        Me.chkBal.Text = "バルコニーの面積として登録する"
        '
        'SfrmSqInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(456, 413)
        Me.Controls.Add(Me.grp01)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnExec)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.chkBal)
        Me.Name = "SfrmSqInput"
        Me.Text = "四角形部分面積入力画面"
        Me.grp01.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grp01 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_lx As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_ly As System.Windows.Forms.TextBox
    Friend WithEvents txt_a As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_b As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnExec As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chkBal As System.Windows.Forms.CheckBox
End Class
