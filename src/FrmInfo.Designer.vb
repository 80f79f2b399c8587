<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInfo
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
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPlace = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPlace2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.lblWareki = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMonth = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTiku = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbFlCnt = New System.Windows.Forms.ComboBox()
        Me.chkFlJudge = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbSiyou = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbYane = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTiikiZ = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbJiban = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbKeijou1 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbKeijou2 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbKeijou3 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSnowH = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSnowVal = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbKonStc = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbKiso = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbYuka = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbSindan = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbKeisan = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbNeedTHouhou = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbZoukai = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtZoukaiYear = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtBairitu = New System.Windows.Forms.TextBox()
        Me.chkFlSonota = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbSonotaT = New System.Windows.Forms.ComboBox()
        Me.chkFlMukX1 = New System.Windows.Forms.CheckBox()
        Me.txtAwX1 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.chkFlMukY1 = New System.Windows.Forms.CheckBox()
        Me.txtAwY1 = New System.Windows.Forms.TextBox()
        Me.chkFlMukX2 = New System.Windows.Forms.CheckBox()
        Me.txtAwX2 = New System.Windows.Forms.TextBox()
        Me.chkFlMukY2 = New System.Windows.Forms.CheckBox()
        Me.txtAwY2 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtChouName = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtNyuName = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtSoudanNo2 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtKenName = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtSoudanNo3 = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 22)
        Me.Label1.Text = "物件名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.TabIndex = 0
        '
        'txtName
        '
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.Location = New System.Drawing.Point(175, 20)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(300, 22)
        Me.txtName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 22)
        Me.Label2.Text = "所在地"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.TabIndex = 2
        '
        'txtPlace
        '
        Me.txtPlace.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtPlace.Location = New System.Drawing.Point(175, 50)
        Me.txtPlace.Name = "txtPlace"
        Me.txtPlace.Size = New System.Drawing.Size(300, 22)
        Me.txtPlace.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 22)
        Me.Label3.Text = "所在地（ふりがな）"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.TabIndex = 4
        '
        'txtPlace2
        '
        Me.txtPlace2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtPlace2.Location = New System.Drawing.Point(175, 80)
        Me.txtPlace2.Name = "txtPlace2"
        Me.txtPlace2.Size = New System.Drawing.Size(300, 22)
        Me.txtPlace2.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 22)
        Me.Label4.Text = "建築年（西暦）"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.TabIndex = 6
        '
        'txtYear
        '
        Me.txtYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtYear.Location = New System.Drawing.Point(175, 110)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(60, 22)
        Me.txtYear.TabIndex = 7
        '
        'lblWareki
        '
        Me.lblWareki.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWareki.Location = New System.Drawing.Point(245, 110)
        Me.lblWareki.Name = "lblWareki"
        Me.lblWareki.Size = New System.Drawing.Size(120, 22)
        Me.lblWareki.Text = ""
        Me.lblWareki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWareki.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 22)
        Me.Label5.Text = "建築月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.TabIndex = 9
        '
        'txtMonth
        '
        Me.txtMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMonth.Location = New System.Drawing.Point(175, 140)
        Me.txtMonth.Name = "txtMonth"
        Me.txtMonth.Size = New System.Drawing.Size(40, 22)
        Me.txtMonth.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 22)
        Me.Label6.Text = "築年数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.TabIndex = 11
        '
        'txtTiku
        '
        Me.txtTiku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTiku.Location = New System.Drawing.Point(175, 170)
        Me.txtTiku.Name = "txtTiku"
        Me.txtTiku.Size = New System.Drawing.Size(60, 22)
        Me.txtTiku.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(240, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 22)
        Me.Label7.Text = "年"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 22)
        Me.Label8.Text = "階数"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.TabIndex = 14
        '
        'cmbFlCnt
        '
        Me.cmbFlCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFlCnt.Location = New System.Drawing.Point(175, 200)
        Me.cmbFlCnt.Name = "cmbFlCnt"
        Me.cmbFlCnt.Size = New System.Drawing.Size(120, 23)
        Me.cmbFlCnt.Items.AddRange(New Object() {"平屋建て", "2階建て"})
        Me.cmbFlCnt.TabIndex = 15
        '
        'chkFlJudge
        '
        Me.chkFlJudge.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkFlJudge.Location = New System.Drawing.Point(310, 200)
        Me.chkFlJudge.Name = "chkFlJudge"
        Me.chkFlJudge.Size = New System.Drawing.Size(160, 22)
        Me.chkFlJudge.Text = "2階の判定を行う"
        Me.chkFlJudge.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 230)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 22)
        Me.Label9.Text = "仕様"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.TabIndex = 17
        '
        'cmbSiyou
        '
        Me.cmbSiyou.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSiyou.Location = New System.Drawing.Point(175, 230)
        Me.cmbSiyou.Name = "cmbSiyou"
        Me.cmbSiyou.Size = New System.Drawing.Size(150, 23)
        Me.cmbSiyou.Items.AddRange(New Object() {"軽い建物", "重い建物", "非常に重い建物"})
        Me.cmbSiyou.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 260)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 22)
        Me.Label10.Text = "屋根"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.TabIndex = 19
        '
        'cmbYane
        '
        Me.cmbYane.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYane.Location = New System.Drawing.Point(175, 260)
        Me.cmbYane.Name = "cmbYane"
        Me.cmbYane.Size = New System.Drawing.Size(150, 23)
        Me.cmbYane.Items.AddRange(New Object() {"軽い屋根", "重い屋根", "非常に重い屋根"})
        Me.cmbYane.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 290)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 22)
        Me.Label11.Text = "地域係数Ｚ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.TabIndex = 21
        '
        'txtTiikiZ
        '
        Me.txtTiikiZ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTiikiZ.Location = New System.Drawing.Point(175, 290)
        Me.txtTiikiZ.Name = "txtTiikiZ"
        Me.txtTiikiZ.Size = New System.Drawing.Size(60, 22)
        Me.txtTiikiZ.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(20, 320)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 22)
        Me.Label12.Text = "地盤"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.TabIndex = 23
        '
        'cmbJiban
        '
        Me.cmbJiban.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJiban.Location = New System.Drawing.Point(175, 320)
        Me.cmbJiban.Name = "cmbJiban"
        Me.cmbJiban.Size = New System.Drawing.Size(150, 23)
        Me.cmbJiban.Items.AddRange(New Object() {"第1種地盤", "第2種地盤", "第3種地盤"})
        Me.cmbJiban.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 350)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 22)
        Me.Label13.Text = "建物の形状（X方向）"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.TabIndex = 25
        '
        'cmbKeijou1
        '
        Me.cmbKeijou1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeijou1.Location = New System.Drawing.Point(175, 350)
        Me.cmbKeijou1.Name = "cmbKeijou1"
        Me.cmbKeijou1.Size = New System.Drawing.Size(300, 23)
        Me.cmbKeijou1.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 380)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 22)
        Me.Label14.Text = "建物の形状（Y方向）"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.TabIndex = 27
        '
        'cmbKeijou2
        '
        Me.cmbKeijou2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeijou2.Location = New System.Drawing.Point(175, 380)
        Me.cmbKeijou2.Name = "cmbKeijou2"
        Me.cmbKeijou2.Size = New System.Drawing.Size(300, 23)
        Me.cmbKeijou2.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(20, 410)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 22)
        Me.Label15.Text = "建物の形状（両方向）"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.TabIndex = 29
        '
        'cmbKeijou3
        '
        Me.cmbKeijou3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeijou3.Location = New System.Drawing.Point(175, 410)
        Me.cmbKeijou3.Name = "cmbKeijou3"
        Me.cmbKeijou3.Size = New System.Drawing.Size(300, 23)
        Me.cmbKeijou3.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(20, 440)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 22)
        Me.Label16.Text = "積雪深（ｍ）"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.TabIndex = 31
        '
        'txtSnowH
        '
        Me.txtSnowH.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSnowH.Location = New System.Drawing.Point(175, 440)
        Me.txtSnowH.Name = "txtSnowH"
        Me.txtSnowH.Size = New System.Drawing.Size(60, 22)
        Me.txtSnowH.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(20, 470)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 22)
        Me.Label17.Text = "積雪荷重"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.TabIndex = 33
        '
        'txtSnowVal
        '
        Me.txtSnowVal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSnowVal.Location = New System.Drawing.Point(175, 470)
        Me.txtSnowVal.Name = "txtSnowVal"
        Me.txtSnowVal.Size = New System.Drawing.Size(60, 22)
        Me.txtSnowVal.TabIndex = 34
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(20, 500)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 22)
        Me.Label18.Text = "構造"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.TabIndex = 35
        '
        'cmbKonStc
        '
        Me.cmbKonStc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKonStc.DropDownWidth = 420
        Me.cmbKonStc.Location = New System.Drawing.Point(175, 500)
        Me.cmbKonStc.Name = "cmbKonStc"
        Me.cmbKonStc.Size = New System.Drawing.Size(300, 23)
        Me.cmbKonStc.TabIndex = 36
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(20, 530)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 22)
        Me.Label19.Text = "基礎"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.TabIndex = 37
        '
        'cmbKiso
        '
        Me.cmbKiso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKiso.DropDownWidth = 900
        Me.cmbKiso.Location = New System.Drawing.Point(175, 530)
        Me.cmbKiso.Name = "cmbKiso"
        Me.cmbKiso.Size = New System.Drawing.Size(300, 23)
        Me.cmbKiso.TabIndex = 38
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(20, 560)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 22)
        Me.Label20.Text = "床仕様"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.TabIndex = 39
        '
        'cmbYuka
        '
        Me.cmbYuka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYuka.Location = New System.Drawing.Point(175, 560)
        Me.cmbYuka.Name = "cmbYuka"
        Me.cmbYuka.Size = New System.Drawing.Size(300, 23)
        Me.cmbYuka.TabIndex = 40
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(500, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 22)
        Me.Label21.Text = "診断"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.TabIndex = 41
        '
        'cmbSindan
        '
        Me.cmbSindan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSindan.Location = New System.Drawing.Point(655, 20)
        Me.cmbSindan.Name = "cmbSindan"
        Me.cmbSindan.Size = New System.Drawing.Size(150, 23)
        Me.cmbSindan.Items.AddRange(New Object() {"在来軸組構法", "伝統構法", "枠組壁構法"})
        Me.cmbSindan.TabIndex = 42
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(500, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 22)
        Me.Label22.Text = "計算方法"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.TabIndex = 43
        '
        'cmbKeisan
        '
        Me.cmbKeisan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeisan.Location = New System.Drawing.Point(655, 50)
        Me.cmbKeisan.Name = "cmbKeisan"
        Me.cmbKeisan.Size = New System.Drawing.Size(150, 23)
        Me.cmbKeisan.Items.AddRange(New Object() {"4分割法", "偏心率"})
        Me.cmbKeisan.TabIndex = 44
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(500, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 22)
        Me.Label23.Text = "必要耐力算定方法"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.TabIndex = 45
        '
        'cmbNeedTHouhou
        '
        Me.cmbNeedTHouhou.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNeedTHouhou.Location = New System.Drawing.Point(655, 80)
        Me.cmbNeedTHouhou.Name = "cmbNeedTHouhou"
        Me.cmbNeedTHouhou.Size = New System.Drawing.Size(150, 23)
        Me.cmbNeedTHouhou.TabIndex = 46
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(500, 110)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 22)
        Me.Label24.Text = "増改築"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.TabIndex = 47
        '
        'cmbZoukai
        '
        Me.cmbZoukai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZoukai.Location = New System.Drawing.Point(655, 110)
        Me.cmbZoukai.Name = "cmbZoukai"
        Me.cmbZoukai.Size = New System.Drawing.Size(80, 23)
        Me.cmbZoukai.Items.AddRange(New Object() {"無し", "有り"})
        Me.cmbZoukai.TabIndex = 48
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(500, 140)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 22)
        Me.Label25.Text = "増改築年（西暦）"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.TabIndex = 49
        '
        'txtZoukaiYear
        '
        Me.txtZoukaiYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZoukaiYear.Location = New System.Drawing.Point(655, 140)
        Me.txtZoukaiYear.Name = "txtZoukaiYear"
        Me.txtZoukaiYear.Size = New System.Drawing.Size(60, 22)
        Me.txtZoukaiYear.TabIndex = 50
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(500, 170)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 22)
        Me.Label26.Text = "図面倍率"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.TabIndex = 51
        '
        'txtBairitu
        '
        Me.txtBairitu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBairitu.Location = New System.Drawing.Point(655, 170)
        Me.txtBairitu.Name = "txtBairitu"
        Me.txtBairitu.Size = New System.Drawing.Size(60, 22)
        Me.txtBairitu.TabIndex = 52
        '
        'chkFlSonota
        '
        Me.chkFlSonota.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkFlSonota.Location = New System.Drawing.Point(530, 200)
        Me.chkFlSonota.Name = "chkFlSonota"
        Me.chkFlSonota.Size = New System.Drawing.Size(300, 22)
        Me.chkFlSonota.Text = "その他の耐震要素を考慮する"
        Me.chkFlSonota.TabIndex = 53
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(500, 230)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 22)
        Me.Label27.Text = "その他の耐震要素"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.TabIndex = 54
        '
        'cmbSonotaT
        '
        Me.cmbSonotaT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSonotaT.Location = New System.Drawing.Point(655, 230)
        Me.cmbSonotaT.Name = "cmbSonotaT"
        Me.cmbSonotaT.Size = New System.Drawing.Size(150, 23)
        Me.cmbSonotaT.Items.AddRange(New Object() {"壁の積算", "割り戻し率"})
        Me.cmbSonotaT.TabIndex = 55
        '
        'chkFlMukX1
        '
        Me.chkFlMukX1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkFlMukX1.Location = New System.Drawing.Point(530, 260)
        Me.chkFlMukX1.Name = "chkFlMukX1"
        Me.chkFlMukX1.Size = New System.Drawing.Size(120, 22)
        Me.chkFlMukX1.Text = "1階X方向"
        Me.chkFlMukX1.TabIndex = 56
        '
        'txtAwX1
        '
        Me.txtAwX1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAwX1.Location = New System.Drawing.Point(655, 260)
        Me.txtAwX1.Name = "txtAwX1"
        Me.txtAwX1.Size = New System.Drawing.Size(60, 22)
        Me.txtAwX1.TabIndex = 57
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(725, 260)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 22)
        Me.Label28.Text = "割り戻し率 Aw"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.TabIndex = 58
        '
        'chkFlMukY1
        '
        Me.chkFlMukY1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkFlMukY1.Location = New System.Drawing.Point(530, 290)
        Me.chkFlMukY1.Name = "chkFlMukY1"
        Me.chkFlMukY1.Size = New System.Drawing.Size(120, 22)
        Me.chkFlMukY1.Text = "1階Y方向"
        Me.chkFlMukY1.TabIndex = 59
        '
        'txtAwY1
        '
        Me.txtAwY1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAwY1.Location = New System.Drawing.Point(655, 290)
        Me.txtAwY1.Name = "txtAwY1"
        Me.txtAwY1.Size = New System.Drawing.Size(60, 22)
        Me.txtAwY1.TabIndex = 60
        '
        'chkFlMukX2
        '
        Me.chkFlMukX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkFlMukX2.Location = New System.Drawing.Point(530, 320)
        Me.chkFlMukX2.Name = "chkFlMukX2"
        Me.chkFlMukX2.Size = New System.Drawing.Size(120, 22)
        Me.chkFlMukX2.Text = "2階X方向"
        Me.chkFlMukX2.TabIndex = 61
        '
        'txtAwX2
        '
        Me.txtAwX2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAwX2.Location = New System.Drawing.Point(655, 320)
        Me.txtAwX2.Name = "txtAwX2"
        Me.txtAwX2.Size = New System.Drawing.Size(60, 22)
        Me.txtAwX2.TabIndex = 62
        '
        'chkFlMukY2
        '
        Me.chkFlMukY2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkFlMukY2.Location = New System.Drawing.Point(530, 350)
        Me.chkFlMukY2.Name = "chkFlMukY2"
        Me.chkFlMukY2.Size = New System.Drawing.Size(120, 22)
        Me.chkFlMukY2.Text = "2階Y方向"
        Me.chkFlMukY2.TabIndex = 63
        '
        'txtAwY2
        '
        Me.txtAwY2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAwY2.Location = New System.Drawing.Point(655, 350)
        Me.txtAwY2.Name = "txtAwY2"
        Me.txtAwY2.Size = New System.Drawing.Size(60, 22)
        Me.txtAwY2.TabIndex = 64
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(500, 380)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 22)
        Me.Label29.Text = "調査者名"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.TabIndex = 65
        '
        'txtChouName
        '
        Me.txtChouName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtChouName.Location = New System.Drawing.Point(655, 380)
        Me.txtChouName.Name = "txtChouName"
        Me.txtChouName.Size = New System.Drawing.Size(200, 22)
        Me.txtChouName.TabIndex = 66
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(500, 410)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 22)
        Me.Label30.Text = "入力者名"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.TabIndex = 67
        '
        'txtNyuName
        '
        Me.txtNyuName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtNyuName.Location = New System.Drawing.Point(655, 410)
        Me.txtNyuName.Name = "txtNyuName"
        Me.txtNyuName.Size = New System.Drawing.Size(200, 22)
        Me.txtNyuName.TabIndex = 68
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(500, 440)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 22)
        Me.Label31.Text = "入力者 相談士No."
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.TabIndex = 69
        '
        'txtSoudanNo2
        '
        Me.txtSoudanNo2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSoudanNo2.Location = New System.Drawing.Point(655, 440)
        Me.txtSoudanNo2.Name = "txtSoudanNo2"
        Me.txtSoudanNo2.Size = New System.Drawing.Size(80, 22)
        Me.txtSoudanNo2.TabIndex = 70
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(500, 470)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 22)
        Me.Label32.Text = "検査者名"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.TabIndex = 71
        '
        'txtKenName
        '
        Me.txtKenName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenName.Location = New System.Drawing.Point(655, 470)
        Me.txtKenName.Name = "txtKenName"
        Me.txtKenName.Size = New System.Drawing.Size(200, 22)
        Me.txtKenName.TabIndex = 72
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(500, 500)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 22)
        Me.Label33.Text = "検査者 相談士No."
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label33.TabIndex = 73
        '
        'txtSoudanNo3
        '
        Me.txtSoudanNo3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSoudanNo3.Location = New System.Drawing.Point(655, 500)
        Me.txtSoudanNo3.Name = "txtSoudanNo3"
        Me.txtSoudanNo3.Size = New System.Drawing.Size(80, 22)
        Me.txtSoudanNo3.TabIndex = 74
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(560, 590)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(213, 40)
        Me.btnSave.Text = "データを保存して終了"
        Me.btnSave.TabIndex = 75
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(784, 590)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(146, 40)
        Me.btnClose.Text = "キャンセル"
        Me.btnClose.TabIndex = 76
        '
        'FrmInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(960, 650)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtSoudanNo3)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.txtKenName)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.txtSoudanNo2)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtNyuName)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtChouName)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtAwY2)
        Me.Controls.Add(Me.chkFlMukY2)
        Me.Controls.Add(Me.txtAwX2)
        Me.Controls.Add(Me.chkFlMukX2)
        Me.Controls.Add(Me.txtAwY1)
        Me.Controls.Add(Me.chkFlMukY1)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txtAwX1)
        Me.Controls.Add(Me.chkFlMukX1)
        Me.Controls.Add(Me.cmbSonotaT)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.chkFlSonota)
        Me.Controls.Add(Me.txtBairitu)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtZoukaiYear)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cmbZoukai)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cmbNeedTHouhou)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cmbKeisan)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cmbSindan)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cmbYuka)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cmbKiso)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cmbKonStc)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtSnowVal)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtSnowH)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmbKeijou3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmbKeijou2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmbKeijou1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbJiban)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtTiikiZ)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmbYane)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmbSiyou)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.chkFlJudge)
        Me.Controls.Add(Me.cmbFlCnt)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtTiku)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtMonth)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblWareki)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPlace2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPlace)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "建物概要"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPlace2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents lblWareki As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMonth As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTiku As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbFlCnt As System.Windows.Forms.ComboBox
    Friend WithEvents chkFlJudge As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbSiyou As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbYane As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTiikiZ As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbJiban As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbKeijou1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbKeijou2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbKeijou3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSnowH As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtSnowVal As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbKonStc As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbKiso As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbYuka As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbSindan As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbKeisan As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbNeedTHouhou As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbZoukai As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtZoukaiYear As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtBairitu As System.Windows.Forms.TextBox
    Friend WithEvents chkFlSonota As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbSonotaT As System.Windows.Forms.ComboBox
    Friend WithEvents chkFlMukX1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAwX1 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chkFlMukY1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAwY1 As System.Windows.Forms.TextBox
    Friend WithEvents chkFlMukX2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAwX2 As System.Windows.Forms.TextBox
    Friend WithEvents chkFlMukY2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAwY2 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtChouName As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtNyuName As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtSoudanNo2 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtKenName As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtSoudanNo3 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
