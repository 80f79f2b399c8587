Partial Class FrmReport
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label103.Size = New System.Drawing.Size(89, 24)
        Me.Label103.TabIndex = 102
        Me.Label103.Text = "検収者名"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGenChouName
        '
        Me.txtGenChouName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGenChouName.Location = New System.Drawing.Point(141, 137)
        Me.txtGenChouName.Name = "txtGenChouName"
        Me.txtGenChouName.ReadOnly = True
        Me.txtGenChouName.Size = New System.Drawing.Size(332, 25)
        Me.txtGenChouName.TabIndex = 99
        Me.txtGenChouName.TabStop = False
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.Location = New System.Drawing.Point(13, 137)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(115, 24)
        Me.Label101.TabIndex = 101
        Me.Label101.Text = "現場調査者"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGenchouNo
        '
        Me.txtGenchouNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGenchouNo.Location = New System.Drawing.Point(487, 137)
        Me.txtGenchouNo.Name = "txtGenchouNo"
        Me.txtGenchouNo.ReadOnly = True
        Me.txtGenchouNo.Size = New System.Drawing.Size(102, 25)
        Me.txtGenchouNo.TabIndex = 97
        Me.txtGenchouNo.TabStop = False
        '
        'txtKenshuNo
        '
        Me.txtKenshuNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenshuNo.Location = New System.Drawing.Point(487, 173)
        Me.txtKenshuNo.Name = "txtKenshuNo"
        Me.txtKenshuNo.ReadOnly = True
        Me.txtKenshuNo.Size = New System.Drawing.Size(102, 25)
        Me.txtKenshuNo.TabIndex = 98
        Me.txtKenshuNo.TabStop = False
        '
        'txtChouName
        '
        Me.txtChouName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtChouName.Location = New System.Drawing.Point(153, 252)
        Me.txtChouName.Name = "txtChouName"
        Me.txtChouName.Size = New System.Drawing.Size(244, 25)
        Me.txtChouName.TabIndex = 3
        Me.txtChouName.TabStop = False
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(25, 252)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(116, 24)
        Me.Label33.TabIndex = 86
        Me.Label33.Text = "現場調査者"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label114.Location = New System.Drawing.Point(487, 78)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(102, 19)
        Me.Label114.TabIndex = 85
        Me.Label114.Text = "相談士番号"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSoudanNo1
        '
        Me.txtSoudanNo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSoudanNo1.Location = New System.Drawing.Point(487, 101)
        Me.txtSoudanNo1.MaxLength = 6
        Me.txtSoudanNo1.Name = "txtSoudanNo1"
        Me.txtSoudanNo1.ReadOnly = True
        Me.txtSoudanNo1.Size = New System.Drawing.Size(102, 25)
        Me.txtSoudanNo1.TabIndex = 4
        Me.txtSoudanNo1.TabStop = False
        '
        'txtSoudanNo2
        '
        Me.txtSoudanNo2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSoudanNo2.Location = New System.Drawing.Point(537, 288)
        Me.txtSoudanNo2.MaxLength = 6
        Me.txtSoudanNo2.Name = "txtSoudanNo2"
        Me.txtSoudanNo2.Size = New System.Drawing.Size(167, 25)
        Me.txtSoudanNo2.TabIndex = 6
        Me.txtSoudanNo2.TabStop = False
        Me.txtSoudanNo2.Visible = False
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label137.Location = New System.Drawing.Point(409, 288)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(116, 24)
        Me.Label137.TabIndex = 87
        Me.Label137.Text = "相談士番号"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label137.Visible = False
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label138.Location = New System.Drawing.Point(25, 288)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(116, 24)
        Me.Label138.TabIndex = 84
        Me.Label138.Text = "診断者"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label138.Visible = False
        '
        'txtNyuName
        '
        Me.txtNyuName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtNyuName.Location = New System.Drawing.Point(153, 288)
        Me.txtNyuName.Name = "txtNyuName"
        Me.txtNyuName.Size = New System.Drawing.Size(244, 25)
        Me.txtNyuName.TabIndex = 5
        Me.txtNyuName.TabStop = False
        Me.txtNyuName.Visible = False
        '
        'cmbHokyoPlan
        '
        Me.cmbHokyoPlan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbHokyoPlan.Items.AddRange(New Object() {"1.補強に前向き", "2.補強に消極的", "3.どちらともいえない"})
        Me.cmbHokyoPlan.Location = New System.Drawing.Point(141, 65)
        Me.cmbHokyoPlan.Name = "cmbHokyoPlan"
        Me.cmbHokyoPlan.Size = New System.Drawing.Size(339, 28)
        Me.cmbHokyoPlan.TabIndex = 2
        '
        'dtSindanDate
        '
        Me.dtSindanDate.Location = New System.Drawing.Point(141, 24)
        Me.dtSindanDate.Name = "dtSindanDate"
        Me.dtSindanDate.Size = New System.Drawing.Size(179, 25)
        Me.dtSindanDate.TabIndex = 0
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label113.Location = New System.Drawing.Point(13, 24)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(115, 24)
        Me.Label113.TabIndex = 79
        Me.Label113.Text = "診断年月日"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.Location = New System.Drawing.Point(13, 55)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(115, 46)
        Me.Label117.TabIndex = 79
        Me.Label117.Text = "補強計画への意向"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtHoukokuDate
        '
        Me.dtHoukokuDate.Location = New System.Drawing.Point(499, 24)
        Me.dtHoukokuDate.Name = "dtHoukokuDate"
        Me.dtHoukokuDate.Size = New System.Drawing.Size(180, 25)
        Me.dtHoukokuDate.TabIndex = 1
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label121.Location = New System.Drawing.Point(371, 24)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(116, 24)
        Me.Label121.TabIndex = 79
        Me.Label121.Text = "調査年月日"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label139
        '
        Me.Label139.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label139.Location = New System.Drawing.Point(409, 324)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(116, 24)
        Me.Label139.TabIndex = 87
        Me.Label139.Text = "相談士番号"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label139.Visible = False
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label140.Location = New System.Drawing.Point(25, 324)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(116, 24)
        Me.Label140.TabIndex = 84
        Me.Label140.Text = "検収者"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label140.Visible = False
        '
        'txtKenName
        '
        Me.txtKenName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenName.Location = New System.Drawing.Point(153, 324)
        Me.txtKenName.Name = "txtKenName"
        Me.txtKenName.Size = New System.Drawing.Size(244, 25)
        Me.txtKenName.TabIndex = 7
        Me.txtKenName.TabStop = False
        Me.txtKenName.Visible = False
        '
        'txtSoudanNo3
        '
        Me.txtSoudanNo3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSoudanNo3.Location = New System.Drawing.Point(537, 324)
        Me.txtSoudanNo3.MaxLength = 6
        Me.txtSoudanNo3.Name = "txtSoudanNo3"
        Me.txtSoudanNo3.Size = New System.Drawing.Size(167, 25)
        Me.txtSoudanNo3.TabIndex = 8
        Me.txtSoudanNo3.TabStop = False
        Me.txtSoudanNo3.Visible = False
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label120.Location = New System.Drawing.Point(589, 77)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(102, 24)
        Me.Label120.TabIndex = 85
        Me.Label120.Text = "シリアルNo."
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtSindanCompany)
        Me.TabPage2.Controls.Add(Me.Label151)
        Me.TabPage2.Controls.Add(Me.txtSindanAddress)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label153)
        Me.TabPage2.Controls.Add(Me.txtSindanYuubin)
        Me.TabPage2.Controls.Add(Me.txtSindanTel)
        Me.TabPage2.Controls.Add(Me.Label116)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(736, 214)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "診断者情報2"
        '
        'txtSindanCompany
        '
        Me.txtSindanCompany.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanCompany.Location = New System.Drawing.Point(141, 24)
        Me.txtSindanCompany.Name = "txtSindanCompany"
        Me.txtSindanCompany.ReadOnly = True
        Me.txtSindanCompany.Size = New System.Drawing.Size(435, 25)
        Me.txtSindanCompany.TabIndex = 87
        Me.txtSindanCompany.TabStop = False
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label151.Location = New System.Drawing.Point(13, 24)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(115, 24)
        Me.Label151.TabIndex = 88
        Me.Label151.Text = "所有者会社"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanAddress
        '
        Me.txtSindanAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanAddress.Location = New System.Drawing.Point(141, 96)
        Me.txtSindanAddress.Multiline = True
        Me.txtSindanAddress.Name = "txtSindanAddress"
        Me.txtSindanAddress.ReadOnly = True
        Me.txtSindanAddress.Size = New System.Drawing.Size(435, 60)
        Me.txtSindanAddress.TabIndex = 7
        Me.txtSindanAddress.TabStop = False
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 108)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(115, 24)
        Me.Label22.TabIndex = 81
        Me.Label22.Text = "所有者住所"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label153
        '
        Me.Label153.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label153.Location = New System.Drawing.Point(13, 60)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(115, 24)
        Me.Label153.TabIndex = 79
        Me.Label153.Text = "所有者〒"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanYuubin
        '
        Me.txtSindanYuubin.Location = New System.Drawing.Point(141, 60)
        Me.txtSindanYuubin.Name = "txtSindanYuubin"
        Me.txtSindanYuubin.ReadOnly = True
        Me.txtSindanYuubin.Size = New System.Drawing.Size(115, 25)
        Me.txtSindanYuubin.TabIndex = 6
        Me.txtSindanYuubin.TabStop = False
        '
        'txtSindanTel
        '
        Me.txtSindanTel.Location = New System.Drawing.Point(371, 60)
        Me.txtSindanTel.Name = "txtSindanTel"
        Me.txtSindanTel.ReadOnly = True
        Me.txtSindanTel.Size = New System.Drawing.Size(205, 25)
        Me.txtSindanTel.TabIndex = 6
        Me.txtSindanTel.TabStop = False
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.Location = New System.Drawing.Point(269, 60)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(90, 24)
        Me.Label116.TabIndex = 79
        Me.Label116.Text = "TEL"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label106.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label106.Location = New System.Drawing.Point(17, 830)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(34, 98)
        Me.Label106.TabIndex = 50
        Me.Label106.Text = "所見 補強 "
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSonota
        '
        Me.txtSonota.Font = New System.Drawing.Font("MS UI Gothic", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSonota.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSonota.Location = New System.Drawing.Point(69, 827)
        Me.txtSonota.Multiline = True
        Me.txtSonota.Name = "txtSonota"
        Me.txtSonota.ReadOnly = True
        Me.txtSonota.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSonota.Size = New System.Drawing.Size(1114, 191)
        Me.txtSonota.TabIndex = 2
        Me.txtSonota.TabStop = False
        '
        'btnPreview
        '
        Me.btnPreview.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(1195, 911)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(346, 48)
        Me.btnPreview.TabIndex = 68
        Me.btnPreview.Text = "印刷プレビュー ・ 印刷"
        '
        'linkDraw
        '
        Me.linkDraw.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkDraw.Location = New System.Drawing.Point(373, 108)
        Me.linkDraw.Name = "linkDraw"
        Me.linkDraw.Size = New System.Drawing.Size(51, 24)
        Me.linkDraw.TabIndex = 341
        Me.linkDraw.TabStop = True
        Me.linkDraw.Text = "伏図"
        '
        'txtBairitu
        '
        Me.txtBairitu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBairitu.Location = New System.Drawing.Point(474, 108)
        Me.txtBairitu.MaxLength = 2
        Me.txtBairitu.Name = "txtBairitu"
        Me.txtBairitu.Size = New System.Drawing.Size(64, 25)
        Me.txtBairitu.TabIndex = 338
        Me.txtBairitu.TabStop = False
        Me.txtBairitu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label123.Location = New System.Drawing.Point(424, 108)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(50, 24)
        Me.Label123.TabIndex = 342
        Me.Label123.Text = "倍率="
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.SystemColors.Control
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label125.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label125.Location = New System.Drawing.Point(346, 96)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(206, 38)
        Me.Label125.TabIndex = 53
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label124.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label124.Location = New System.Drawing.Point(346, 72)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(206, 30)
        Me.Label124.TabIndex = 50
        Me.Label124.Text = "伏図確認"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label136.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label136.Location = New System.Drawing.Point(552, 72)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(242, 30)
        Me.Label136.TabIndex = 50
        Me.Label136.Text = "床仕様"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'linkShoken
        '
        Me.linkShoken.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkShoken.Location = New System.Drawing.Point(14, 932)
        Me.linkShoken.Name = "linkShoken"
        Me.linkShoken.Size = New System.Drawing.Size(48, 20)
        Me.linkShoken.TabIndex = 357
        Me.linkShoken.TabStop = True
        Me.linkShoken.Text = "入力"
        '
        'lblteisuu1
        '
        Me.lblteisuu1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblteisuu1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblteisuu1.Location = New System.Drawing.Point(593, 222)
        Me.lblteisuu1.Name = "lblteisuu1"
        Me.lblteisuu1.Size = New System.Drawing.Size(64, 36)
        Me.lblteisuu1.TabIndex = 361
        Me.lblteisuu1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblteisuu1.Visible = False
        '
        'lblteisuu2
        '
        Me.lblteisuu2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblteisuu2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblteisuu2.Location = New System.Drawing.Point(657, 222)
        Me.lblteisuu2.Name = "lblteisuu2"
        Me.lblteisuu2.Size = New System.Drawing.Size(64, 36)
        Me.lblteisuu2.TabIndex = 362
        Me.lblteisuu2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblteisuu2.Visible = False
        '
        'lblK1
        '
        Me.lblK1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblK1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK1.Location = New System.Drawing.Point(721, 222)
        Me.lblK1.Name = "lblK1"
        Me.lblK1.Size = New System.Drawing.Size(64, 36)
        Me.lblK1.TabIndex = 360
        Me.lblK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblK1.Visible = False
        '
        'lblK2
        '
        Me.lblK2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblK2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK2.Location = New System.Drawing.Point(657, 132)
        Me.lblK2.Name = "lblK2"
        Me.lblK2.Size = New System.Drawing.Size(64, 36)
        Me.lblK2.TabIndex = 358
        Me.lblK2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblK2.Visible = False
        '
        'lblRf1
        '
        Me.lblRf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRf1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRf1.Location = New System.Drawing.Point(657, 132)
        Me.lblRf1.Name = "lblRf1"
        Me.lblRf1.Size = New System.Drawing.Size(64, 36)
        Me.lblRf1.TabIndex = 359
        Me.lblRf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRf1.Visible = False
        '
        'lblJQex2
        '
        Me.lblJQex2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJQex2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQex2.Location = New System.Drawing.Point(222, 719)
        Me.lblJQex2.Name = "lblJQex2"
        Me.lblJQex2.Size = New System.Drawing.Size(103, 24)
        Me.lblJQex2.TabIndex = 365
        Me.lblJQex2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQey2
        '
        Me.lblJQey2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJQey2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQey2.Location = New System.Drawing.Point(222, 743)
        Me.lblJQey2.Name = "lblJQey2"
        Me.lblJQey2.Size = New System.Drawing.Size(103, 24)
        Me.lblJQey2.TabIndex = 364
        Me.lblJQey2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQex1
        '
        Me.lblJQex1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJQex1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQex1.Location = New System.Drawing.Point(222, 767)
        Me.lblJQex1.Name = "lblJQex1"
        Me.lblJQex1.Size = New System.Drawing.Size(103, 24)
        Me.lblJQex1.TabIndex = 366
        Me.lblJQex1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQey1
        '
        Me.lblJQey1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJQey1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQey1.Location = New System.Drawing.Point(222, 791)
        Me.lblJQey1.Name = "lblJQey1"
        Me.lblJQey1.Size = New System.Drawing.Size(103, 24)
        Me.lblJQey1.TabIndex = 363
        Me.lblJQey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label155.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label155.Location = New System.Drawing.Point(222, 695)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(103, 24)
        Me.Label155.TabIndex = 367
        Me.Label155.Text = "Qe(kN)"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSumQX2
        '
        Me.lblSumQX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSumQX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSumQX2.Location = New System.Drawing.Point(824, 719)
        Me.lblSumQX2.Name = "lblSumQX2"
        Me.lblSumQX2.Size = New System.Drawing.Size(64, 24)
        Me.lblSumQX2.TabIndex = 126
        Me.lblSumQX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSumQX2.Visible = False
        '
        'lblSumQY2
        '
        Me.lblSumQY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSumQY2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSumQY2.Location = New System.Drawing.Point(824, 743)
        Me.lblSumQY2.Name = "lblSumQY2"
        Me.lblSumQY2.Size = New System.Drawing.Size(64, 24)
        Me.lblSumQY2.TabIndex = 126
        Me.lblSumQY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSumQY2.Visible = False
        '
        'lblSumQX1
        '
        Me.lblSumQX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSumQX1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSumQX1.Location = New System.Drawing.Point(824, 767)
        Me.lblSumQX1.Name = "lblSumQX1"
        Me.lblSumQX1.Size = New System.Drawing.Size(64, 24)
        Me.lblSumQX1.TabIndex = 126
        Me.lblSumQX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSumQX1.Visible = False
        '
        'lblSumQY1
        '
        Me.lblSumQY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSumQY1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSumQY1.Location = New System.Drawing.Point(824, 791)
        Me.lblSumQY1.Name = "lblSumQY1"
        Me.lblSumQY1.Size = New System.Drawing.Size(64, 24)
        Me.lblSumQY1.TabIndex = 126
        Me.lblSumQY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSumQY1.Visible = False
        '
        'FrmReport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 18)
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1347, 583)
        Me.Controls.Add(Me.lblJQex2)
        Me.Controls.Add(Me.lblJQey2)
        Me.Controls.Add(Me.lblJQex1)
        Me.Controls.Add(Me.lblJQey1)
        Me.Controls.Add(Me.Label155)
        Me.Controls.Add(Me.lblteisuu1)
        Me.Controls.Add(Me.lblteisuu2)
        Me.Controls.Add(Me.lblK1)
        Me.Controls.Add(Me.lblK2)
        Me.Controls.Add(Me.lblRf1)
        Me.Controls.Add(Me.linkShoken)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.Label124)
        Me.Controls.Add(Me.linkDraw)
        Me.Controls.Add(Me.txtBairitu)
        Me.Controls.Add(Me.txtSonota)
        Me.Controls.Add(Me.Label123)
        Me.Controls.Add(Me.lblSindan)
        Me.Controls.Add(Me.lblKeisan)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblYuka)
        Me.Controls.Add(Me.lblJPx2)
        Me.Controls.Add(Me.lblJPy2)
        Me.Controls.Add(Me.lblJPx1)
        Me.Controls.Add(Me.lblJPy1)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.lblJEy2)
        Me.Controls.Add(Me.lblJEx1)
        Me.Controls.Add(Me.lblJEy1)
        Me.Controls.Add(Me.lblJEx2)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.lblJDx2)
        Me.Controls.Add(Me.lblJDy1)
        Me.Controls.Add(Me.lblJDx1)
        Me.Controls.Add(Me.lblJDy2)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.lblJPdx1)
        Me.Controls.Add(Me.lblJPdy2)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.lblJPdx2)
        Me.Controls.Add(Me.lblJPdy1)
        Me.Controls.Add(Me.lblJQrx1)
        Me.Controls.Add(Me.lblJQry2)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.lblJQrx2)
        Me.Controls.Add(Me.lblJQry1)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.linkInfo)
        Me.Controls.Add(Me.TabC_E)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblSnowVal)
        Me.Controls.Add(Me.lbltikei)
        Me.Controls.Add(Me.lblJiban)
        Me.Controls.Add(Me.lblKonStc)
        Me.Controls.Add(Me.lblSt2)
        Me.Controls.Add(Me.lblS2)
        Me.Controls.Add(Me.lblKeijou2)
        Me.Controls.Add(Me.lblQr2)
        Me.Controls.Add(Me.lblSt1)
        Me.Controls.Add(Me.lblKeijou1)
        Me.Controls.Add(Me.lblQr1)
        Me.Controls.Add(Me.lblS1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.linkJiban)
        Me.Controls.Add(Me.linkRekka)
        Me.Controls.Add(Me.Label148)
        Me.Controls.Add(Me.Label149)
        Me.Controls.Add(Me.linkWall)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.linkC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.linkMenseki)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label112)
        Me.Controls.Add(Me.Label118)
        Me.Controls.Add(Me.lblJud01)
        Me.Controls.Add(Me.lblAllResult)
        Me.Controls.Add(Me.lblJud02)
        Me.Controls.Add(Me.lblJud03)
        Me.Controls.Add(Me.lblJud04)
        Me.Controls.Add(Me.lblHyou04)
        Me.Controls.Add(Me.lblHyou03)
        Me.Controls.Add(Me.lblHyou01)
        Me.Controls.Add(Me.lblHyou02)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.Label107)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.Label111)
        Me.Controls.Add(Me.lblJty1)
        Me.Controls.Add(Me.lblJtx2)
        Me.Controls.Add(Me.Label115)
        Me.Controls.Add(Me.lblJty2)
        Me.Controls.Add(Me.lblJtx1)
        Me.Controls.Add(Me.Label122)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.Label125)
        Me.Controls.Add(Me.lblSumQX2)
        Me.Controls.Add(Me.lblSumQY2)
        Me.Controls.Add(Me.lblSumQX1)
        Me.Controls.Add(Me.lblSumQY1)
        Me.Name = "FrmReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "一般診断　診断結果"
        Me.TabC_E.ResumeLayout(False)
        Me.TabFour.ResumeLayout(False)
        Me.TabHen.ResumeLayout(False)
        Me.TabC_S.ResumeLayout(False)
        Me.S_1F.ResumeLayout(False)
        CType(Me.gd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.S_2F.ResumeLayout(False)
        CType(Me.gd2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
