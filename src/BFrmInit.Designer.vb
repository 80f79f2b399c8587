<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BFrmInit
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSindanAddress = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.txtSindanYuubin1 = New System.Windows.Forms.TextBox()
        Me.txtSindanName = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.txtSindanCompany = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtSindanNo = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSindanTel = New System.Windows.Forms.TextBox()
        Me.txtSindanYuubin2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGenchouNo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKenshuNo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbGenChouName = New System.Windows.Forms.ComboBox()
        Me.cmbKenshuName = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSoudanNo1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtSindanAddress
        '
        Me.txtSindanAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanAddress.Location = New System.Drawing.Point(146, 140)
        Me.txtSindanAddress.Name = "txtSindanAddress"
        Me.txtSindanAddress.Size = New System.Drawing.Size(638, 22)
        Me.txtSindanAddress.TabIndex = 4
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(34, 140)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 20)
        Me.Label22.TabIndex = 97
        Me.Label22.Text = "診断者住所"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label153
        '
        Me.Label153.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label153.Location = New System.Drawing.Point(34, 110)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(100, 20)
        Me.Label153.TabIndex = 96
        Me.Label153.Text = "診断者〒"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanYuubin1
        '
        Me.txtSindanYuubin1.Location = New System.Drawing.Point(146, 110)
        Me.txtSindanYuubin1.MaxLength = 3
        Me.txtSindanYuubin1.Name = "txtSindanYuubin1"
        Me.txtSindanYuubin1.Size = New System.Drawing.Size(56, 22)
        Me.txtSindanYuubin1.TabIndex = 2
        '
        'txtSindanName
        '
        Me.txtSindanName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanName.Location = New System.Drawing.Point(146, 80)
        Me.txtSindanName.Name = "txtSindanName"
        Me.txtSindanName.ReadOnly = True
        Me.txtSindanName.Size = New System.Drawing.Size(190, 22)
        Me.txtSindanName.TabIndex = 1
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label152.Location = New System.Drawing.Point(34, 80)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(100, 20)
        Me.Label152.TabIndex = 95
        Me.Label152.Text = "診断者氏名"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanCompany
        '
        Me.txtSindanCompany.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanCompany.Location = New System.Drawing.Point(146, 50)
        Me.txtSindanCompany.Name = "txtSindanCompany"
        Me.txtSindanCompany.Size = New System.Drawing.Size(380, 22)
        Me.txtSindanCompany.TabIndex = 0
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label151.Location = New System.Drawing.Point(34, 50)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(100, 20)
        Me.Label151.TabIndex = 94
        Me.Label151.Text = "診断者会社"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label103.Location = New System.Drawing.Point(56, 230)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(78, 20)
        Me.Label103.TabIndex = 103
        Me.Label103.Text = "検収者名"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.Location = New System.Drawing.Point(34, 200)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(100, 20)
        Me.Label101.TabIndex = 102
        Me.Label101.Text = "現場調査者"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanNo
        '
        Me.txtSindanNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSindanNo.Location = New System.Drawing.Point(426, 80)
        Me.txtSindanNo.Name = "txtSindanNo"
        Me.txtSindanNo.ReadOnly = True
        Me.txtSindanNo.Size = New System.Drawing.Size(123, 22)
        Me.txtSindanNo.TabIndex = 6
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label114.Location = New System.Drawing.Point(347, 80)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(79, 20)
        Me.Label114.TabIndex = 101
        Me.Label114.Text = "シリアルNo"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(11, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(325, 20)
        Me.Label20.TabIndex = 105
        Me.Label20.Text = "初期設定情報"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(392, 290)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(213, 40)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "データを保存して終了"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(627, 290)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(146, 40)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "キャンセル"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 170)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "電話番号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanTel
        '
        Me.txtSindanTel.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSindanTel.Location = New System.Drawing.Point(146, 170)
        Me.txtSindanTel.Name = "txtSindanTel"
        Me.txtSindanTel.Size = New System.Drawing.Size(190, 22)
        Me.txtSindanTel.TabIndex = 5
        '
        'txtSindanYuubin2
        '
        Me.txtSindanYuubin2.Location = New System.Drawing.Point(235, 110)
        Me.txtSindanYuubin2.MaxLength = 4
        Me.txtSindanYuubin2.Name = "txtSindanYuubin2"
        Me.txtSindanYuubin2.Size = New System.Drawing.Size(67, 22)
        Me.txtSindanYuubin2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(202, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 20)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "-"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGenchouNo
        '
        Me.txtGenchouNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGenchouNo.Location = New System.Drawing.Point(638, 200)
        Me.txtGenchouNo.Name = "txtGenchouNo"
        Me.txtGenchouNo.Size = New System.Drawing.Size(146, 22)
        Me.txtGenchouNo.TabIndex = 106
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(560, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 20)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "相談士No"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKenshuNo
        '
        Me.txtKenshuNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenshuNo.Location = New System.Drawing.Point(638, 230)
        Me.txtKenshuNo.Name = "txtKenshuNo"
        Me.txtKenshuNo.Size = New System.Drawing.Size(146, 22)
        Me.txtKenshuNo.TabIndex = 106
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(560, 230)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 20)
        Me.Label4.TabIndex = 107
        Me.Label4.Text = "相談士No"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGenChouName
        '
        Me.cmbGenChouName.Location = New System.Drawing.Point(146, 200)
        Me.cmbGenChouName.Name = "cmbGenChouName"
        Me.cmbGenChouName.Size = New System.Drawing.Size(380, 23)
        Me.cmbGenChouName.TabIndex = 108
        '
        'cmbKenshuName
        '
        Me.cmbKenshuName.Location = New System.Drawing.Point(146, 230)
        Me.cmbKenshuName.Name = "cmbKenshuName"
        Me.cmbKenshuName.Size = New System.Drawing.Size(380, 23)
        Me.cmbKenshuName.TabIndex = 108
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(560, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 20)
        Me.Label5.TabIndex = 107
        Me.Label5.Text = "相談士No"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSoudanNo1
        '
        Me.txtSoudanNo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSoudanNo1.Location = New System.Drawing.Point(638, 80)
        Me.txtSoudanNo1.Name = "txtSoudanNo1"
        Me.txtSoudanNo1.Size = New System.Drawing.Size(146, 22)
        Me.txtSoudanNo1.TabIndex = 106
        '
        'BFrmInit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(855, 372)
        Me.Controls.Add(Me.cmbGenChouName)
        Me.Controls.Add(Me.txtGenchouNo)
        Me.Controls.Add(Me.txtSindanNo)
        Me.Controls.Add(Me.txtSindanAddress)
        Me.Controls.Add(Me.txtSindanYuubin1)
        Me.Controls.Add(Me.txtSindanName)
        Me.Controls.Add(Me.txtSindanCompany)
        Me.Controls.Add(Me.txtSindanTel)
        Me.Controls.Add(Me.txtSindanYuubin2)
        Me.Controls.Add(Me.txtKenshuNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label114)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label153)
        Me.Controls.Add(Me.Label152)
        Me.Controls.Add(Me.Label151)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbKenshuName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSoudanNo1)
        Me.Name = "BFrmInit"
        Me.Text = "初期情報設定画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtSindanAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents txtSindanName As System.Windows.Forms.TextBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents txtSindanCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents txtSindanNo As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSindanTel As System.Windows.Forms.TextBox
    Friend WithEvents txtSindanYuubin1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSindanYuubin2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbGenChouName As System.Windows.Forms.ComboBox
    Friend WithEvents cmbKenshuName As System.Windows.Forms.ComboBox
    Friend WithEvents txtGenchouNo As System.Windows.Forms.TextBox
    Friend WithEvents txtKenshuNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtSoudanNo1 As TextBox
End Class
