Partial Class FrmReport
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblSindan = New System.Windows.Forms.Label()
        Me.lblKeisan = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblSnowVal = New System.Windows.Forms.Label()
        Me.lbltikei = New System.Windows.Forms.Label()
        Me.lblJiban = New System.Windows.Forms.Label()
        Me.lblKonStc = New System.Windows.Forms.Label()
        Me.lblSt2 = New System.Windows.Forms.Label()
        Me.lblS2 = New System.Windows.Forms.Label()
        Me.lblKeijou2 = New System.Windows.Forms.Label()
        Me.lblQr2 = New System.Windows.Forms.Label()
        Me.lblSt1 = New System.Windows.Forms.Label()
        Me.lblKeijou1 = New System.Windows.Forms.Label()
        Me.lblQr1 = New System.Windows.Forms.Label()
        Me.lblS1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.linkJiban = New System.Windows.Forms.LinkLabel()
        Me.linkRekka = New System.Windows.Forms.LinkLabel()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.linkWall = New System.Windows.Forms.LinkLabel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabC_E = New System.Windows.Forms.TabControl()
        Me.TabFour = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.lblKbQr2 = New System.Windows.Forms.Label()
        Me.lblHaQr2 = New System.Windows.Forms.Label()
        Me.lblKaQr2 = New System.Windows.Forms.Label()
        Me.lblHbQr2 = New System.Windows.Forms.Label()
        Me.lblKbQr1 = New System.Windows.Forms.Label()
        Me.lblHaQr1 = New System.Windows.Forms.Label()
        Me.lblKaQr1 = New System.Windows.Forms.Label()
        Me.lblHbQr1 = New System.Windows.Forms.Label()
        Me.lblHaPw2 = New System.Windows.Forms.Label()
        Me.lblKaPw2 = New System.Windows.Forms.Label()
        Me.lblHbPw2 = New System.Windows.Forms.Label()
        Me.lblKbPw2 = New System.Windows.Forms.Label()
        Me.lblHaPw1 = New System.Windows.Forms.Label()
        Me.lblKaPw1 = New System.Windows.Forms.Label()
        Me.lblHbPw1 = New System.Windows.Forms.Label()
        Me.lblKbPw1 = New System.Windows.Forms.Label()
        Me.lblHbPe1 = New System.Windows.Forms.Label()
        Me.lblKbPe1 = New System.Windows.Forms.Label()
        Me.lblHaPe1 = New System.Windows.Forms.Label()
        Me.lblKaPe1 = New System.Windows.Forms.Label()
        Me.lblHaPe2 = New System.Windows.Forms.Label()
        Me.lblKaPe2 = New System.Windows.Forms.Label()
        Me.lblHbPe2 = New System.Windows.Forms.Label()
        Me.lblKbPe2 = New System.Windows.Forms.Label()
        Me.lblKbP2 = New System.Windows.Forms.Label()
        Me.lblHbP1 = New System.Windows.Forms.Label()
        Me.lblKbP1 = New System.Windows.Forms.Label()
        Me.lblHaP1 = New System.Windows.Forms.Label()
        Me.lblKaP1 = New System.Windows.Forms.Label()
        Me.lblHaP2 = New System.Windows.Forms.Label()
        Me.lblKaP2 = New System.Windows.Forms.Label()
        Me.lblHbP2 = New System.Windows.Forms.Label()
        Me.lblKbJ1 = New System.Windows.Forms.Label()
        Me.lblHbJ1 = New System.Windows.Forms.Label()
        Me.lblKbJ2 = New System.Windows.Forms.Label()
        Me.lblHbJ2 = New System.Windows.Forms.Label()
        Me.lblKaJ2 = New System.Windows.Forms.Label()
        Me.lblHaJ2 = New System.Windows.Forms.Label()
        Me.lblKaJ1 = New System.Windows.Forms.Label()
        Me.lblHaJ1 = New System.Windows.Forms.Label()
        Me.lblYE1 = New System.Windows.Forms.Label()
        Me.lblXE1 = New System.Windows.Forms.Label()
        Me.lblYE2 = New System.Windows.Forms.Label()
        Me.lblXE2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblKbS2 = New System.Windows.Forms.Label()
        Me.lblHaS2 = New System.Windows.Forms.Label()
        Me.lblKaS2 = New System.Windows.Forms.Label()
        Me.lblHbS2 = New System.Windows.Forms.Label()
        Me.lblKbS1 = New System.Windows.Forms.Label()
        Me.lblHaS1 = New System.Windows.Forms.Label()
        Me.lblKaS1 = New System.Windows.Forms.Label()
        Me.lblHbS1 = New System.Windows.Forms.Label()
        Me.TabHen = New System.Windows.Forms.TabPage()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TabC_S = New System.Windows.Forms.TabControl()
        Me.S_1F = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblA1 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblAxi1 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblAyi1 = New System.Windows.Forms.Label()
        Me.gd1 = New System.Windows.Forms.DataGrid()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.lblA1_ex = New System.Windows.Forms.Label()
        Me.S_2F = New System.Windows.Forms.TabPage()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.lblA2_ex = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.gd2 = New System.Windows.Forms.DataGrid()
        Me.lblA2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAxi2 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblAyi2 = New System.Windows.Forms.Label()
        Me.lblGx2 = New System.Windows.Forms.Label()
        Me.lblGy2 = New System.Windows.Forms.Label()
        Me.lblGx1 = New System.Windows.Forms.Label()
        Me.lblGy1 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.lblSy2 = New System.Windows.Forms.Label()
        Me.lblSx1 = New System.Windows.Forms.Label()
        Me.lblSy1 = New System.Windows.Forms.Label()
        Me.lblSx2 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lblYane = New System.Windows.Forms.Label()
        Me.lblex2 = New System.Windows.Forms.Label()
        Me.lbley2 = New System.Windows.Forms.Label()
        Me.lblex1 = New System.Windows.Forms.Label()
        Me.lbley1 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lblky2 = New System.Windows.Forms.Label()
        Me.lblkx1 = New System.Windows.Forms.Label()
        Me.lblky1 = New System.Windows.Forms.Label()
        Me.lblkx2 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.lblrex2 = New System.Windows.Forms.Label()
        Me.lblrey1 = New System.Windows.Forms.Label()
        Me.lblrex1 = New System.Windows.Forms.Label()
        Me.lblrey2 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.lblhenx1 = New System.Windows.Forms.Label()
        Me.lblheny2 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.lblhenx2 = New System.Windows.Forms.Label()
        Me.lblheny1 = New System.Windows.Forms.Label()
        Me.lbltex1 = New System.Windows.Forms.Label()
        Me.lbltey2 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.lbltex2 = New System.Windows.Forms.Label()
        Me.lbltey1 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.linkInfo = New System.Windows.Forms.LinkLabel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.linkC = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.linkMenseki = New System.Windows.Forms.LinkLabel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblYuka = New System.Windows.Forms.Label()
        Me.lblJPx2 = New System.Windows.Forms.Label()
        Me.lblJPy2 = New System.Windows.Forms.Label()
        Me.lblJPx1 = New System.Windows.Forms.Label()
        Me.lblJPy1 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lblJEy2 = New System.Windows.Forms.Label()
        Me.lblJEx1 = New System.Windows.Forms.Label()
        Me.lblJEy1 = New System.Windows.Forms.Label()
        Me.lblJEx2 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lblJDx2 = New System.Windows.Forms.Label()
        Me.lblJDy1 = New System.Windows.Forms.Label()
        Me.lblJDx1 = New System.Windows.Forms.Label()
        Me.lblJDy2 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.lblJPdx1 = New System.Windows.Forms.Label()
        Me.lblJPdy2 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.lblJPdx2 = New System.Windows.Forms.Label()
        Me.lblJPdy1 = New System.Windows.Forms.Label()
        Me.lblJQrx1 = New System.Windows.Forms.Label()
        Me.lblJQry2 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.lblJQrx2 = New System.Windows.Forms.Label()
        Me.lblJQry1 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.lblJud01 = New System.Windows.Forms.Label()
        Me.lblAllResult = New System.Windows.Forms.Label()
        Me.lblJud02 = New System.Windows.Forms.Label()
        Me.lblJud03 = New System.Windows.Forms.Label()
        Me.lblJud04 = New System.Windows.Forms.Label()
        Me.lblHyou04 = New System.Windows.Forms.Label()
        Me.lblHyou03 = New System.Windows.Forms.Label()
        Me.lblHyou01 = New System.Windows.Forms.Label()
        Me.lblHyou02 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.lblJty1 = New System.Windows.Forms.Label()
        Me.lblJtx2 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.lblJty2 = New System.Windows.Forms.Label()
        Me.lblJtx1 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtSindanNo = New System.Windows.Forms.TextBox()
        Me.txtSindanName = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.txtKenshuName = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txtGenChouName = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtGenchouNo = New System.Windows.Forms.TextBox()
        Me.txtKenshuNo = New System.Windows.Forms.TextBox()
        Me.txtChouName = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.txtSoudanNo1 = New System.Windows.Forms.TextBox()
        Me.txtSoudanNo2 = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.txtNyuName = New System.Windows.Forms.TextBox()
        Me.cmbHokyoPlan = New System.Windows.Forms.ComboBox()
        Me.dtSindanDate = New System.Windows.Forms.DateTimePicker()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.dtHoukokuDate = New System.Windows.Forms.DateTimePicker()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.txtKenName = New System.Windows.Forms.TextBox()
        Me.txtSoudanNo3 = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtSindanCompany = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.txtSindanAddress = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.txtSindanYuubin = New System.Windows.Forms.TextBox()
        Me.txtSindanTel = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.txtSonota = New System.Windows.Forms.TextBox()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.linkDraw = New System.Windows.Forms.LinkLabel()
        Me.txtBairitu = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.linkShoken = New System.Windows.Forms.LinkLabel()
        Me.lblteisuu1 = New System.Windows.Forms.Label()
        Me.lblteisuu2 = New System.Windows.Forms.Label()
        Me.lblK1 = New System.Windows.Forms.Label()
        Me.lblK2 = New System.Windows.Forms.Label()
        Me.lblRf1 = New System.Windows.Forms.Label()
        Me.lblJQex2 = New System.Windows.Forms.Label()
        Me.lblJQey2 = New System.Windows.Forms.Label()
        Me.lblJQex1 = New System.Windows.Forms.Label()
        Me.lblJQey1 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.lblSumQX2 = New System.Windows.Forms.Label()
        Me.lblSumQY2 = New System.Windows.Forms.Label()
        Me.lblSumQX1 = New System.Windows.Forms.Label()
        Me.lblSumQY1 = New System.Windows.Forms.Label()
        Me.TabC_E.SuspendLayout()
        Me.TabFour.SuspendLayout()
        Me.TabHen.SuspendLayout()
        Me.TabC_S.SuspendLayout()
        Me.S_1F.SuspendLayout()
        CType(Me.gd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.S_2F.SuspendLayout()
        CType(Me.gd2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 30)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "建物概要"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(17, 162)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 48)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "必要耐力"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSindan
        '
        Me.lblSindan.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSindan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSindan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSindan.Location = New System.Drawing.Point(1241, 12)
        Me.lblSindan.Name = "lblSindan"
        Me.lblSindan.Size = New System.Drawing.Size(142, 24)
        Me.lblSindan.TabIndex = 50
        Me.lblSindan.Text = "在来工法"
        Me.lblSindan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKeisan
        '
        Me.lblKeisan.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblKeisan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKeisan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKeisan.Location = New System.Drawing.Point(1383, 12)
        Me.lblKeisan.Name = "lblKeisan"
        Me.lblKeisan.Size = New System.Drawing.Size(140, 24)
        Me.lblKeisan.TabIndex = 50
        Me.lblKeisan.Text = "4分割法"
        Me.lblKeisan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(81, 162)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 48)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "床面積"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(184, 162)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 48)
        Me.Label24.TabIndex = 53
        Me.Label24.Text = "必要耐力/床面積"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(286, 162)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 48)
        Me.Label25.TabIndex = 53
        Me.Label25.Text = "積雪用　　必要耐力"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(376, 162)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 48)
        Me.Label26.TabIndex = 53
        Me.Label26.Text = "地域係数Z"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(440, 162)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(89, 48)
        Me.Label27.TabIndex = 53
        Me.Label27.Text = "軟弱地盤　割増"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(529, 162)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 48)
        Me.Label28.TabIndex = 53
        Me.Label28.Text = "形状割増"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(619, 162)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 48)
        Me.Label29.TabIndex = 53
        Me.Label29.Text = "混構造割増"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(696, 162)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(102, 48)
        Me.Label31.TabIndex = 53
        Me.Label31.Text = "必要耐力Qr"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(17, 210)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 24)
        Me.Label34.TabIndex = 53
        Me.Label34.Text = "2F"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(17, 234)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(64, 24)
        Me.Label35.TabIndex = 53
        Me.Label35.Text = "1F"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSnowVal
        '
        Me.lblSnowVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSnowVal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSnowVal.Location = New System.Drawing.Point(286, 210)
        Me.lblSnowVal.Name = "lblSnowVal"
        Me.lblSnowVal.Size = New System.Drawing.Size(90, 48)
        Me.lblSnowVal.TabIndex = 53
        Me.lblSnowVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltikei
        '
        Me.lbltikei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltikei.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltikei.Location = New System.Drawing.Point(376, 210)
        Me.lbltikei.Name = "lbltikei"
        Me.lbltikei.Size = New System.Drawing.Size(64, 48)
        Me.lbltikei.TabIndex = 53
        Me.lbltikei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJiban
        '
        Me.lblJiban.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJiban.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJiban.Location = New System.Drawing.Point(440, 210)
        Me.lblJiban.Name = "lblJiban"
        Me.lblJiban.Size = New System.Drawing.Size(89, 48)
        Me.lblJiban.TabIndex = 53
        Me.lblJiban.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKonStc
        '
        Me.lblKonStc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKonStc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKonStc.Location = New System.Drawing.Point(619, 210)
        Me.lblKonStc.Name = "lblKonStc"
        Me.lblKonStc.Size = New System.Drawing.Size(77, 48)
        Me.lblKonStc.TabIndex = 53
        Me.lblKonStc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSt2
        '
        Me.lblSt2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSt2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSt2.Location = New System.Drawing.Point(184, 210)
        Me.lblSt2.Name = "lblSt2"
        Me.lblSt2.Size = New System.Drawing.Size(102, 24)
        Me.lblSt2.TabIndex = 53
        Me.lblSt2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblS2
        '
        Me.lblS2.BackColor = System.Drawing.SystemColors.Control
        Me.lblS2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblS2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblS2.Location = New System.Drawing.Point(81, 210)
        Me.lblS2.Name = "lblS2"
        Me.lblS2.Size = New System.Drawing.Size(103, 24)
        Me.lblS2.TabIndex = 53
        Me.lblS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKeijou2
        '
        Me.lblKeijou2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKeijou2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKeijou2.Location = New System.Drawing.Point(529, 210)
        Me.lblKeijou2.Name = "lblKeijou2"
        Me.lblKeijou2.Size = New System.Drawing.Size(90, 24)
        Me.lblKeijou2.TabIndex = 53
        Me.lblKeijou2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQr2
        '
        Me.lblQr2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQr2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQr2.Location = New System.Drawing.Point(696, 210)
        Me.lblQr2.Name = "lblQr2"
        Me.lblQr2.Size = New System.Drawing.Size(102, 24)
        Me.lblQr2.TabIndex = 53
        Me.lblQr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSt1
        '
        Me.lblSt1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSt1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSt1.Location = New System.Drawing.Point(184, 234)
        Me.lblSt1.Name = "lblSt1"
        Me.lblSt1.Size = New System.Drawing.Size(102, 24)
        Me.lblSt1.TabIndex = 53
        Me.lblSt1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKeijou1
        '
        Me.lblKeijou1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKeijou1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKeijou1.Location = New System.Drawing.Point(529, 234)
        Me.lblKeijou1.Name = "lblKeijou1"
        Me.lblKeijou1.Size = New System.Drawing.Size(90, 24)
        Me.lblKeijou1.TabIndex = 53
        Me.lblKeijou1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQr1
        '
        Me.lblQr1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQr1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQr1.Location = New System.Drawing.Point(696, 234)
        Me.lblQr1.Name = "lblQr1"
        Me.lblQr1.Size = New System.Drawing.Size(102, 24)
        Me.lblQr1.TabIndex = 53
        Me.lblQr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblS1
        '
        Me.lblS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblS1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblS1.Location = New System.Drawing.Point(81, 234)
        Me.lblS1.Name = "lblS1"
        Me.lblS1.Size = New System.Drawing.Size(103, 24)
        Me.lblS1.TabIndex = 53
        Me.lblS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 271)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 192)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "低減係数Ｅの算定"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(345, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 30)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "地盤・地形・基礎"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'linkJiban
        '
        Me.linkJiban.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkJiban.Location = New System.Drawing.Point(384, 48)
        Me.linkJiban.Name = "linkJiban"
        Me.linkJiban.Size = New System.Drawing.Size(141, 24)
        Me.linkJiban.TabIndex = 54
        Me.linkJiban.TabStop = True
        Me.linkJiban.Text = "地盤・地形画面"
        '
        'linkRekka
        '
        Me.linkRekka.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkRekka.Location = New System.Drawing.Point(601, 48)
        Me.linkRekka.Name = "linkRekka"
        Me.linkRekka.Size = New System.Drawing.Size(116, 24)
        Me.linkRekka.TabIndex = 54
        Me.linkRekka.TabStop = True
        Me.linkRekka.Text = "劣化度画面"
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label148.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label148.Location = New System.Drawing.Point(551, 12)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(242, 30)
        Me.Label148.TabIndex = 50
        Me.Label148.Text = "劣化度"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label149.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label149.Location = New System.Drawing.Point(17, 635)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(192, 30)
        Me.Label149.TabIndex = 50
        Me.Label149.Text = "上部構造評点"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(1195, 851)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(346, 48)
        Me.btnSave.TabIndex = 68
        Me.btnSave.Text = "データをExcelに保存"
        '
        'linkWall
        '
        Me.linkWall.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkWall.Location = New System.Drawing.Point(40, 108)
        Me.linkWall.Name = "linkWall"
        Me.linkWall.Size = New System.Drawing.Size(114, 24)
        Me.linkWall.TabIndex = 54
        Me.linkWall.TabStop = True
        Me.linkWall.Text = "壁耐力画面"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(14, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(167, 30)
        Me.Label32.TabIndex = 50
        Me.Label32.Text = "各階壁耐力"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabC_E
        '
        Me.TabC_E.Controls.Add(Me.TabFour)
        Me.TabC_E.Controls.Add(Me.TabHen)
        Me.TabC_E.Location = New System.Drawing.Point(58, 265)
        Me.TabC_E.Name = "TabC_E"
        Me.TabC_E.SelectedIndex = 0
        Me.TabC_E.Size = New System.Drawing.Size(1401, 366)
        Me.TabC_E.TabIndex = 70
        '
        'TabFour
        '
        Me.TabFour.Controls.Add(Me.Label9)
        Me.TabFour.Controls.Add(Me.Label11)
        Me.TabFour.Controls.Add(Me.Label12)
        Me.TabFour.Controls.Add(Me.Label60)
        Me.TabFour.Controls.Add(Me.Label67)
        Me.TabFour.Controls.Add(Me.Label18)
        Me.TabFour.Controls.Add(Me.Label62)
        Me.TabFour.Controls.Add(Me.Label63)
        Me.TabFour.Controls.Add(Me.Label69)
        Me.TabFour.Controls.Add(Me.Label64)
        Me.TabFour.Controls.Add(Me.Label65)
        Me.TabFour.Controls.Add(Me.Label66)
        Me.TabFour.Controls.Add(Me.Label68)
        Me.TabFour.Controls.Add(Me.Label70)
        Me.TabFour.Controls.Add(Me.Label71)
        Me.TabFour.Controls.Add(Me.Label72)
        Me.TabFour.Controls.Add(Me.Label73)
        Me.TabFour.Controls.Add(Me.Label74)
        Me.TabFour.Controls.Add(Me.Label75)
        Me.TabFour.Controls.Add(Me.Label76)
        Me.TabFour.Controls.Add(Me.lblKbQr2)
        Me.TabFour.Controls.Add(Me.lblHaQr2)
        Me.TabFour.Controls.Add(Me.lblKaQr2)
        Me.TabFour.Controls.Add(Me.lblHbQr2)
        Me.TabFour.Controls.Add(Me.lblKbQr1)
        Me.TabFour.Controls.Add(Me.lblHaQr1)
        Me.TabFour.Controls.Add(Me.lblKaQr1)
        Me.TabFour.Controls.Add(Me.lblHbQr1)
        Me.TabFour.Controls.Add(Me.lblHaPw2)
        Me.TabFour.Controls.Add(Me.lblKaPw2)
        Me.TabFour.Controls.Add(Me.lblHbPw2)
        Me.TabFour.Controls.Add(Me.lblKbPw2)
        Me.TabFour.Controls.Add(Me.lblHaPw1)
        Me.TabFour.Controls.Add(Me.lblKaPw1)
        Me.TabFour.Controls.Add(Me.lblHbPw1)
        Me.TabFour.Controls.Add(Me.lblKbPw1)
        Me.TabFour.Controls.Add(Me.lblHbPe1)
        Me.TabFour.Controls.Add(Me.lblKbPe1)
        Me.TabFour.Controls.Add(Me.lblHaPe1)
        Me.TabFour.Controls.Add(Me.lblKaPe1)
        Me.TabFour.Controls.Add(Me.lblHaPe2)
        Me.TabFour.Controls.Add(Me.lblKaPe2)
        Me.TabFour.Controls.Add(Me.lblHbPe2)
        Me.TabFour.Controls.Add(Me.lblKbPe2)
        Me.TabFour.Controls.Add(Me.lblKbP2)
        Me.TabFour.Controls.Add(Me.lblHbP1)
        Me.TabFour.Controls.Add(Me.lblKbP1)
        Me.TabFour.Controls.Add(Me.lblHaP1)
        Me.TabFour.Controls.Add(Me.lblKaP1)
        Me.TabFour.Controls.Add(Me.lblHaP2)
        Me.TabFour.Controls.Add(Me.lblKaP2)
        Me.TabFour.Controls.Add(Me.lblHbP2)
        Me.TabFour.Controls.Add(Me.lblKbJ1)
        Me.TabFour.Controls.Add(Me.lblHbJ1)
        Me.TabFour.Controls.Add(Me.lblKbJ2)
        Me.TabFour.Controls.Add(Me.lblHbJ2)
        Me.TabFour.Controls.Add(Me.lblKaJ2)
        Me.TabFour.Controls.Add(Me.lblHaJ2)
        Me.TabFour.Controls.Add(Me.lblKaJ1)
        Me.TabFour.Controls.Add(Me.lblHaJ1)
        Me.TabFour.Controls.Add(Me.lblYE1)
        Me.TabFour.Controls.Add(Me.lblXE1)
        Me.TabFour.Controls.Add(Me.lblYE2)
        Me.TabFour.Controls.Add(Me.lblXE2)
        Me.TabFour.Controls.Add(Me.Label1)
        Me.TabFour.Controls.Add(Me.Label6)
        Me.TabFour.Controls.Add(Me.Label10)
        Me.TabFour.Controls.Add(Me.Label13)
        Me.TabFour.Controls.Add(Me.Label30)
        Me.TabFour.Controls.Add(Me.lblKbS2)
        Me.TabFour.Controls.Add(Me.lblHaS2)
        Me.TabFour.Controls.Add(Me.lblKaS2)
        Me.TabFour.Controls.Add(Me.lblHbS2)
        Me.TabFour.Controls.Add(Me.lblKbS1)
        Me.TabFour.Controls.Add(Me.lblHaS1)
        Me.TabFour.Controls.Add(Me.lblKaS1)
        Me.TabFour.Controls.Add(Me.lblHbS1)
        Me.TabFour.Location = New System.Drawing.Point(4, 28)
        Me.TabFour.Name = "TabFour"
        Me.TabFour.Size = New System.Drawing.Size(1393, 334)
        Me.TabFour.TabIndex = 0
        Me.TabFour.Text = "耐力要素の配置等による低減係数"
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(128, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 48)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "方向"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(64, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 48)
        Me.Label11.TabIndex = 104
        Me.Label11.Text = "階"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(192, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 48)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "領域"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(64, 96)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(64, 96)
        Me.Label60.TabIndex = 102
        Me.Label60.Text = "2F"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label67.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.Location = New System.Drawing.Point(64, 192)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(64, 96)
        Me.Label67.TabIndex = 105
        Me.Label67.Text = "1F"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(128, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 48)
        Me.Label18.TabIndex = 108
        Me.Label18.Text = "X"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(128, 144)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(64, 48)
        Me.Label62.TabIndex = 109
        Me.Label62.Text = "Y"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label63.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(128, 240)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(64, 48)
        Me.Label63.TabIndex = 106
        Me.Label63.Text = "Y"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label69.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(128, 192)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(64, 48)
        Me.Label69.TabIndex = 107
        Me.Label69.Text = "X"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label64.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(192, 192)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(77, 24)
        Me.Label64.TabIndex = 94
        Me.Label64.Text = "桁行a"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(192, 216)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(77, 24)
        Me.Label65.TabIndex = 95
        Me.Label65.Text = "桁行b"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label66.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(192, 240)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(77, 24)
        Me.Label66.TabIndex = 92
        Me.Label66.Text = "梁間a"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label68.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.Location = New System.Drawing.Point(192, 264)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(77, 24)
        Me.Label68.TabIndex = 93
        Me.Label68.Text = "梁間b"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(409, 48)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(142, 48)
        Me.Label70.TabIndex = 96
        Me.Label70.Text = "必要耐力Qr(kN)"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label71.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.Location = New System.Drawing.Point(551, 48)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(384, 24)
        Me.Label71.TabIndex = 99
        Me.Label71.Text = "保有耐力"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label72.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.Location = New System.Drawing.Point(935, 48)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(140, 48)
        Me.Label72.TabIndex = 100
        Me.Label72.Text = "充足率(Qu/Qr)"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label73.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.Location = New System.Drawing.Point(551, 72)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(128, 24)
        Me.Label73.TabIndex = 97
        Me.Label73.Text = "Qw(kN)"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label74.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.Location = New System.Drawing.Point(679, 72)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(128, 24)
        Me.Label74.TabIndex = 98
        Me.Label74.Text = "Qe(kN)"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(807, 72)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(128, 24)
        Me.Label75.TabIndex = 110
        Me.Label75.Text = "Qu(kN)"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label76.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.Location = New System.Drawing.Point(1075, 48)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(154, 48)
        Me.Label76.TabIndex = 122
        Me.Label76.Text = "低減係数eKfl"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKbQr2
        '
        Me.lblKbQr2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbQr2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbQr2.Location = New System.Drawing.Point(409, 120)
        Me.lblKbQr2.Name = "lblKbQr2"
        Me.lblKbQr2.Size = New System.Drawing.Size(142, 24)
        Me.lblKbQr2.TabIndex = 123
        Me.lblKbQr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHaQr2
        '
        Me.lblHaQr2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaQr2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaQr2.Location = New System.Drawing.Point(409, 144)
        Me.lblHaQr2.Name = "lblHaQr2"
        Me.lblHaQr2.Size = New System.Drawing.Size(142, 24)
        Me.lblHaQr2.TabIndex = 120
        Me.lblHaQr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKaQr2
        '
        Me.lblKaQr2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaQr2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaQr2.Location = New System.Drawing.Point(409, 96)
        Me.lblKaQr2.Name = "lblKaQr2"
        Me.lblKaQr2.Size = New System.Drawing.Size(142, 24)
        Me.lblKaQr2.TabIndex = 121
        Me.lblKaQr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHbQr2
        '
        Me.lblHbQr2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbQr2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbQr2.Location = New System.Drawing.Point(409, 168)
        Me.lblHbQr2.Name = "lblHbQr2"
        Me.lblHbQr2.Size = New System.Drawing.Size(142, 24)
        Me.lblHbQr2.TabIndex = 124
        Me.lblHbQr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKbQr1
        '
        Me.lblKbQr1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbQr1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbQr1.Location = New System.Drawing.Point(409, 216)
        Me.lblKbQr1.Name = "lblKbQr1"
        Me.lblKbQr1.Size = New System.Drawing.Size(142, 24)
        Me.lblKbQr1.TabIndex = 127
        Me.lblKbQr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHaQr1
        '
        Me.lblHaQr1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaQr1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaQr1.Location = New System.Drawing.Point(409, 240)
        Me.lblHaQr1.Name = "lblHaQr1"
        Me.lblHaQr1.Size = New System.Drawing.Size(142, 24)
        Me.lblHaQr1.TabIndex = 128
        Me.lblHaQr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKaQr1
        '
        Me.lblKaQr1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaQr1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaQr1.Location = New System.Drawing.Point(409, 192)
        Me.lblKaQr1.Name = "lblKaQr1"
        Me.lblKaQr1.Size = New System.Drawing.Size(142, 24)
        Me.lblKaQr1.TabIndex = 125
        Me.lblKaQr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHbQr1
        '
        Me.lblHbQr1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbQr1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbQr1.Location = New System.Drawing.Point(409, 264)
        Me.lblHbQr1.Name = "lblHbQr1"
        Me.lblHbQr1.Size = New System.Drawing.Size(142, 24)
        Me.lblHbQr1.TabIndex = 126
        Me.lblHbQr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHaPw2
        '
        Me.lblHaPw2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaPw2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaPw2.Location = New System.Drawing.Point(551, 144)
        Me.lblHaPw2.Name = "lblHaPw2"
        Me.lblHaPw2.Size = New System.Drawing.Size(128, 24)
        Me.lblHaPw2.TabIndex = 113
        Me.lblHaPw2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKaPw2
        '
        Me.lblKaPw2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaPw2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaPw2.Location = New System.Drawing.Point(551, 96)
        Me.lblKaPw2.Name = "lblKaPw2"
        Me.lblKaPw2.Size = New System.Drawing.Size(128, 24)
        Me.lblKaPw2.TabIndex = 114
        Me.lblKaPw2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHbPw2
        '
        Me.lblHbPw2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbPw2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
