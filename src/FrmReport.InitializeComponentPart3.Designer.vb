Partial Class FrmReport
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.lbltey2.Name = "lbltey2"
        Me.lbltey2.Size = New System.Drawing.Size(102, 24)
        Me.lbltey2.TabIndex = 109
        Me.lbltey2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label119.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label119.Location = New System.Drawing.Point(1261, 199)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(102, 24)
        Me.Label119.TabIndex = 110
        Me.Label119.Text = "低減係数E"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltex2
        '
        Me.lbltex2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltex2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltex2.Location = New System.Drawing.Point(1261, 223)
        Me.lbltex2.Name = "lbltex2"
        Me.lbltex2.Size = New System.Drawing.Size(102, 24)
        Me.lbltex2.TabIndex = 110
        Me.lbltex2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltey1
        '
        Me.lbltey1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltey1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltey1.Location = New System.Drawing.Point(1261, 295)
        Me.lbltey1.Name = "lbltey1"
        Me.lbltey1.Size = New System.Drawing.Size(102, 24)
        Me.lbltey1.TabIndex = 109
        Me.lbltey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label131
        '
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label131.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label131.Location = New System.Drawing.Point(774, 43)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(51, 24)
        Me.Label131.TabIndex = 110
        Me.Label131.Text = "方向"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label132.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label132.Location = New System.Drawing.Point(774, 67)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(51, 24)
        Me.Label132.TabIndex = 110
        Me.Label132.Text = "X"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label133
        '
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label133.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label133.Location = New System.Drawing.Point(774, 91)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(51, 24)
        Me.Label133.TabIndex = 110
        Me.Label133.Text = "Y"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label134.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label134.Location = New System.Drawing.Point(774, 115)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(51, 24)
        Me.Label134.TabIndex = 110
        Me.Label134.Text = "X"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label135.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label135.Location = New System.Drawing.Point(774, 139)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(51, 24)
        Me.Label135.TabIndex = 110
        Me.Label135.Text = "Y"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label126.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label126.Location = New System.Drawing.Point(774, 199)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(51, 24)
        Me.Label126.TabIndex = 110
        Me.Label126.Text = "方向"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label127.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label127.Location = New System.Drawing.Point(774, 223)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(51, 24)
        Me.Label127.TabIndex = 110
        Me.Label127.Text = "X"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label128.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label128.Location = New System.Drawing.Point(774, 295)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(51, 24)
        Me.Label128.TabIndex = 110
        Me.Label128.Text = "Y"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label129.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label129.Location = New System.Drawing.Point(774, 271)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(51, 24)
        Me.Label129.TabIndex = 110
        Me.Label129.Text = "X"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label130.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label130.Location = New System.Drawing.Point(774, 247)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(51, 24)
        Me.Label130.TabIndex = 110
        Me.Label130.Text = "Y"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(941, 139)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(38, 24)
        Me.Label41.TabIndex = 110
        Me.Label41.Text = "Sy"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(941, 67)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(38, 24)
        Me.Label43.TabIndex = 110
        Me.Label43.Text = "Sx"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(1094, 67)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(39, 24)
        Me.Label51.TabIndex = 110
        Me.Label51.Text = "lex"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(1094, 91)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(39, 24)
        Me.Label53.TabIndex = 110
        Me.Label53.Text = "ley"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(825, 247)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(39, 24)
        Me.Label57.TabIndex = 110
        Me.Label57.Text = "Ky"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(825, 223)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(39, 24)
        Me.Label58.TabIndex = 110
        Me.Label58.Text = "Kx"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(979, 247)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(38, 24)
        Me.Label78.TabIndex = 110
        Me.Label78.Text = "rey"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(979, 223)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(38, 24)
        Me.Label80.TabIndex = 110
        Me.Label80.Text = "rex"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(1094, 115)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(39, 24)
        Me.Label54.TabIndex = 110
        Me.Label54.Text = "lex"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(1094, 139)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(39, 24)
        Me.Label55.TabIndex = 110
        Me.Label55.Text = "ley"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label84.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(1120, 247)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(38, 24)
        Me.Label84.TabIndex = 110
        Me.Label84.Text = "Rey"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(1120, 223)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(38, 24)
        Me.Label85.TabIndex = 110
        Me.Label85.Text = "Rex"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(941, 91)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(38, 24)
        Me.Label44.TabIndex = 110
        Me.Label44.Text = "Sy"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(941, 115)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(38, 24)
        Me.Label45.TabIndex = 110
        Me.Label45.Text = "Sx"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(825, 295)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(39, 24)
        Me.Label59.TabIndex = 110
        Me.Label59.Text = "Ky"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(825, 271)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(39, 24)
        Me.Label61.TabIndex = 110
        Me.Label61.Text = "Kx"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label82.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(979, 295)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(38, 24)
        Me.Label82.TabIndex = 110
        Me.Label82.Text = "rey"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label83.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(979, 271)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(38, 24)
        Me.Label83.TabIndex = 110
        Me.Label83.Text = "rex"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(1120, 295)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(38, 24)
        Me.Label87.TabIndex = 110
        Me.Label87.Text = "Rey"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label91.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.Location = New System.Drawing.Point(1120, 271)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(38, 24)
        Me.Label91.TabIndex = 110
        Me.Label91.Text = "Rex"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label141
        '
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label141.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label141.Location = New System.Drawing.Point(825, 67)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(39, 24)
        Me.Label141.TabIndex = 110
        Me.Label141.Text = "Gx"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label142
        '
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label142.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label142.Location = New System.Drawing.Point(825, 91)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(39, 24)
        Me.Label142.TabIndex = 110
        Me.Label142.Text = "Gy"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label143
        '
        Me.Label143.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label143.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label143.Location = New System.Drawing.Point(825, 115)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(39, 24)
        Me.Label143.TabIndex = 110
        Me.Label143.Text = "Gx"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label144
        '
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label144.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label144.Location = New System.Drawing.Point(825, 139)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(39, 24)
        Me.Label144.TabIndex = 110
        Me.Label144.Text = "Gy"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(13, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(166, 36)
        Me.Label15.TabIndex = 53
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'linkInfo
        '
        Me.linkInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkInfo.Location = New System.Drawing.Point(51, 48)
        Me.linkInfo.Name = "linkInfo"
        Me.linkInfo.Size = New System.Drawing.Size(90, 24)
        Me.linkInfo.TabIndex = 71
        Me.linkInfo.TabStop = True
        Me.linkInfo.Text = "建物概要"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(345, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(206, 36)
        Me.Label14.TabIndex = 53
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(551, 36)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(242, 36)
        Me.Label16.TabIndex = 53
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(14, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(167, 38)
        Me.Label17.TabIndex = 53
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(181, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 38)
        Me.Label2.TabIndex = 53
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(181, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 30)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "各階柱耐力"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'linkC
        '
        Me.linkC.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkC.Location = New System.Drawing.Point(206, 108)
        Me.linkC.Name = "linkC"
        Me.linkC.Size = New System.Drawing.Size(115, 24)
        Me.linkC.TabIndex = 54
        Me.linkC.TabStop = True
        Me.linkC.Text = "柱耐力画面"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(179, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(166, 36)
        Me.Label19.TabIndex = 53
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'linkMenseki
        '
        Me.linkMenseki.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkMenseki.Location = New System.Drawing.Point(205, 48)
        Me.linkMenseki.Name = "linkMenseki"
        Me.linkMenseki.Size = New System.Drawing.Size(90, 24)
        Me.linkMenseki.TabIndex = 71
        Me.linkMenseki.TabStop = True
        Me.linkMenseki.Text = "面積画面"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(179, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(166, 30)
        Me.Label21.TabIndex = 50
        Me.Label21.Text = "各階の面積"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYuka
        '
        Me.lblYuka.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYuka.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYuka.Location = New System.Drawing.Point(552, 96)
        Me.lblYuka.Name = "lblYuka"
        Me.lblYuka.Size = New System.Drawing.Size(242, 38)
        Me.lblYuka.TabIndex = 100
        Me.lblYuka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJPx2
        '
        Me.lblJPx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJPx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPx2.Location = New System.Drawing.Point(120, 719)
        Me.lblJPx2.Name = "lblJPx2"
        Me.lblJPx2.Size = New System.Drawing.Size(102, 24)
        Me.lblJPx2.TabIndex = 126
        Me.lblJPx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPy2
        '
        Me.lblJPy2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJPy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPy2.Location = New System.Drawing.Point(120, 743)
        Me.lblJPy2.Name = "lblJPy2"
        Me.lblJPy2.Size = New System.Drawing.Size(102, 24)
        Me.lblJPy2.TabIndex = 122
        Me.lblJPy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPx1
        '
        Me.lblJPx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJPx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPx1.Location = New System.Drawing.Point(120, 767)
        Me.lblJPx1.Name = "lblJPx1"
        Me.lblJPx1.Size = New System.Drawing.Size(102, 24)
        Me.lblJPx1.TabIndex = 132
        Me.lblJPx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPy1
        '
        Me.lblJPy1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJPy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPy1.Location = New System.Drawing.Point(120, 791)
        Me.lblJPy1.Name = "lblJPy1"
        Me.lblJPy1.Size = New System.Drawing.Size(102, 24)
        Me.lblJPy1.TabIndex = 121
        Me.lblJPy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(17, 767)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(52, 48)
        Me.Label46.TabIndex = 111
        Me.Label46.Text = "1F"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(120, 671)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(205, 24)
        Me.Label48.TabIndex = 141
        Me.Label48.Text = "壁・柱耐力Qu"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(325, 671)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(115, 24)
        Me.Label49.TabIndex = 133
        Me.Label49.Text = "配置"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJEy2
        '
        Me.lblJEy2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJEy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJEy2.Location = New System.Drawing.Point(325, 743)
        Me.lblJEy2.Name = "lblJEy2"
        Me.lblJEy2.Size = New System.Drawing.Size(115, 24)
        Me.lblJEy2.TabIndex = 120
        Me.lblJEy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJEx1
        '
        Me.lblJEx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJEx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJEx1.Location = New System.Drawing.Point(325, 767)
        Me.lblJEx1.Name = "lblJEx1"
        Me.lblJEx1.Size = New System.Drawing.Size(115, 24)
        Me.lblJEx1.TabIndex = 136
        Me.lblJEx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJEy1
        '
        Me.lblJEy1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJEy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJEy1.Location = New System.Drawing.Point(325, 791)
        Me.lblJEy1.Name = "lblJEy1"
        Me.lblJEy1.Size = New System.Drawing.Size(115, 24)
        Me.lblJEy1.TabIndex = 115
        Me.lblJEy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJEx2
        '
        Me.lblJEx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJEx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJEx2.Location = New System.Drawing.Point(325, 719)
        Me.lblJEx2.Name = "lblJEx2"
        Me.lblJEx2.Size = New System.Drawing.Size(115, 24)
        Me.lblJEx2.TabIndex = 137
        Me.lblJEx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(17, 719)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(52, 48)
        Me.Label56.TabIndex = 112
        Me.Label56.Text = "2F"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJDx2
        '
        Me.lblJDx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJDx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJDx2.Location = New System.Drawing.Point(440, 719)
        Me.lblJDx2.Name = "lblJDx2"
        Me.lblJDx2.Size = New System.Drawing.Size(102, 24)
        Me.lblJDx2.TabIndex = 135
        Me.lblJDx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJDy1
        '
        Me.lblJDy1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJDy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJDy1.Location = New System.Drawing.Point(440, 791)
        Me.lblJDy1.Name = "lblJDy1"
        Me.lblJDy1.Size = New System.Drawing.Size(102, 24)
        Me.lblJDy1.TabIndex = 113
        Me.lblJDy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJDx1
        '
        Me.lblJDx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJDx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJDx1.Location = New System.Drawing.Point(440, 767)
        Me.lblJDx1.Name = "lblJDx1"
        Me.lblJDx1.Size = New System.Drawing.Size(102, 24)
        Me.lblJDx1.TabIndex = 134
        Me.lblJDx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJDy2
        '
        Me.lblJDy2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJDy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJDy2.Location = New System.Drawing.Point(440, 743)
        Me.lblJDy2.Name = "lblJDy2"
        Me.lblJDy2.Size = New System.Drawing.Size(102, 24)
        Me.lblJDy2.TabIndex = 116
        Me.lblJDy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(440, 671)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(102, 24)
        Me.Label77.TabIndex = 142
        Me.Label77.Text = "劣化度"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPdx1
        '
        Me.lblJPdx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJPdx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPdx1.Location = New System.Drawing.Point(542, 767)
        Me.lblJPdx1.Name = "lblJPdx1"
        Me.lblJPdx1.Size = New System.Drawing.Size(103, 24)
        Me.lblJPdx1.TabIndex = 140
        Me.lblJPdx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPdy2
        '
        Me.lblJPdy2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJPdy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPdy2.Location = New System.Drawing.Point(542, 743)
        Me.lblJPdy2.Name = "lblJPdy2"
        Me.lblJPdy2.Size = New System.Drawing.Size(103, 24)
        Me.lblJPdy2.TabIndex = 118
        Me.lblJPdy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(542, 671)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(103, 24)
        Me.Label81.TabIndex = 138
        Me.Label81.Text = "保有耐力"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPdx2
        '
        Me.lblJPdx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJPdx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPdx2.Location = New System.Drawing.Point(542, 719)
        Me.lblJPdx2.Name = "lblJPdx2"
        Me.lblJPdx2.Size = New System.Drawing.Size(103, 24)
        Me.lblJPdx2.TabIndex = 139
        Me.lblJPdx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPdy1
        '
        Me.lblJPdy1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJPdy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPdy1.Location = New System.Drawing.Point(542, 791)
        Me.lblJPdy1.Name = "lblJPdy1"
        Me.lblJPdy1.Size = New System.Drawing.Size(103, 24)
        Me.lblJPdy1.TabIndex = 117
        Me.lblJPdy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQrx1
        '
        Me.lblJQrx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJQrx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQrx1.Location = New System.Drawing.Point(645, 767)
        Me.lblJQrx1.Name = "lblJQrx1"
        Me.lblJQrx1.Size = New System.Drawing.Size(102, 24)
        Me.lblJQrx1.TabIndex = 125
        Me.lblJQrx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQry2
        '
        Me.lblJQry2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJQry2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQry2.Location = New System.Drawing.Point(645, 743)
        Me.lblJQry2.Name = "lblJQry2"
        Me.lblJQry2.Size = New System.Drawing.Size(102, 24)
        Me.lblJQry2.TabIndex = 119
        Me.lblJQry2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label86.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(645, 671)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(102, 24)
        Me.Label86.TabIndex = 124
        Me.Label86.Text = "必要耐力"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQrx2
        '
        Me.lblJQrx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJQrx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQrx2.Location = New System.Drawing.Point(645, 719)
        Me.lblJQrx2.Name = "lblJQrx2"
        Me.lblJQrx2.Size = New System.Drawing.Size(102, 24)
        Me.lblJQrx2.TabIndex = 123
        Me.lblJQrx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQry1
        '
        Me.lblJQry1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJQry1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQry1.Location = New System.Drawing.Point(645, 791)
        Me.lblJQry1.Name = "lblJQry1"
        Me.lblJQry1.Size = New System.Drawing.Size(102, 24)
        Me.lblJQry1.TabIndex = 114
        Me.lblJQry1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label92.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(69, 671)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(51, 48)
        Me.Label92.TabIndex = 130
        Me.Label92.Text = "方向"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label93.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.Location = New System.Drawing.Point(69, 719)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(51, 24)
        Me.Label93.TabIndex = 131
        Me.Label93.Text = "X"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.Location = New System.Drawing.Point(69, 791)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(51, 24)
        Me.Label94.TabIndex = 129
        Me.Label94.Text = "Y"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label96.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.Location = New System.Drawing.Point(69, 767)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(51, 24)
        Me.Label96.TabIndex = 127
        Me.Label96.Text = "X"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label97.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label97.Location = New System.Drawing.Point(69, 743)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(51, 24)
        Me.Label97.TabIndex = 128
        Me.Label97.Text = "Y"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label112
        '
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label112.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label112.Location = New System.Drawing.Point(913, 671)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(154, 48)
        Me.Label112.TabIndex = 126
        Me.Label112.Text = "上部構造評点"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label118.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label118.Location = New System.Drawing.Point(913, 635)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(192, 30)
        Me.Label118.TabIndex = 50
        Me.Label118.Text = "総合評価"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJud01
        '
        Me.lblJud01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJud01.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJud01.Location = New System.Drawing.Point(1297, 719)
        Me.lblJud01.Name = "lblJud01"
        Me.lblJud01.Size = New System.Drawing.Size(256, 24)
        Me.lblJud01.TabIndex = 123
        Me.lblJud01.Text = "　◎倒壊しない"
        Me.lblJud01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAllResult
        '
        Me.lblAllResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAllResult.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAllResult.Location = New System.Drawing.Point(913, 719)
        Me.lblAllResult.Name = "lblAllResult"
        Me.lblAllResult.Size = New System.Drawing.Size(154, 96)
        Me.lblAllResult.TabIndex = 132
        Me.lblAllResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJud02
        '
        Me.lblJud02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJud02.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJud02.Location = New System.Drawing.Point(1297, 743)
        Me.lblJud02.Name = "lblJud02"
        Me.lblJud02.Size = New System.Drawing.Size(256, 24)
        Me.lblJud02.TabIndex = 123
        Me.lblJud02.Text = "　○一応倒壊しない"
        Me.lblJud02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJud03
        '
        Me.lblJud03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJud03.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJud03.Location = New System.Drawing.Point(1297, 767)
        Me.lblJud03.Name = "lblJud03"
        Me.lblJud03.Size = New System.Drawing.Size(256, 24)
        Me.lblJud03.TabIndex = 123
        Me.lblJud03.Text = "　△倒壊する可能性がある"
        Me.lblJud03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJud04
        '
        Me.lblJud04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJud04.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJud04.Location = New System.Drawing.Point(1297, 791)
        Me.lblJud04.Name = "lblJud04"
        Me.lblJud04.Size = New System.Drawing.Size(256, 24)
        Me.lblJud04.TabIndex = 123
        Me.lblJud04.Text = "　×倒壊する可能性が高い"
        Me.lblJud04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHyou04
        '
        Me.lblHyou04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHyou04.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHyou04.Location = New System.Drawing.Point(1067, 791)
        Me.lblHyou04.Name = "lblHyou04"
        Me.lblHyou04.Size = New System.Drawing.Size(230, 24)
        Me.lblHyou04.TabIndex = 123
        Me.lblHyou04.Text = "　0.7未満"
        Me.lblHyou04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHyou03
        '
        Me.lblHyou03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHyou03.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHyou03.Location = New System.Drawing.Point(1067, 767)
        Me.lblHyou03.Name = "lblHyou03"
        Me.lblHyou03.Size = New System.Drawing.Size(230, 24)
        Me.lblHyou03.TabIndex = 123
        Me.lblHyou03.Text = "　0.7以上～1.0未満"
        Me.lblHyou03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHyou01
        '
        Me.lblHyou01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHyou01.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHyou01.Location = New System.Drawing.Point(1067, 719)
        Me.lblHyou01.Name = "lblHyou01"
        Me.lblHyou01.Size = New System.Drawing.Size(230, 24)
        Me.lblHyou01.TabIndex = 123
        Me.lblHyou01.Text = "　1.5以上"
        Me.lblHyou01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHyou02
        '
        Me.lblHyou02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHyou02.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHyou02.Location = New System.Drawing.Point(1067, 743)
        Me.lblHyou02.Name = "lblHyou02"
        Me.lblHyou02.Size = New System.Drawing.Size(230, 24)
        Me.lblHyou02.TabIndex = 123
        Me.lblHyou02.Text = "　1.0以上～1.5未満"
        Me.lblHyou02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label98.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label98.Location = New System.Drawing.Point(1297, 671)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(256, 48)
        Me.Label98.TabIndex = 122
        Me.Label98.Text = "判定"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label99.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label99.Location = New System.Drawing.Point(1067, 671)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(230, 48)
        Me.Label99.TabIndex = 126
        Me.Label99.Text = "評点"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label104
        '
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.Location = New System.Drawing.Point(325, 695)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(115, 24)
        Me.Label104.TabIndex = 133
        Me.Label104.Text = "eKfl"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label107.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label107.Location = New System.Drawing.Point(645, 695)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(102, 24)
        Me.Label107.TabIndex = 124
        Me.Label107.Text = "Qr(kN)"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label108.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label108.Location = New System.Drawing.Point(542, 695)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(103, 24)
        Me.Label108.TabIndex = 138
        Me.Label108.Text = "edQu(kN)"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label109.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(440, 695)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(102, 24)
        Me.Label109.TabIndex = 142
        Me.Label109.Text = "dK"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label111.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label111.Location = New System.Drawing.Point(120, 695)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(102, 24)
        Me.Label111.TabIndex = 141
        Me.Label111.Text = "Qw(kN)"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJty1
        '
        Me.lblJty1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJty1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJty1.Location = New System.Drawing.Point(747, 791)
        Me.lblJty1.Name = "lblJty1"
        Me.lblJty1.Size = New System.Drawing.Size(102, 24)
        Me.lblJty1.TabIndex = 114
        Me.lblJty1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJtx2
        '
        Me.lblJtx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJtx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJtx2.Location = New System.Drawing.Point(747, 719)
        Me.lblJtx2.Name = "lblJtx2"
        Me.lblJtx2.Size = New System.Drawing.Size(102, 24)
        Me.lblJtx2.TabIndex = 123
        Me.lblJtx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.Location = New System.Drawing.Point(747, 671)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(102, 24)
        Me.Label115.TabIndex = 124
        Me.Label115.Text = "上部構造"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJty2
        '
        Me.lblJty2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJty2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJty2.Location = New System.Drawing.Point(747, 743)
        Me.lblJty2.Name = "lblJty2"
        Me.lblJty2.Size = New System.Drawing.Size(102, 24)
        Me.lblJty2.TabIndex = 119
        Me.lblJty2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJtx1
        '
        Me.lblJtx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJtx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJtx1.Location = New System.Drawing.Point(747, 767)
        Me.lblJtx1.Name = "lblJtx1"
        Me.lblJtx1.Size = New System.Drawing.Size(102, 24)
        Me.lblJtx1.TabIndex = 125
        Me.lblJtx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label122.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label122.Location = New System.Drawing.Point(747, 695)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(102, 24)
        Me.Label122.TabIndex = 124
        Me.Label122.Text = "評点"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(819, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(744, 246)
        Me.TabControl1.TabIndex = 143
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtSindanNo)
        Me.TabPage1.Controls.Add(Me.txtSindanName)
        Me.TabPage1.Controls.Add(Me.Label152)
        Me.TabPage1.Controls.Add(Me.txtKenshuName)
        Me.TabPage1.Controls.Add(Me.Label103)
        Me.TabPage1.Controls.Add(Me.txtGenChouName)
        Me.TabPage1.Controls.Add(Me.Label101)
        Me.TabPage1.Controls.Add(Me.txtGenchouNo)
        Me.TabPage1.Controls.Add(Me.txtKenshuNo)
        Me.TabPage1.Controls.Add(Me.txtChouName)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label114)
        Me.TabPage1.Controls.Add(Me.txtSoudanNo1)
        Me.TabPage1.Controls.Add(Me.txtSoudanNo2)
        Me.TabPage1.Controls.Add(Me.Label137)
        Me.TabPage1.Controls.Add(Me.Label138)
        Me.TabPage1.Controls.Add(Me.txtNyuName)
        Me.TabPage1.Controls.Add(Me.cmbHokyoPlan)
        Me.TabPage1.Controls.Add(Me.dtSindanDate)
        Me.TabPage1.Controls.Add(Me.Label113)
        Me.TabPage1.Controls.Add(Me.Label117)
        Me.TabPage1.Controls.Add(Me.dtHoukokuDate)
        Me.TabPage1.Controls.Add(Me.Label121)
        Me.TabPage1.Controls.Add(Me.Label139)
        Me.TabPage1.Controls.Add(Me.Label140)
        Me.TabPage1.Controls.Add(Me.txtKenName)
        Me.TabPage1.Controls.Add(Me.txtSoudanNo3)
        Me.TabPage1.Controls.Add(Me.Label120)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(736, 214)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "診断者情報1"
        '
        'txtSindanNo
        '
        Me.txtSindanNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSindanNo.Location = New System.Drawing.Point(589, 101)
        Me.txtSindanNo.Name = "txtSindanNo"
        Me.txtSindanNo.ReadOnly = True
        Me.txtSindanNo.Size = New System.Drawing.Size(115, 25)
        Me.txtSindanNo.TabIndex = 105
        Me.txtSindanNo.TabStop = False
        '
        'txtSindanName
        '
        Me.txtSindanName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanName.Location = New System.Drawing.Point(141, 101)
        Me.txtSindanName.Name = "txtSindanName"
        Me.txtSindanName.ReadOnly = True
        Me.txtSindanName.Size = New System.Drawing.Size(332, 25)
        Me.txtSindanName.TabIndex = 103
        Me.txtSindanName.TabStop = False
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label152.Location = New System.Drawing.Point(13, 101)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(115, 24)
        Me.Label152.TabIndex = 104
        Me.Label152.Text = "診断者氏名"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKenshuName
        '
        Me.txtKenshuName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenshuName.Location = New System.Drawing.Point(141, 173)
        Me.txtKenshuName.Name = "txtKenshuName"
        Me.txtKenshuName.ReadOnly = True
        Me.txtKenshuName.Size = New System.Drawing.Size(332, 25)
        Me.txtKenshuName.TabIndex = 100
        Me.txtKenshuName.TabStop = False
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label103.Location = New System.Drawing.Point(39, 173)
        Me.Label103.Name = "Label103"
    End Sub

End Class
