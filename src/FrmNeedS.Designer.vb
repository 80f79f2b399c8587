Partial Class FrmNeedS
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents tabS As System.Windows.Forms.TabControl
    Friend WithEvents S1 As System.Windows.Forms.TabPage
    Friend WithEvents gdTr1 As System.Windows.Forms.DataGrid
    Friend WithEvents linkSq As System.Windows.Forms.LinkLabel
    Friend WithEvents linkTr As System.Windows.Forms.LinkLabel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents gd1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtS1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtS1_ex As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents S2 As System.Windows.Forms.TabPage
    Friend WithEvents gdTr2 As System.Windows.Forms.DataGrid
    Friend WithEvents linkSq2 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkTr2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gd2 As System.Windows.Forms.DataGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtS2_ex As System.Windows.Forms.TextBox
    Friend WithEvents txtS2 As System.Windows.Forms.TextBox
    Friend WithEvents grpSei As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtFukiS As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.tabS = New System.Windows.Forms.TabControl
        Me.S1 = New System.Windows.Forms.TabPage
        Me.gdTr1 = New System.Windows.Forms.DataGrid
        Me.linkSq = New System.Windows.Forms.LinkLabel
        Me.linkTr = New System.Windows.Forms.LinkLabel
        Me.Label23 = New System.Windows.Forms.Label
        Me.gd1 = New System.Windows.Forms.DataGrid
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtS1 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtS1_ex = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.S2 = New System.Windows.Forms.TabPage
        Me.gdTr2 = New System.Windows.Forms.DataGrid
        Me.linkSq2 = New System.Windows.Forms.LinkLabel
        Me.linkTr2 = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.gd2 = New System.Windows.Forms.DataGrid
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtS2_ex = New System.Windows.Forms.TextBox
        Me.txtS2 = New System.Windows.Forms.TextBox
        Me.grpSei = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtFukiS = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.tabS.SuspendLayout()
        Me.S1.SuspendLayout()
        CType(Me.gdTr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.S2.SuspendLayout()
        CType(Me.gdTr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gd2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSei.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1.Location = New System.Drawing.Point(392, 88)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(56, 19)
        Me.TextBox1.TabIndex = 31
        Me.TextBox1.Text = ""
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(352, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "全体"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(448, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 16)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "㎡"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(352, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "桁行a"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox2.Location = New System.Drawing.Point(392, 112)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(56, 19)
        Me.TextBox2.TabIndex = 33
        Me.TextBox2.Text = ""
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox3.Location = New System.Drawing.Point(392, 136)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(56, 19)
        Me.TextBox3.TabIndex = 30
        Me.TextBox3.Text = ""
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(352, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "桁行b"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(352, 160)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "梁間a"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox4.Location = New System.Drawing.Point(392, 160)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(56, 19)
        Me.TextBox4.TabIndex = 34
        Me.TextBox4.Text = ""
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox5.Location = New System.Drawing.Point(392, 184)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(56, 19)
        Me.TextBox5.TabIndex = 32
        Me.TextBox5.Text = ""
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(352, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "梁間b"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(448, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "㎡"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(448, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 16)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "㎡"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(448, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 16)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "㎡"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(448, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 16)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "㎡"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabS
        '
        Me.tabS.Controls.Add(Me.S1)
        Me.tabS.Controls.Add(Me.S2)
        Me.tabS.Location = New System.Drawing.Point(8, 32)
        Me.tabS.Name = "tabS"
        Me.tabS.SelectedIndex = 0
        Me.tabS.Size = New System.Drawing.Size(536, 424)
        Me.tabS.TabIndex = 38
        '
        'S1
        '
        Me.S1.Controls.Add(Me.gdTr1)
        Me.S1.Controls.Add(Me.linkSq)
        Me.S1.Controls.Add(Me.linkTr)
        Me.S1.Controls.Add(Me.Label23)
        Me.S1.Controls.Add(Me.gd1)
        Me.S1.Controls.Add(Me.Label22)
        Me.S1.Controls.Add(Me.Label15)
        Me.S1.Controls.Add(Me.txtS1)
        Me.S1.Controls.Add(Me.Label24)
        Me.S1.Controls.Add(Me.txtS1_ex)
        Me.S1.Controls.Add(Me.Label16)
        Me.S1.Controls.Add(Me.Label30)
        Me.S1.Location = New System.Drawing.Point(4, 21)
        Me.S1.Name = "S1"
        Me.S1.Size = New System.Drawing.Size(528, 399)
        Me.S1.TabIndex = 0
        Me.S1.Text = "1F床面積"
        '
        'gdTr1
        '
        Me.gdTr1.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdTr1.CaptionVisible = False
        Me.gdTr1.DataMember = ""
        Me.gdTr1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdTr1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdTr1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gdTr1.Location = New System.Drawing.Point(16, 224)
        Me.gdTr1.Name = "gdTr1"
        Me.gdTr1.PreferredRowHeight = 18
        Me.gdTr1.ReadOnly = True
        Me.gdTr1.RowHeadersVisible = False
        Me.gdTr1.RowHeaderWidth = 0
        Me.gdTr1.Size = New System.Drawing.Size(496, 136)
        Me.gdTr1.TabIndex = 6
        '
        'linkSq
        '
        Me.linkSq.Location = New System.Drawing.Point(440, 16)
        Me.linkSq.Name = "linkSq"
        Me.linkSq.Size = New System.Drawing.Size(72, 16)
        Me.linkSq.TabIndex = 49
        Me.linkSq.TabStop = True
        Me.linkSq.Text = "入力画面へ"
        '
        'linkTr
        '
        Me.linkTr.Location = New System.Drawing.Point(440, 208)
        Me.linkTr.Name = "linkTr"
        Me.linkTr.Size = New System.Drawing.Size(72, 16)
        Me.linkTr.TabIndex = 49
        Me.linkTr.TabStop = True
        Me.linkTr.Text = "入力画面へ"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(16, 208)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 16)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "▲ 三角形部分"
        '
        'gd1
        '
        Me.gd1.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gd1.CaptionVisible = False
        Me.gd1.DataMember = ""
        Me.gd1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gd1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gd1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gd1.Location = New System.Drawing.Point(16, 32)
        Me.gd1.Name = "gd1"
        Me.gd1.PreferredRowHeight = 18
        Me.gd1.ReadOnly = True
        Me.gd1.RowHeadersVisible = False
        Me.gd1.RowHeaderWidth = 0
        Me.gd1.Size = New System.Drawing.Size(496, 160)
        Me.gd1.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 16)
        Me.Label22.TabIndex = 48
        Me.Label22.Text = "■ 四角形部分"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(16, 368)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 48
        Me.Label15.Text = "直接入力"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtS1
        '
        Me.txtS1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtS1.Location = New System.Drawing.Point(344, 368)
        Me.txtS1.Name = "txtS1"
        Me.txtS1.ReadOnly = True
        Me.txtS1.Size = New System.Drawing.Size(56, 19)
        Me.txtS1.TabIndex = 38
        Me.txtS1.Text = ""
        Me.txtS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(272, 368)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "1F面積合計"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtS1_ex
        '
        Me.txtS1_ex.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS1_ex.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtS1_ex.Location = New System.Drawing.Point(88, 368)
        Me.txtS1_ex.Name = "txtS1_ex"
        Me.txtS1_ex.Size = New System.Drawing.Size(72, 19)
        Me.txtS1_ex.TabIndex = 38
        Me.txtS1_ex.Text = ""
        Me.txtS1_ex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(408, 368)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 16)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "㎡"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(168, 368)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 16)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "㎡"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'S2
        '
        Me.S2.Controls.Add(Me.gdTr2)
        Me.S2.Controls.Add(Me.linkSq2)
        Me.S2.Controls.Add(Me.linkTr2)
        Me.S2.Controls.Add(Me.Label1)
        Me.S2.Controls.Add(Me.gd2)
        Me.S2.Controls.Add(Me.Label2)
        Me.S2.Controls.Add(Me.Label3)
        Me.S2.Controls.Add(Me.Label4)
        Me.S2.Controls.Add(Me.Label21)
        Me.S2.Controls.Add(Me.Label25)
        Me.S2.Controls.Add(Me.txtS2_ex)
        Me.S2.Controls.Add(Me.txtS2)
        Me.S2.Location = New System.Drawing.Point(4, 21)
        Me.S2.Name = "S2"
        Me.S2.Size = New System.Drawing.Size(528, 399)
        Me.S2.TabIndex = 1
        Me.S2.Text = "2F床面積"
        Me.S2.Visible = False
        '
        'gdTr2
        '
        Me.gdTr2.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdTr2.CaptionVisible = False
        Me.gdTr2.DataMember = ""
        Me.gdTr2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdTr2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdTr2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gdTr2.Location = New System.Drawing.Point(16, 224)
        Me.gdTr2.Name = "gdTr2"
        Me.gdTr2.PreferredRowHeight = 18
        Me.gdTr2.ReadOnly = True
        Me.gdTr2.RowHeadersVisible = False
        Me.gdTr2.RowHeaderWidth = 0
        Me.gdTr2.Size = New System.Drawing.Size(496, 136)
        Me.gdTr2.TabIndex = 51
        '
        'linkSq2
        '
        Me.linkSq2.Location = New System.Drawing.Point(440, 16)
        Me.linkSq2.Name = "linkSq2"
        Me.linkSq2.Size = New System.Drawing.Size(72, 16)
        Me.linkSq2.TabIndex = 60
        Me.linkSq2.TabStop = True
        Me.linkSq2.Text = "入力画面へ"
        '
        'linkTr2
        '
        Me.linkTr2.Location = New System.Drawing.Point(440, 208)
        Me.linkTr2.Name = "linkTr2"
        Me.linkTr2.Size = New System.Drawing.Size(72, 16)
        Me.linkTr2.TabIndex = 61
        Me.linkTr2.TabStop = True
        Me.linkTr2.Text = "入力画面へ"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "▲ 三角形部分"
        '
        'gd2
        '
        Me.gd2.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gd2.CaptionVisible = False
        Me.gd2.DataMember = ""
        Me.gd2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gd2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gd2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gd2.Location = New System.Drawing.Point(16, 32)
        Me.gd2.Name = "gd2"
        Me.gd2.PreferredRowHeight = 18
        Me.gd2.ReadOnly = True
        Me.gd2.RowHeadersVisible = False
        Me.gd2.RowHeaderWidth = 0
        Me.gd2.Size = New System.Drawing.Size(496, 160)
        Me.gd2.TabIndex = 50
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "■ 四角形部分"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 376)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "直接入力"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(280, 376)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "2F面積合計"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(416, 376)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 16)
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "㎡"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(176, 376)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 16)
        Me.Label25.TabIndex = 54
        Me.Label25.Text = "㎡"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtS2_ex
        '
        Me.txtS2_ex.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS2_ex.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtS2_ex.Location = New System.Drawing.Point(96, 376)
        Me.txtS2_ex.Name = "txtS2_ex"
        Me.txtS2_ex.Size = New System.Drawing.Size(72, 19)
        Me.txtS2_ex.TabIndex = 53
        Me.txtS2_ex.Text = ""
        Me.txtS2_ex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtS2
        '
        Me.txtS2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtS2.Location = New System.Drawing.Point(352, 376)
        Me.txtS2.Name = "txtS2"
        Me.txtS2.ReadOnly = True
        Me.txtS2.Size = New System.Drawing.Size(56, 19)
        Me.txtS2.TabIndex = 48
        Me.txtS2.Text = ""
        Me.txtS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grpSei
        '
        Me.grpSei.Controls.Add(Me.Label20)
        Me.grpSei.Controls.Add(Me.Label19)
        Me.grpSei.Controls.Add(Me.txtFukiS)
        Me.grpSei.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpSei.Location = New System.Drawing.Point(8, 496)
        Me.grpSei.Name = "grpSei"
        Me.grpSei.Size = New System.Drawing.Size(264, 72)
        Me.grpSei.TabIndex = 37
        Me.grpSei.TabStop = False
        Me.grpSei.Text = "吹抜・階段の面積"
        Me.grpSei.Visible = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(16, 32)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 16)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "吹抜・階段の面積"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(216, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 16)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "㎡"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFukiS
        '
        Me.txtFukiS.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFukiS.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFukiS.Location = New System.Drawing.Point(136, 32)
        Me.txtFukiS.Name = "txtFukiS"
        Me.txtFukiS.Size = New System.Drawing.Size(72, 19)
        Me.txtFukiS.TabIndex = 44
        Me.txtFukiS.Text = ""
        Me.txtFukiS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(248, 16)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "各階の面積データ"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(360, 504)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(184, 32)
        Me.btnSave.TabIndex = 34
        Me.btnSave.Text = "データを保存してメニューに戻る"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(360, 456)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(184, 32)
        Me.btnDelete.TabIndex = 35
        Me.btnDelete.Text = "選択したデータを削除"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(360, 552)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(184, 24)
        Me.btnClose.TabIndex = 39
        Me.btnClose.Text = "キャンセル"
        '
        'FrmNeedS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(560, 581)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.tabS)
        Me.Controls.Add(Me.grpSei)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Name = "FrmNeedS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "各階の面積"
        Me.tabS.ResumeLayout(False)
        Me.S1.ResumeLayout(False)
        CType(Me.gdTr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.S2.ResumeLayout(False)
        CType(Me.gdTr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gd2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSei.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
