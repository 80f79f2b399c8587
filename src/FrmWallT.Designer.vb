<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWallT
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabC = New System.Windows.Forms.TabControl()
        Me.X_01 = New System.Windows.Forms.TabPage()
        Me.txtQeX1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPwiX1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.gdX1 = New System.Windows.Forms.DataGrid()
        Me.Y_01 = New System.Windows.Forms.TabPage()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtQeY1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPwiY1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gdY1 = New System.Windows.Forms.DataGrid()
        Me.X_02 = New System.Windows.Forms.TabPage()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtQeX2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPwiX2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gdX2 = New System.Windows.Forms.DataGrid()
        Me.Y_02 = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtQeY2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPwiY2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gdY2 = New System.Windows.Forms.DataGrid()
        Me.Nwall_01 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblN_X = New System.Windows.Forms.Label()
        Me.cmbAddX = New System.Windows.Forms.Button()
        Me.cmbAddY = New System.Windows.Forms.Button()
        Me.lblN_Y = New System.Windows.Forms.Label()
        Me.gbDat = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtXs = New System.Windows.Forms.TextBox()
        Me.cmbClear = New System.Windows.Forms.Button()
        Me.cmbEntry = New System.Windows.Forms.Button()
        Me.txtYs = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtYe = New System.Windows.Forms.TextBox()
        Me.txtXe = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtNno = New System.Windows.Forms.TextBox()
        Me.gdN1 = New System.Windows.Forms.DataGrid()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnDel_N = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Nwall_02 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblN_X2 = New System.Windows.Forms.Label()
        Me.cmbAddX2 = New System.Windows.Forms.Button()
        Me.cmbAddY2 = New System.Windows.Forms.Button()
        Me.lblN_Y2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtXs2 = New System.Windows.Forms.TextBox()
        Me.cmbClear2 = New System.Windows.Forms.Button()
        Me.cmbEntry2 = New System.Windows.Forms.Button()
        Me.txtYs2 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtYe2 = New System.Windows.Forms.TextBox()
        Me.txtXe2 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtNno2 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnDel_N2 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.gdN2 = New System.Windows.Forms.DataGrid()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDetail = New System.Windows.Forms.Button()
        Me.btnBuzai = New System.Windows.Forms.Button()
        Me.btnSort = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.TabC.SuspendLayout()
        Me.X_01.SuspendLayout()
        CType(Me.gdX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Y_01.SuspendLayout()
        CType(Me.gdY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.X_02.SuspendLayout()
        CType(Me.gdX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Y_02.SuspendLayout()
        CType(Me.gdY2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Nwall_01.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbDat.SuspendLayout()
        CType(Me.gdN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Nwall_02.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.gdN2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabC
        '
        Me.TabC.Controls.Add(Me.X_01)
        Me.TabC.Controls.Add(Me.Y_01)
        Me.TabC.Controls.Add(Me.X_02)
        Me.TabC.Controls.Add(Me.Y_02)
        Me.TabC.Controls.Add(Me.Nwall_01)
        Me.TabC.Controls.Add(Me.Nwall_02)
        Me.TabC.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabC.Location = New System.Drawing.Point(14, 26)
        Me.TabC.Name = "TabC"
        Me.TabC.SelectedIndex = 0
        Me.TabC.Size = New System.Drawing.Size(1477, 846)
        Me.TabC.TabIndex = 18
        '
        'X_01
        '
        Me.X_01.Controls.Add(Me.txtQeX1)
        Me.X_01.Controls.Add(Me.Label7)
        Me.X_01.Controls.Add(Me.Label8)
        Me.X_01.Controls.Add(Me.txtPwiX1)
        Me.X_01.Controls.Add(Me.Label17)
        Me.X_01.Controls.Add(Me.Label18)
        Me.X_01.Controls.Add(Me.Label24)
        Me.X_01.Controls.Add(Me.gdX1)
        Me.X_01.Location = New System.Drawing.Point(4, 28)
        Me.X_01.Name = "X_01"
        Me.X_01.Size = New System.Drawing.Size(1469, 814)
        Me.X_01.TabIndex = 0
        Me.X_01.Text = "1F（X方向）"
        '
        'txtQeX1
        '
        Me.txtQeX1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtQeX1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQeX1.Location = New System.Drawing.Point(1304, 788)
        Me.txtQeX1.Name = "txtQeX1"
        Me.txtQeX1.ReadOnly = True
        Me.txtQeX1.Size = New System.Drawing.Size(115, 25)
        Me.txtQeX1.TabIndex = 27
        Me.txtQeX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(1125, 788)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(154, 24)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "その他壁耐力Qe"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1419, 788)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 24)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "kN"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPwiX1
        '
        Me.txtPwiX1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPwiX1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPwiX1.Location = New System.Drawing.Point(959, 788)
        Me.txtPwiX1.Name = "txtPwiX1"
        Me.txtPwiX1.ReadOnly = True
        Me.txtPwiX1.Size = New System.Drawing.Size(114, 25)
        Me.txtPwiX1.TabIndex = 24
        Me.txtPwiX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(767, 788)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(166, 24)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "無開口壁耐力Qw"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(1073, 788)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 24)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "kN"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(9, 788)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(781, 24)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "※ Ｋｊ値の「*」 ： 直上に2階が乗っていない為、平屋の低減係数を使用"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdX1
        '
        Me.gdX1.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdX1.CaptionText = "１階　Ｘ方向　壁情報"
        Me.gdX1.DataMember = ""
        Me.gdX1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdX1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdX1.Location = New System.Drawing.Point(11, 11)
        Me.gdX1.Name = "gdX1"
        Me.gdX1.ReadOnly = True
        Me.gdX1.Size = New System.Drawing.Size(1444, 773)
        Me.gdX1.TabIndex = 21
        '
        'Y_01
        '
        Me.Y_01.Controls.Add(Me.Label26)
        Me.Y_01.Controls.Add(Me.txtQeY1)
        Me.Y_01.Controls.Add(Me.Label9)
        Me.Y_01.Controls.Add(Me.Label10)
        Me.Y_01.Controls.Add(Me.txtPwiY1)
        Me.Y_01.Controls.Add(Me.Label1)
        Me.Y_01.Controls.Add(Me.Label2)
        Me.Y_01.Controls.Add(Me.gdY1)
        Me.Y_01.Location = New System.Drawing.Point(4, 28)
        Me.Y_01.Name = "Y_01"
        Me.Y_01.Size = New System.Drawing.Size(1469, 814)
        Me.Y_01.TabIndex = 1
        Me.Y_01.Text = "1F（Y方向）"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(9, 788)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(781, 24)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "※ Ｋｊ値の「*」 ： 直上に2階が乗っていない為、平屋の低減係数を使用"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQeY1
        '
        Me.txtQeY1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtQeY1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQeY1.Location = New System.Drawing.Point(1309, 786)
        Me.txtQeY1.Name = "txtQeY1"
        Me.txtQeY1.ReadOnly = True
        Me.txtQeY1.Size = New System.Drawing.Size(115, 25)
        Me.txtQeY1.TabIndex = 32
        Me.txtQeY1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1129, 786)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(154, 24)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "その他壁耐力Qe"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(1424, 786)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 24)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "kN"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPwiY1
        '
        Me.txtPwiY1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPwiY1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPwiY1.Location = New System.Drawing.Point(963, 786)
        Me.txtPwiY1.Name = "txtPwiY1"
        Me.txtPwiY1.ReadOnly = True
        Me.txtPwiY1.Size = New System.Drawing.Size(115, 25)
        Me.txtPwiY1.TabIndex = 29
        Me.txtPwiY1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(681, 786)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 24)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "無開口壁耐力Qw"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1078, 786)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 24)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "kN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdY1
        '
        Me.gdY1.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdY1.CaptionText = "１階　Ｙ方向　壁情報"
        Me.gdY1.DataMember = ""
        Me.gdY1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdY1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdY1.Location = New System.Drawing.Point(13, 12)
        Me.gdY1.Name = "gdY1"
        Me.gdY1.ReadOnly = True
        Me.gdY1.Size = New System.Drawing.Size(1443, 773)
        Me.gdY1.TabIndex = 26
        '
        'X_02
        '
        Me.X_02.Controls.Add(Me.Label35)
        Me.X_02.Controls.Add(Me.txtQeX2)
        Me.X_02.Controls.Add(Me.Label11)
        Me.X_02.Controls.Add(Me.Label12)
        Me.X_02.Controls.Add(Me.txtPwiX2)
        Me.X_02.Controls.Add(Me.Label3)
        Me.X_02.Controls.Add(Me.Label4)
        Me.X_02.Controls.Add(Me.gdX2)
        Me.X_02.Location = New System.Drawing.Point(4, 28)
        Me.X_02.Name = "X_02"
        Me.X_02.Size = New System.Drawing.Size(1469, 814)
        Me.X_02.TabIndex = 2
        Me.X_02.Text = "2F（X方向）"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(9, 788)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(781, 24)
        Me.Label35.TabIndex = 33
        Me.Label35.Text = "※ Ｋｊ値の「*」 ： 直上に2階が乗っていない為、平屋の低減係数を使用"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQeX2
        '
        Me.txtQeX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtQeX2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQeX2.Location = New System.Drawing.Point(1303, 788)
        Me.txtQeX2.Name = "txtQeX2"
        Me.txtQeX2.ReadOnly = True
        Me.txtQeX2.Size = New System.Drawing.Size(115, 25)
        Me.txtQeX2.TabIndex = 32
        Me.txtQeX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(1123, 788)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(155, 24)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "その他壁耐力Qe"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1418, 788)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 24)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "kN"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPwiX2
        '
        Me.txtPwiX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPwiX2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPwiX2.Location = New System.Drawing.Point(958, 788)
        Me.txtPwiX2.Name = "txtPwiX2"
        Me.txtPwiX2.ReadOnly = True
        Me.txtPwiX2.Size = New System.Drawing.Size(114, 25)
        Me.txtPwiX2.TabIndex = 29
        Me.txtPwiX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(778, 788)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 24)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "無開口壁耐力Qw"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(1072, 788)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 24)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "kN"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdX2
        '
        Me.gdX2.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdX2.CaptionText = "２階　Ｘ方向　壁情報"
        Me.gdX2.DataMember = ""
        Me.gdX2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdX2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdX2.Location = New System.Drawing.Point(13, 12)
        Me.gdX2.Name = "gdX2"
        Me.gdX2.ReadOnly = True
        Me.gdX2.Size = New System.Drawing.Size(1443, 773)
        Me.gdX2.TabIndex = 26
        '
        'Y_02
        '
        Me.Y_02.Controls.Add(Me.Label36)
        Me.Y_02.Controls.Add(Me.txtQeY2)
        Me.Y_02.Controls.Add(Me.Label13)
        Me.Y_02.Controls.Add(Me.Label14)
        Me.Y_02.Controls.Add(Me.txtPwiY2)
        Me.Y_02.Controls.Add(Me.Label5)
        Me.Y_02.Controls.Add(Me.Label6)
        Me.Y_02.Controls.Add(Me.gdY2)
        Me.Y_02.Location = New System.Drawing.Point(4, 28)
        Me.Y_02.Name = "Y_02"
        Me.Y_02.Size = New System.Drawing.Size(1469, 814)
        Me.Y_02.TabIndex = 3
        Me.Y_02.Text = "2F（Y方向）"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(9, 788)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(781, 24)
        Me.Label36.TabIndex = 36
        Me.Label36.Text = "※ Ｋｊ値の「*」 ： 直上に2階が乗っていない為、平屋の低減係数を使用"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQeY2
        '
        Me.txtQeY2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtQeY2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQeY2.Location = New System.Drawing.Point(1314, 788)
        Me.txtQeY2.Name = "txtQeY2"
        Me.txtQeY2.ReadOnly = True
        Me.txtQeY2.Size = New System.Drawing.Size(116, 25)
        Me.txtQeY2.TabIndex = 35
        Me.txtQeY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(1135, 788)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(154, 24)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "その他壁耐力Qe"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(1430, 788)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 24)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "kN"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPwiY2
        '
        Me.txtPwiY2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPwiY2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPwiY2.Location = New System.Drawing.Point(969, 788)
        Me.txtPwiY2.Name = "txtPwiY2"
        Me.txtPwiY2.ReadOnly = True
        Me.txtPwiY2.Size = New System.Drawing.Size(114, 25)
        Me.txtPwiY2.TabIndex = 29
        Me.txtPwiY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(751, 788)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 24)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "無開口壁耐力Qw"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(1083, 788)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 24)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "kN"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdY2
        '
        Me.gdY2.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdY2.CaptionText = "２階　Ｙ方向　壁情報"
        Me.gdY2.DataMember = ""
        Me.gdY2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdY2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdY2.Location = New System.Drawing.Point(13, 12)
        Me.gdY2.Name = "gdY2"
        Me.gdY2.ReadOnly = True
        Me.gdY2.Size = New System.Drawing.Size(1443, 773)
        Me.gdY2.TabIndex = 26
        '
        'Nwall_01
        '
        Me.Nwall_01.Controls.Add(Me.GroupBox2)
        Me.Nwall_01.Controls.Add(Me.gbDat)
        Me.Nwall_01.Controls.Add(Me.gdN1)
        Me.Nwall_01.Controls.Add(Me.GroupBox3)
        Me.Nwall_01.Location = New System.Drawing.Point(4, 28)
        Me.Nwall_01.Name = "Nwall_01"
        Me.Nwall_01.Size = New System.Drawing.Size(1469, 814)
        Me.Nwall_01.TabIndex = 4
        Me.Nwall_01.Text = "1F（斜め壁）"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblN_X)
        Me.GroupBox2.Controls.Add(Me.cmbAddX)
        Me.GroupBox2.Controls.Add(Me.cmbAddY)
        Me.GroupBox2.Controls.Add(Me.lblN_Y)
        Me.GroupBox2.Location = New System.Drawing.Point(1088, 288)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(371, 252)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "耐力壁データ作成"
        '
        'lblN_X
        '
        Me.lblN_X.Enabled = False
        Me.lblN_X.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN_X.ForeColor = System.Drawing.Color.Red
        Me.lblN_X.Location = New System.Drawing.Point(25, 32)
        Me.lblN_X.Name = "lblN_X"
        Me.lblN_X.Size = New System.Drawing.Size(298, 36)
        Me.lblN_X.TabIndex = 3
        Me.lblN_X.Text = "X壁成分データがありません。下記ボタンで作成して下さい"
        '
        'cmbAddX
        '
        Me.cmbAddX.Enabled = False
        Me.cmbAddX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbAddX.Location = New System.Drawing.Point(39, 72)
        Me.cmbAddX.Name = "cmbAddX"
        Me.cmbAddX.Size = New System.Drawing.Size(243, 36)
        Me.cmbAddX.TabIndex = 1
        Me.cmbAddX.Text = "X壁成分データ作成"
        '
        'cmbAddY
        '
        Me.cmbAddY.Enabled = False
        Me.cmbAddY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbAddY.Location = New System.Drawing.Point(39, 184)
        Me.cmbAddY.Name = "cmbAddY"
        Me.cmbAddY.Size = New System.Drawing.Size(243, 36)
        Me.cmbAddY.TabIndex = 1
        Me.cmbAddY.Text = "Y壁成分データ作成"
        '
        'lblN_Y
        '
        Me.lblN_Y.Enabled = False
        Me.lblN_Y.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN_Y.ForeColor = System.Drawing.Color.Red
        Me.lblN_Y.Location = New System.Drawing.Point(26, 144)
        Me.lblN_Y.Name = "lblN_Y"
        Me.lblN_Y.Size = New System.Drawing.Size(297, 36)
        Me.lblN_Y.TabIndex = 3
        Me.lblN_Y.Text = "Y壁成分データがありません。下記ボタンで作成して下さい"
        '
        'gbDat
        '
        Me.gbDat.Controls.Add(Me.Label16)
        Me.gbDat.Controls.Add(Me.Label15)
        Me.gbDat.Controls.Add(Me.txtXs)
        Me.gbDat.Controls.Add(Me.cmbClear)
        Me.gbDat.Controls.Add(Me.cmbEntry)
        Me.gbDat.Controls.Add(Me.txtYs)
        Me.gbDat.Controls.Add(Me.Label19)
        Me.gbDat.Controls.Add(Me.Label20)
        Me.gbDat.Controls.Add(Me.Label21)
        Me.gbDat.Controls.Add(Me.txtYe)
        Me.gbDat.Controls.Add(Me.txtXe)
        Me.gbDat.Controls.Add(Me.Label22)
        Me.gbDat.Controls.Add(Me.Label23)
        Me.gbDat.Controls.Add(Me.txtNno)
        Me.gbDat.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbDat.Location = New System.Drawing.Point(1088, 24)
        Me.gbDat.Name = "gbDat"
        Me.gbDat.Size = New System.Drawing.Size(371, 240)
        Me.gbDat.TabIndex = 31
        Me.gbDat.TabStop = False
        Me.gbDat.Text = "データの登録/更新"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(114, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 26)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Xs"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(25, 84)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 24)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "始点座標"
        '
        'txtXs
        '
        Me.txtXs.Location = New System.Drawing.Point(160, 84)
        Me.txtXs.Name = "txtXs"
        Me.txtXs.Size = New System.Drawing.Size(77, 25)
        Me.txtXs.TabIndex = 0
        Me.txtXs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbClear
        '
        Me.cmbClear.Location = New System.Drawing.Point(242, 180)
        Me.cmbClear.Name = "cmbClear"
        Me.cmbClear.Size = New System.Drawing.Size(95, 36)
        Me.cmbClear.TabIndex = 0
        Me.cmbClear.Text = "クリア"
        '
        'cmbEntry
        '
        Me.cmbEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbEntry.Location = New System.Drawing.Point(39, 180)
        Me.cmbEntry.Name = "cmbEntry"
        Me.cmbEntry.Size = New System.Drawing.Size(178, 36)
        Me.cmbEntry.TabIndex = 0
        Me.cmbEntry.Text = "登　録"
        '
        'txtYs
        '
        Me.txtYs.Location = New System.Drawing.Point(281, 84)
        Me.txtYs.Name = "txtYs"
        Me.txtYs.Size = New System.Drawing.Size(77, 25)
        Me.txtYs.TabIndex = 1
        Me.txtYs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(243, 84)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 30)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Ys"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(243, 132)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 30)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Ye"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(114, 136)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 26)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Xe"
        '
        'txtYe
        '
        Me.txtYe.Location = New System.Drawing.Point(281, 132)
        Me.txtYe.Name = "txtYe"
        Me.txtYe.Size = New System.Drawing.Size(77, 25)
        Me.txtYe.TabIndex = 3
        Me.txtYe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXe
        '
        Me.txtXe.Location = New System.Drawing.Point(160, 132)
        Me.txtXe.Name = "txtXe"
        Me.txtXe.Size = New System.Drawing.Size(77, 25)
        Me.txtXe.TabIndex = 2
        Me.txtXe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(25, 132)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 24)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "終点座標"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(25, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 24)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "斜め壁No"
        '
        'txtNno
        '
        Me.txtNno.Location = New System.Drawing.Point(128, 36)
        Me.txtNno.Name = "txtNno"
        Me.txtNno.ReadOnly = True
        Me.txtNno.Size = New System.Drawing.Size(77, 25)
        Me.txtNno.TabIndex = 1
        Me.txtNno.TabStop = False
        Me.txtNno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gdN1
        '
        Me.gdN1.AllowSorting = False
        Me.gdN1.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdN1.CaptionText = "１階　斜め壁情報"
        Me.gdN1.DataMember = ""
        Me.gdN1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdN1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdN1.Location = New System.Drawing.Point(13, 12)
        Me.gdN1.Name = "gdN1"
        Me.gdN1.ReadOnly = True
        Me.gdN1.Size = New System.Drawing.Size(1062, 773)
        Me.gdN1.TabIndex = 30
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnDel_N)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Location = New System.Drawing.Point(1088, 564)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(371, 168)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "データ削除"
        '
        'btnDel_N
        '
        Me.btnDel_N.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDel_N.Location = New System.Drawing.Point(39, 48)
        Me.btnDel_N.Name = "btnDel_N"
        Me.btnDel_N.Size = New System.Drawing.Size(298, 36)
        Me.btnDel_N.TabIndex = 1
        Me.btnDel_N.Text = "選択したデータの削除"
        '
        'Label25
        '
        Me.Label25.Enabled = False
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(26, 100)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(317, 36)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "X壁成分・Y壁成分も同時に削除されます"
        '
        'Nwall_02
        '
        Me.Nwall_02.Controls.Add(Me.GroupBox4)
        Me.Nwall_02.Controls.Add(Me.GroupBox5)
        Me.Nwall_02.Controls.Add(Me.GroupBox6)
        Me.Nwall_02.Controls.Add(Me.gdN2)
        Me.Nwall_02.Location = New System.Drawing.Point(4, 28)
        Me.Nwall_02.Name = "Nwall_02"
        Me.Nwall_02.Size = New System.Drawing.Size(1469, 814)
        Me.Nwall_02.TabIndex = 5
        Me.Nwall_02.Text = "2F（斜め壁）"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblN_X2)
        Me.GroupBox4.Controls.Add(Me.cmbAddX2)
        Me.GroupBox4.Controls.Add(Me.cmbAddY2)
        Me.GroupBox4.Controls.Add(Me.lblN_Y2)
        Me.GroupBox4.Location = New System.Drawing.Point(1079, 300)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(375, 252)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "耐力壁データ作成"
        '
        'lblN_X2
        '
        Me.lblN_X2.Enabled = False
        Me.lblN_X2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN_X2.ForeColor = System.Drawing.Color.Red
        Me.lblN_X2.Location = New System.Drawing.Point(25, 44)
        Me.lblN_X2.Name = "lblN_X2"
        Me.lblN_X2.Size = New System.Drawing.Size(294, 36)
        Me.lblN_X2.TabIndex = 3
        Me.lblN_X2.Text = "X壁成分データがありません。下記ボタンで作成して下さい"
        '
        'cmbAddX2
        '
        Me.cmbAddX2.Enabled = False
        Me.cmbAddX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbAddX2.Location = New System.Drawing.Point(39, 84)
        Me.cmbAddX2.Name = "cmbAddX2"
        Me.cmbAddX2.Size = New System.Drawing.Size(307, 36)
        Me.cmbAddX2.TabIndex = 1
        Me.cmbAddX2.Text = "X壁成分データ作成"
        '
        'cmbAddY2
        '
        Me.cmbAddY2.Enabled = False
        Me.cmbAddY2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbAddY2.Location = New System.Drawing.Point(39, 180)
        Me.cmbAddY2.Name = "cmbAddY2"
        Me.cmbAddY2.Size = New System.Drawing.Size(307, 36)
        Me.cmbAddY2.TabIndex = 1
        Me.cmbAddY2.Text = "Y壁成分データ作成"
        '
        'lblN_Y2
        '
        Me.lblN_Y2.Enabled = False
        Me.lblN_Y2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN_Y2.ForeColor = System.Drawing.Color.Red
        Me.lblN_Y2.Location = New System.Drawing.Point(25, 140)
        Me.lblN_Y2.Name = "lblN_Y2"
        Me.lblN_Y2.Size = New System.Drawing.Size(294, 36)
        Me.lblN_Y2.TabIndex = 3
        Me.lblN_Y2.Text = "Y壁成分データがありません。下記ボタンで作成して下さい"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.txtXs2)
        Me.GroupBox5.Controls.Add(Me.cmbClear2)
        Me.GroupBox5.Controls.Add(Me.cmbEntry2)
        Me.GroupBox5.Controls.Add(Me.txtYs2)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.txtYe2)
        Me.GroupBox5.Controls.Add(Me.txtXe2)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.txtNno2)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(1079, 24)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(375, 252)
        Me.GroupBox5.TabIndex = 34
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "データの登録/更新"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(128, 84)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 26)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Xs"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(25, 84)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(103, 24)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "始点座標"
        '
        'txtXs2
        '
        Me.txtXs2.Location = New System.Drawing.Point(166, 84)
        Me.txtXs2.Name = "txtXs2"
        Me.txtXs2.Size = New System.Drawing.Size(71, 25)
        Me.txtXs2.TabIndex = 0
        Me.txtXs2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbClear2
        '
        Me.cmbClear2.Location = New System.Drawing.Point(241, 192)
        Me.cmbClear2.Name = "cmbClear2"
        Me.cmbClear2.Size = New System.Drawing.Size(116, 36)
        Me.cmbClear2.TabIndex = 0
        Me.cmbClear2.Text = "クリア"
        '
        'cmbEntry2
        '
        Me.cmbEntry2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbEntry2.Location = New System.Drawing.Point(39, 192)
        Me.cmbEntry2.Name = "cmbEntry2"
        Me.cmbEntry2.Size = New System.Drawing.Size(166, 36)
        Me.cmbEntry2.TabIndex = 0
        Me.cmbEntry2.Text = "登　録"
        '
        'txtYs2
        '
        Me.txtYs2.Location = New System.Drawing.Point(280, 84)
        Me.txtYs2.Name = "txtYs2"
        Me.txtYs2.Size = New System.Drawing.Size(77, 25)
        Me.txtYs2.TabIndex = 1
        Me.txtYs2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(243, 84)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 26)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Ys"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(243, 132)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(30, 26)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Ye"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(128, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 26)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Xe"
        '
        'txtYe2
        '
        Me.txtYe2.Location = New System.Drawing.Point(280, 132)
        Me.txtYe2.Name = "txtYe2"
        Me.txtYe2.Size = New System.Drawing.Size(77, 25)
        Me.txtYe2.TabIndex = 3
        Me.txtYe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXe2
        '
        Me.txtXe2.Location = New System.Drawing.Point(166, 132)
        Me.txtXe2.Name = "txtXe2"
        Me.txtXe2.Size = New System.Drawing.Size(71, 25)
        Me.txtXe2.TabIndex = 2
        Me.txtXe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(25, 132)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(103, 24)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "終点座標"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(25, 36)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(103, 24)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "斜め壁No"
        '
        'txtNno2
        '
        Me.txtNno2.Location = New System.Drawing.Point(128, 36)
        Me.txtNno2.Name = "txtNno2"
        Me.txtNno2.ReadOnly = True
        Me.txtNno2.Size = New System.Drawing.Size(77, 25)
        Me.txtNno2.TabIndex = 1
        Me.txtNno2.TabStop = False
        Me.txtNno2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnDel_N2)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Location = New System.Drawing.Point(1079, 564)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(375, 168)
        Me.GroupBox6.TabIndex = 35
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "データ削除"
        '
        'btnDel_N2
        '
        Me.btnDel_N2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDel_N2.Location = New System.Drawing.Point(39, 43)
        Me.btnDel_N2.Name = "btnDel_N2"
        Me.btnDel_N2.Size = New System.Drawing.Size(307, 36)
        Me.btnDel_N2.TabIndex = 1
        Me.btnDel_N2.Text = "選択したデータの削除"
        '
        'Label34
        '
        Me.Label34.Enabled = False
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(25, 94)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(321, 36)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "X壁成分・Y壁成分も同時に削除されます"
        '
        'gdN2
        '
        Me.gdN2.AllowSorting = False
        Me.gdN2.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdN2.CaptionText = "２階　斜め壁情報"
        Me.gdN2.DataMember = ""
        Me.gdN2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdN2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdN2.Location = New System.Drawing.Point(13, 12)
        Me.gdN2.Name = "gdN2"
        Me.gdN2.ReadOnly = True
        Me.gdN2.Size = New System.Drawing.Size(1062, 773)
        Me.gdN2.TabIndex = 33
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(1337, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(146, 44)
        Me.btnSave.TabIndex = 25
        Me.btnSave.Text = "保存して終了"
        '
        'btnDetail
        '
        Me.btnDetail.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDetail.Location = New System.Drawing.Point(880, 14)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(101, 42)
        Me.btnDetail.TabIndex = 27
        Me.btnDetail.Text = "詳細設定"
        '
        'btnBuzai
        '
        Me.btnBuzai.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBuzai.Location = New System.Drawing.Point(775, 14)
        Me.btnBuzai.Name = "btnBuzai"
        Me.btnBuzai.Size = New System.Drawing.Size(100, 42)
        Me.btnBuzai.TabIndex = 33
        Me.btnBuzai.Text = "部材設定"
        '
        'btnSort
        '
        Me.btnSort.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSort.Location = New System.Drawing.Point(610, 14)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(149, 42)
        Me.btnSort.TabIndex = 33
        Me.btnSort.Text = "壁Noで並び替え"
        '
        'btnEdit
        '
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(999, 12)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(146, 44)
        Me.btnEdit.TabIndex = 34
        Me.btnEdit.Text = "選択データ編集"
        '
        'btnDel
        '
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDel.Location = New System.Drawing.Point(1152, 12)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(146, 44)
        Me.btnDel.TabIndex = 35
        Me.btnDel.Text = "選択データ削除"
        '
        'FrmWallT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 18)
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1337, 654)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnSort)
        Me.Controls.Add(Me.btnBuzai)
        Me.Controls.Add(Me.btnDetail)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabC)
        Me.Name = "FrmWallT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "各階の壁耐力"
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
        Me.Nwall_01.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gbDat.ResumeLayout(False)
        Me.gbDat.PerformLayout()
        CType(Me.gdN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.Nwall_02.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.gdN2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabC As System.Windows.Forms.TabControl
    Friend WithEvents X_01 As System.Windows.Forms.TabPage
    Friend WithEvents Y_01 As System.Windows.Forms.TabPage
    Friend WithEvents X_02 As System.Windows.Forms.TabPage
    Friend WithEvents Y_02 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDetail As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gdY1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gdX2 As System.Windows.Forms.DataGrid
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gdY2 As System.Windows.Forms.DataGrid
    Friend WithEvents txtPwiX1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPwiY1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPwiX2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPwiY2 As System.Windows.Forms.TextBox
    Friend WithEvents btnBuzai As System.Windows.Forms.Button
    Friend WithEvents btnSort As System.Windows.Forms.Button
    Friend WithEvents Nwall_01 As System.Windows.Forms.TabPage
    Friend WithEvents Nwall_02 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblN_X As System.Windows.Forms.Label
    Friend WithEvents cmbAddX As System.Windows.Forms.Button
    Friend WithEvents cmbAddY As System.Windows.Forms.Button
    Friend WithEvents lblN_Y As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtXs As System.Windows.Forms.TextBox
    Friend WithEvents cmbClear As System.Windows.Forms.Button
    Friend WithEvents cmbEntry As System.Windows.Forms.Button
    Friend WithEvents txtYs As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtYe As System.Windows.Forms.TextBox
    Friend WithEvents txtXe As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtNno As System.Windows.Forms.TextBox
    Friend WithEvents gdN1 As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDel_N As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblN_X2 As System.Windows.Forms.Label
    Friend WithEvents cmbAddX2 As System.Windows.Forms.Button
    Friend WithEvents cmbAddY2 As System.Windows.Forms.Button
    Friend WithEvents lblN_Y2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtXs2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbClear2 As System.Windows.Forms.Button
    Friend WithEvents cmbEntry2 As System.Windows.Forms.Button
    Friend WithEvents txtYs2 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtYe2 As System.Windows.Forms.TextBox
    Friend WithEvents txtXe2 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtNno2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDel_N2 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents gdN2 As System.Windows.Forms.DataGrid
    Friend WithEvents txtQeX1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtQeY1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtQeX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtQeY2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents gdX1 As System.Windows.Forms.DataGrid
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents gbDat As System.Windows.Forms.GroupBox
End Class
