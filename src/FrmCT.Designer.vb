<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCT
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDetail As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents TabC As System.Windows.Forms.TabControl
    Friend WithEvents X_01 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents gdX1 As System.Windows.Forms.DataGrid
    Friend WithEvents Y_01 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gdY1 As System.Windows.Forms.DataGrid
    Friend WithEvents X_02 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gdX2 As System.Windows.Forms.DataGrid
    Friend WithEvents Y_02 As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gdY2 As System.Windows.Forms.DataGrid
    Friend WithEvents txtPeiX1 As TextBox
    Friend WithEvents txtPeiY1 As TextBox
    Friend WithEvents txtPeiX2 As TextBox
    Friend WithEvents txtPeiY2 As TextBox

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDetail = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TabC = New System.Windows.Forms.TabControl()
        Me.X_01 = New System.Windows.Forms.TabPage()
        Me.txtPeiX1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.gdX1 = New System.Windows.Forms.DataGrid()
        Me.Y_01 = New System.Windows.Forms.TabPage()
        Me.txtPeiY1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gdY1 = New System.Windows.Forms.DataGrid()
        Me.X_02 = New System.Windows.Forms.TabPage()
        Me.txtPeiX2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gdX2 = New System.Windows.Forms.DataGrid()
        Me.Y_02 = New System.Windows.Forms.TabPage()
        Me.txtPeiY2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gdY2 = New System.Windows.Forms.DataGrid()
        Me.TabC.SuspendLayout()
        Me.X_01.SuspendLayout()
        CType(Me.gdX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Y_01.SuspendLayout()
        CType(Me.gdY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.X_02.SuspendLayout()
        CType(Me.gdX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Y_02.SuspendLayout()
        CType(Me.gdY2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDel
        '
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDel.Location = New System.Drawing.Point(258, 720)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(235, 30)
        Me.btnDel.TabIndex = 34
        Me.btnDel.Text = "選択したデータの削除"
        '
        'btnEdit
        '
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(11, 720)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(235, 30)
        Me.btnEdit.TabIndex = 33
        Me.btnEdit.Text = "選択したデータの編集"
        '
        'btnDetail
        '
        Me.btnDetail.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDetail.Location = New System.Drawing.Point(694, 10)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(213, 35)
        Me.btnDetail.TabIndex = 32
        Me.btnDetail.Text = "詳　細　設　定"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(717, 720)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(213, 30)
        Me.btnSave.TabIndex = 31
        Me.btnSave.Text = "データを保存して終了"
        '
        'TabC
        '
        Me.TabC.Controls.Add(Me.X_01)
        Me.TabC.Controls.Add(Me.Y_01)
        Me.TabC.Controls.Add(Me.X_02)
        Me.TabC.Controls.Add(Me.Y_02)
        Me.TabC.Location = New System.Drawing.Point(11, 30)
        Me.TabC.Name = "TabC"
        Me.TabC.SelectedIndex = 0
        Me.TabC.Size = New System.Drawing.Size(919, 680)
        Me.TabC.TabIndex = 35
        '
        'X_01
        '
        Me.X_01.Controls.Add(Me.txtPeiX1)
        Me.X_01.Controls.Add(Me.Label17)
        Me.X_01.Controls.Add(Me.Label18)
        Me.X_01.Controls.Add(Me.gdX1)
        Me.X_01.Location = New System.Drawing.Point(4, 25)
        Me.X_01.Name = "X_01"
        Me.X_01.Size = New System.Drawing.Size(911, 651)
        Me.X_01.TabIndex = 0
        Me.X_01.Text = "1F（X方向）"
        '
        'txtPeiX1
        '
        Me.txtPeiX1.ForeColor = System.Drawing.Color.Black
        Me.txtPeiX1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPeiX1.Location = New System.Drawing.Point(750, 600)
        Me.txtPeiX1.Name = "txtPeiX1"
        Me.txtPeiX1.ReadOnly = True
        Me.txtPeiX1.Size = New System.Drawing.Size(101, 22)
        Me.txtPeiX1.TabIndex = 24
        Me.txtPeiX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(594, 600)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(134, 20)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "耐力Qc"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(851, 600)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 20)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "kN"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdX1
        '
        Me.gdX1.CaptionText = "１階　Ｘ方向　柱情報"
        Me.gdX1.DataMember = ""
        Me.gdX1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdX1.Location = New System.Drawing.Point(11, 10)
        Me.gdX1.Name = "gdX1"
        Me.gdX1.ReadOnly = True
        Me.gdX1.Size = New System.Drawing.Size(885, 590)
        Me.gdX1.TabIndex = 21
        '
        'Y_01
        '
        Me.Y_01.Controls.Add(Me.txtPeiY1)
        Me.Y_01.Controls.Add(Me.Label1)
        Me.Y_01.Controls.Add(Me.Label2)
        Me.Y_01.Controls.Add(Me.gdY1)
        Me.Y_01.Location = New System.Drawing.Point(4, 25)
        Me.Y_01.Name = "Y_01"
        Me.Y_01.Size = New System.Drawing.Size(911, 651)
        Me.Y_01.TabIndex = 1
        Me.Y_01.Text = "1F（Y方向）"
        Me.Y_01.Visible = False
        '
        'txtPeiY1
        '
        Me.txtPeiY1.ForeColor = System.Drawing.Color.Black
        Me.txtPeiY1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPeiY1.Location = New System.Drawing.Point(750, 600)
        Me.txtPeiY1.Name = "txtPeiY1"
        Me.txtPeiY1.ReadOnly = True
        Me.txtPeiY1.Size = New System.Drawing.Size(101, 22)
        Me.txtPeiY1.TabIndex = 29
        Me.txtPeiY1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(594, 600)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 30)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "耐力Pe"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(851, 600)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 30)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "kN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdY1
        '
        Me.gdY1.CaptionText = "１階　Ｙ方向　柱情報"
        Me.gdY1.DataMember = ""
        Me.gdY1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdY1.Location = New System.Drawing.Point(11, 9)
        Me.gdY1.Name = "gdY1"
        Me.gdY1.ReadOnly = True
        Me.gdY1.Size = New System.Drawing.Size(885, 590)
        Me.gdY1.TabIndex = 26
        '
        'X_02
        '
        Me.X_02.Controls.Add(Me.txtPeiX2)
        Me.X_02.Controls.Add(Me.Label3)
        Me.X_02.Controls.Add(Me.Label4)
        Me.X_02.Controls.Add(Me.gdX2)
        Me.X_02.Location = New System.Drawing.Point(4, 25)
        Me.X_02.Name = "X_02"
        Me.X_02.Size = New System.Drawing.Size(911, 651)
        Me.X_02.TabIndex = 2
        Me.X_02.Text = "2F（X方向）"
        Me.X_02.Visible = False
        '
        'txtPeiX2
        '
        Me.txtPeiX2.ForeColor = System.Drawing.Color.Black
        Me.txtPeiX2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPeiX2.Location = New System.Drawing.Point(750, 600)
        Me.txtPeiX2.Name = "txtPeiX2"
        Me.txtPeiX2.ReadOnly = True
        Me.txtPeiX2.Size = New System.Drawing.Size(101, 22)
        Me.txtPeiX2.TabIndex = 29
        Me.txtPeiX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(594, 600)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 30)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "耐力Pe"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(851, 600)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 30)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "kN"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdX2
        '
        Me.gdX2.CaptionText = "２階　Ｘ方向　柱情報"
        Me.gdX2.DataMember = ""
        Me.gdX2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdX2.Location = New System.Drawing.Point(11, 9)
        Me.gdX2.Name = "gdX2"
        Me.gdX2.ReadOnly = True
        Me.gdX2.Size = New System.Drawing.Size(885, 590)
        Me.gdX2.TabIndex = 26
        '
        'Y_02
        '
        Me.Y_02.Controls.Add(Me.txtPeiY2)
        Me.Y_02.Controls.Add(Me.Label5)
        Me.Y_02.Controls.Add(Me.Label6)
        Me.Y_02.Controls.Add(Me.gdY2)
        Me.Y_02.Location = New System.Drawing.Point(4, 25)
        Me.Y_02.Name = "Y_02"
        Me.Y_02.Size = New System.Drawing.Size(911, 651)
        Me.Y_02.TabIndex = 3
        Me.Y_02.Text = "2F（Y方向）"
        Me.Y_02.Visible = False
        '
        'txtPeiY2
        '
        Me.txtPeiY2.ForeColor = System.Drawing.Color.Black
        Me.txtPeiY2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPeiY2.Location = New System.Drawing.Point(750, 600)
        Me.txtPeiY2.Name = "txtPeiY2"
        Me.txtPeiY2.ReadOnly = True
        Me.txtPeiY2.Size = New System.Drawing.Size(101, 22)
        Me.txtPeiY2.TabIndex = 29
        Me.txtPeiY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(594, 600)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 30)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "耐力Pe"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(851, 600)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 30)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "kN"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdY2
        '
        Me.gdY2.CaptionText = "２階　Ｙ方向　柱情報"
        Me.gdY2.DataMember = ""
        Me.gdY2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdY2.Location = New System.Drawing.Point(11, 9)
        Me.gdY2.Name = "gdY2"
        Me.gdY2.ReadOnly = True
        Me.gdY2.Size = New System.Drawing.Size(885, 590)
        Me.gdY2.TabIndex = 26
        '
        'FrmCT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(941, 761)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnDetail)
        Me.Controls.Add(Me.TabC)
        Me.Controls.Add(Me.btnSave)
        Me.Name = "FrmCT"
        Me.Text = "各階の柱耐力"
        Me.TabC.ResumeLayout(False)
        Me.X_01.ResumeLayout(False)
        Me.X_01.PerformLayout()
        CType(Me.gdX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Y_01.ResumeLayout(False)
        Me.Y_01.PerformLayout()
        CType(Me.gdY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.X_02.ResumeLayout(False)
        Me.X_02.PerformLayout()
        CType(Me.gdX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Y_02.ResumeLayout(False)
        Me.Y_02.PerformLayout()
        CType(Me.gdY2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
