<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWallN_CHK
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grp01 = New System.Windows.Forms.GroupBox()
        Me.rdoMenzai = New System.Windows.Forms.RadioButton()
        Me.rdoSujikai = New System.Windows.Forms.RadioButton()
        Me.btnExec = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grp01.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "斜め壁の種類を選択して下さい"
        '
        'grp01
        '
        Me.grp01.Controls.Add(Me.rdoMenzai)
        Me.grp01.Controls.Add(Me.rdoSujikai)
        Me.grp01.Location = New System.Drawing.Point(12, 36)
        Me.grp01.Name = "grp01"
        Me.grp01.Size = New System.Drawing.Size(296, 80)
        Me.grp01.TabIndex = 1
        Me.grp01.TabStop = False
        Me.grp01.Text = "斜め壁の種類"
        '
        'rdoMenzai
        '
        Me.rdoMenzai.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoMenzai.Location = New System.Drawing.Point(16, 22)
        Me.rdoMenzai.Name = "rdoMenzai"
        Me.rdoMenzai.Size = New System.Drawing.Size(264, 20)
        Me.rdoMenzai.TabIndex = 0
        Me.rdoMenzai.Text = "面材（壁長0.6m以上）"
        '
        'rdoSujikai
        '
        Me.rdoSujikai.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoSujikai.Location = New System.Drawing.Point(16, 48)
        Me.rdoSujikai.Name = "rdoSujikai"
        Me.rdoSujikai.Size = New System.Drawing.Size(264, 20)
        Me.rdoSujikai.TabIndex = 1
        Me.rdoSujikai.Text = "筋交い（壁長0.9m以上）"
        '
        'btnExec
        '
        Me.btnExec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExec.Location = New System.Drawing.Point(12, 128)
        Me.btnExec.Name = "btnExec"
        Me.btnExec.Size = New System.Drawing.Size(140, 32)
        Me.btnExec.TabIndex = 2
        Me.btnExec.Text = "決　定"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(168, 128)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(140, 32)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "キャンセル"
        '
        'FrmWallN_CHK
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(320, 172)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grp01)
        Me.Controls.Add(Me.btnExec)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmWallN_CHK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "斜め壁の種類"
        Me.grp01.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grp01 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoMenzai As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSujikai As System.Windows.Forms.RadioButton
    Friend WithEvents btnExec As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
