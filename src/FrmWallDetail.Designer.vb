<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWallDetail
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
        Me.cmbWname = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtWx = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtWy = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtWlen = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabC = New System.Windows.Forms.TabControl()
        Me.tabWall0 = New System.Windows.Forms.TabPage()
        Me.tabWall1 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtWall1Code = New System.Windows.Forms.TextBox()
        Me.cmbWall1 = New System.Windows.Forms.ComboBox()
        Me.txtWall1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtJikuCode = New System.Windows.Forms.TextBox()
        Me.cmbJiku = New System.Windows.Forms.ComboBox()
        Me.txtJikuVal = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtJikuCode2 = New System.Windows.Forms.TextBox()
        Me.cmbJiku2 = New System.Windows.Forms.ComboBox()
        Me.txtJikuVal2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDokabeCode = New System.Windows.Forms.TextBox()
        Me.cmbDokabe = New System.Windows.Forms.ComboBox()
        Me.txtDokabeVal = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtWall2Code = New System.Windows.Forms.TextBox()
        Me.cmbWall2 = New System.Windows.Forms.ComboBox()
        Me.txtWall2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbKiso = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbSetsugo = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbKaikou = New System.Windows.Forms.ComboBox()
        Me.btnExec = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.TabC.SuspendLayout()
        Me.tabWall0.SuspendLayout()
        Me.tabWall1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "壁No"
        '
        'cmbWname
        '
        Me.cmbWname.Location = New System.Drawing.Point(56, 12)
        Me.cmbWname.Name = "cmbWname"
        Me.cmbWname.Size = New System.Drawing.Size(72, 20)
        Me.cmbWname.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(144, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "X座標"
        '
        'txtWx
        '
        Me.txtWx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWx.Location = New System.Drawing.Point(190, 12)
        Me.txtWx.Name = "txtWx"
        Me.txtWx.Size = New System.Drawing.Size(60, 19)
        Me.txtWx.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(264, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Y座標"
        '
        'txtWy
        '
        Me.txtWy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWy.Location = New System.Drawing.Point(310, 12)
        Me.txtWy.Name = "txtWy"
        Me.txtWy.Size = New System.Drawing.Size(60, 19)
        Me.txtWy.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(384, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "壁長さ"
        '
        'txtWlen
        '
        Me.txtWlen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWlen.Location = New System.Drawing.Point(436, 12)
        Me.txtWlen.Name = "txtWlen"
        Me.txtWlen.Size = New System.Drawing.Size(60, 19)
        Me.txtWlen.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(500, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "m"
        '
        'TabC
        '
        Me.TabC.Controls.Add(Me.tabWall0)
        Me.TabC.Controls.Add(Me.tabWall1)
        Me.TabC.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabC.Location = New System.Drawing.Point(12, 44)
        Me.TabC.Name = "TabC"
        Me.TabC.Size = New System.Drawing.Size(600, 296)
        Me.TabC.TabIndex = 9
        '
        'tabWall0
        '
        Me.tabWall0.Controls.Add(Me.Label6)
        Me.tabWall0.Controls.Add(Me.Label7)
        Me.tabWall0.Controls.Add(Me.Label8)
        Me.tabWall0.Controls.Add(Me.Label9)
        Me.tabWall0.Controls.Add(Me.txtWall1Code)
        Me.tabWall0.Controls.Add(Me.cmbWall1)
        Me.tabWall0.Controls.Add(Me.txtWall1)
        Me.tabWall0.Controls.Add(Me.Label10)
        Me.tabWall0.Controls.Add(Me.txtJikuCode)
        Me.tabWall0.Controls.Add(Me.cmbJiku)
        Me.tabWall0.Controls.Add(Me.txtJikuVal)
        Me.tabWall0.Controls.Add(Me.Label11)
        Me.tabWall0.Controls.Add(Me.txtJikuCode2)
        Me.tabWall0.Controls.Add(Me.cmbJiku2)
        Me.tabWall0.Controls.Add(Me.txtJikuVal2)
        Me.tabWall0.Controls.Add(Me.Label12)
        Me.tabWall0.Controls.Add(Me.txtDokabeCode)
        Me.tabWall0.Controls.Add(Me.cmbDokabe)
        Me.tabWall0.Controls.Add(Me.txtDokabeVal)
        Me.tabWall0.Controls.Add(Me.Label13)
        Me.tabWall0.Controls.Add(Me.txtWall2Code)
        Me.tabWall0.Controls.Add(Me.cmbWall2)
        Me.tabWall0.Controls.Add(Me.txtWall2)
        Me.tabWall0.Controls.Add(Me.Label14)
        Me.tabWall0.Controls.Add(Me.Label15)
        Me.tabWall0.Controls.Add(Me.cmbKiso)
        Me.tabWall0.Controls.Add(Me.Label16)
        Me.tabWall0.Controls.Add(Me.cmbSetsugo)
        Me.tabWall0.Location = New System.Drawing.Point(4, 22)
        Me.tabWall0.Name = "tabWall0"
        Me.tabWall0.Size = New System.Drawing.Size(592, 270)
        Me.tabWall0.TabIndex = 10
        Me.tabWall0.Text = "無開口壁"
        '
        'tabWall1
        '
        Me.tabWall1.Controls.Add(Me.Label17)
        Me.tabWall1.Controls.Add(Me.cmbKaikou)
        Me.tabWall1.Location = New System.Drawing.Point(4, 22)
        Me.tabWall1.Name = "tabWall1"
        Me.tabWall1.Size = New System.Drawing.Size(592, 270)
        Me.tabWall1.TabIndex = 11
        Me.tabWall1.Text = "有開口壁"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(112, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "コード"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(192, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "名称"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(508, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Fw(kN/m)"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 16)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "壁面1"
        '
        'txtWall1Code
        '
        Me.txtWall1Code.Location = New System.Drawing.Point(112, 32)
        Me.txtWall1Code.Name = "txtWall1Code"
        Me.txtWall1Code.Size = New System.Drawing.Size(70, 19)
        Me.txtWall1Code.TabIndex = 16
        '
        'cmbWall1
        '
        Me.cmbWall1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWall1.DropDownWidth = 420
        Me.cmbWall1.Location = New System.Drawing.Point(192, 32)
        Me.cmbWall1.Name = "cmbWall1"
        Me.cmbWall1.Size = New System.Drawing.Size(304, 20)
        Me.cmbWall1.TabIndex = 17
        '
        'txtWall1
        '
        Me.txtWall1.ReadOnly = True
        Me.txtWall1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWall1.Location = New System.Drawing.Point(508, 32)
        Me.txtWall1.Name = "txtWall1"
        Me.txtWall1.Size = New System.Drawing.Size(56, 19)
        Me.txtWall1.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 16)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "軸組1"
        '
        'txtJikuCode
        '
        Me.txtJikuCode.Location = New System.Drawing.Point(112, 62)
        Me.txtJikuCode.Name = "txtJikuCode"
        Me.txtJikuCode.Size = New System.Drawing.Size(70, 19)
        Me.txtJikuCode.TabIndex = 20
        '
        'cmbJiku
        '
        Me.cmbJiku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJiku.DropDownWidth = 420
        Me.cmbJiku.Location = New System.Drawing.Point(192, 62)
        Me.cmbJiku.Name = "cmbJiku"
        Me.cmbJiku.Size = New System.Drawing.Size(304, 20)
        Me.cmbJiku.TabIndex = 21
        '
        'txtJikuVal
        '
        Me.txtJikuVal.ReadOnly = True
        Me.txtJikuVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJikuVal.Location = New System.Drawing.Point(508, 62)
        Me.txtJikuVal.Name = "txtJikuVal"
        Me.txtJikuVal.Size = New System.Drawing.Size(56, 19)
        Me.txtJikuVal.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 95)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 16)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "軸組2"
        '
        'txtJikuCode2
        '
        Me.txtJikuCode2.Location = New System.Drawing.Point(112, 92)
        Me.txtJikuCode2.Name = "txtJikuCode2"
        Me.txtJikuCode2.Size = New System.Drawing.Size(70, 19)
        Me.txtJikuCode2.TabIndex = 24
        '
        'cmbJiku2
        '
        Me.cmbJiku2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJiku2.DropDownWidth = 420
        Me.cmbJiku2.Location = New System.Drawing.Point(192, 92)
        Me.cmbJiku2.Name = "cmbJiku2"
        Me.cmbJiku2.Size = New System.Drawing.Size(304, 20)
        Me.cmbJiku2.TabIndex = 25
        '
        'txtJikuVal2
        '
        Me.txtJikuVal2.ReadOnly = True
        Me.txtJikuVal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJikuVal2.Location = New System.Drawing.Point(508, 92)
        Me.txtJikuVal2.Name = "txtJikuVal2"
        Me.txtJikuVal2.Size = New System.Drawing.Size(56, 19)
        Me.txtJikuVal2.TabIndex = 26
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 125)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 16)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "土塗壁"
        '
        'txtDokabeCode
        '
        Me.txtDokabeCode.Location = New System.Drawing.Point(112, 122)
        Me.txtDokabeCode.Name = "txtDokabeCode"
        Me.txtDokabeCode.Size = New System.Drawing.Size(70, 19)
        Me.txtDokabeCode.TabIndex = 28
        '
        'cmbDokabe
        '
        Me.cmbDokabe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDokabe.DropDownWidth = 420
        Me.cmbDokabe.Location = New System.Drawing.Point(192, 122)
        Me.cmbDokabe.Name = "cmbDokabe"
        Me.cmbDokabe.Size = New System.Drawing.Size(304, 20)
        Me.cmbDokabe.TabIndex = 29
        '
        'txtDokabeVal
        '
        Me.txtDokabeVal.ReadOnly = True
        Me.txtDokabeVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDokabeVal.Location = New System.Drawing.Point(508, 122)
        Me.txtDokabeVal.Name = "txtDokabeVal"
        Me.txtDokabeVal.Size = New System.Drawing.Size(56, 19)
        Me.txtDokabeVal.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 155)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 16)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "壁面2"
        '
        'txtWall2Code
        '
        Me.txtWall2Code.Location = New System.Drawing.Point(112, 152)
        Me.txtWall2Code.Name = "txtWall2Code"
        Me.txtWall2Code.Size = New System.Drawing.Size(70, 19)
        Me.txtWall2Code.TabIndex = 32
        '
        'cmbWall2
        '
        Me.cmbWall2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWall2.DropDownWidth = 420
        Me.cmbWall2.Location = New System.Drawing.Point(192, 152)
        Me.cmbWall2.Name = "cmbWall2"
        Me.cmbWall2.Size = New System.Drawing.Size(304, 20)
        Me.cmbWall2.TabIndex = 33
        '
        'txtWall2
        '
        Me.txtWall2.ReadOnly = True
        Me.txtWall2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWall2.Location = New System.Drawing.Point(508, 152)
        Me.txtWall2.Name = "txtWall2"
        Me.txtWall2.Size = New System.Drawing.Size(56, 19)
        Me.txtWall2.TabIndex = 34
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(12, 185)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(500, 16)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "※ 壁面の「その他」（G401）はFwを入力して下さい"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 219)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 16)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "基礎"
        '
        'cmbKiso
        '
        Me.cmbKiso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKiso.Location = New System.Drawing.Point(112, 216)
        Me.cmbKiso.Name = "cmbKiso"
        Me.cmbKiso.Size = New System.Drawing.Size(70, 20)
        Me.cmbKiso.TabIndex = 37
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(204, 219)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 16)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "接合部"
        '
        'cmbSetsugo
        '
        Me.cmbSetsugo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSetsugo.Location = New System.Drawing.Point(268, 216)
        Me.cmbSetsugo.Name = "cmbSetsugo"
        Me.cmbSetsugo.Size = New System.Drawing.Size(70, 20)
        Me.cmbSetsugo.TabIndex = 39
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 35)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 16)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "開口種類"
        '
        'cmbKaikou
        '
        Me.cmbKaikou.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKaikou.Location = New System.Drawing.Point(112, 32)
        Me.cmbKaikou.Name = "cmbKaikou"
        Me.cmbKaikou.Size = New System.Drawing.Size(120, 20)
        Me.cmbKaikou.TabIndex = 41
        '
        'btnExec
        '
        Me.btnExec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExec.Location = New System.Drawing.Point(300, 352)
        Me.btnExec.Name = "btnExec"
        Me.btnExec.Size = New System.Drawing.Size(150, 32)
        Me.btnExec.TabIndex = 42
        Me.btnExec.Text = "決　定"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(462, 352)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(150, 32)
        Me.btnClose.TabIndex = 43
        Me.btnClose.Text = "キャンセル"
        '
        'FrmWallDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(624, 396)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbWname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtWx)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtWy)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtWlen)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TabC)
        Me.Controls.Add(Me.btnExec)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmWallDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "壁耐力詳細設定"
        Me.tabWall1.ResumeLayout(False)
        Me.tabWall1.PerformLayout()
        Me.tabWall0.ResumeLayout(False)
        Me.tabWall0.PerformLayout()
        Me.TabC.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbWname As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtWx As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWy As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtWlen As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabC As System.Windows.Forms.TabControl
    Friend WithEvents tabWall0 As System.Windows.Forms.TabPage
    Friend WithEvents tabWall1 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtWall1Code As System.Windows.Forms.TextBox
    Friend WithEvents cmbWall1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtWall1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtJikuCode As System.Windows.Forms.TextBox
    Friend WithEvents cmbJiku As System.Windows.Forms.ComboBox
    Friend WithEvents txtJikuVal As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtJikuCode2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbJiku2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtJikuVal2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDokabeCode As System.Windows.Forms.TextBox
    Friend WithEvents cmbDokabe As System.Windows.Forms.ComboBox
    Friend WithEvents txtDokabeVal As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtWall2Code As System.Windows.Forms.TextBox
    Friend WithEvents cmbWall2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtWall2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbKiso As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbSetsugo As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbKaikou As System.Windows.Forms.ComboBox
    Friend WithEvents btnExec As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
