<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmJibanTikei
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblji01 = New System.Windows.Forms.Label()
        Me.lblji02 = New System.Windows.Forms.Label()
        Me.lblji03 = New System.Windows.Forms.Label()
        Me.lblji04 = New System.Windows.Forms.Label()
        Me.lblji05 = New System.Windows.Forms.Label()
        Me.txtjiban = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblti02 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblti03 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblti01 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txttikei = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblki02 = New System.Windows.Forms.Label()
        Me.lblki01 = New System.Windows.Forms.Label()
        Me.lblki03 = New System.Windows.Forms.Label()
        Me.lblki04 = New System.Windows.Forms.Label()
        Me.lblki05 = New System.Windows.Forms.Label()
        Me.lblki06 = New System.Windows.Forms.Label()
        Me.lblki07 = New System.Windows.Forms.Label()
        Me.txtkiso = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblti04 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblki08 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(56, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 150)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "地盤"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(112, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 30)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "状態"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(336, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(258, 30)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "対策"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(594, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 30)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "記入欄"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(706, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(201, 30)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "注意事項"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(112, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(224, 30)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "良い・普通"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(112, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(224, 30)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "悪い"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(112, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(224, 90)
        Me.Label10.TabIndex = 13
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(336, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(258, 30)
        Me.Label11.TabIndex = 13
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(336, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(258, 30)
        Me.Label12.TabIndex = 13
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(336, 140)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(258, 30)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "表層の地盤改良を行っている"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(336, 170)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(258, 30)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "杭基礎である"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(336, 200)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(258, 30)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "特別な対策を行っていない"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(134, 150)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(180, 30)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "非常に悪い"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(123, 180)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(202, 30)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "(埋立地、盛土、軟弱地盤)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji01
        '
        Me.lblji01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji01.Location = New System.Drawing.Point(594, 80)
        Me.lblji01.Name = "lblji01"
        Me.lblji01.Size = New System.Drawing.Size(112, 30)
        Me.lblji01.TabIndex = 13
        Me.lblji01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji02
        '
        Me.lblji02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji02.Location = New System.Drawing.Point(594, 110)
        Me.lblji02.Name = "lblji02"
        Me.lblji02.Size = New System.Drawing.Size(112, 30)
        Me.lblji02.TabIndex = 13
        Me.lblji02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji03
        '
        Me.lblji03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji03.Location = New System.Drawing.Point(594, 140)
        Me.lblji03.Name = "lblji03"
        Me.lblji03.Size = New System.Drawing.Size(112, 30)
        Me.lblji03.TabIndex = 13
        Me.lblji03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji04
        '
        Me.lblji04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji04.Location = New System.Drawing.Point(594, 170)
        Me.lblji04.Name = "lblji04"
        Me.lblji04.Size = New System.Drawing.Size(112, 30)
        Me.lblji04.TabIndex = 13
        Me.lblji04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji05
        '
        Me.lblji05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji05.Location = New System.Drawing.Point(594, 200)
        Me.lblji05.Name = "lblji05"
        Me.lblji05.Size = New System.Drawing.Size(112, 30)
        Me.lblji05.TabIndex = 13
        Me.lblji05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtjiban
        '
        Me.txtjiban.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtjiban.Location = New System.Drawing.Point(706, 80)
        Me.txtjiban.Multiline = True
        Me.txtjiban.Name = "txtjiban"
        Me.txtjiban.Size = New System.Drawing.Size(201, 150)
        Me.txtjiban.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 230)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 120)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "地形"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(336, 320)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(258, 30)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "特別な対策を行っていない"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblti02
        '
        Me.lblti02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblti02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblti02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblti02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblti02.Location = New System.Drawing.Point(594, 260)
        Me.lblti02.Name = "lblti02"
        Me.lblti02.Size = New System.Drawing.Size(112, 30)
        Me.lblti02.TabIndex = 13
        Me.lblti02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(336, 290)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(258, 30)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "石積み"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblti03
        '
        Me.lblti03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblti03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblti03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblti03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblti03.Location = New System.Drawing.Point(594, 290)
        Me.lblti03.Name = "lblti03"
        Me.lblti03.Size = New System.Drawing.Size(112, 30)
        Me.lblti03.TabIndex = 13
        Me.lblti03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(112, 260)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(224, 90)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "がけ地・急斜面"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblti01
        '
        Me.lblti01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblti01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblti01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblti01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblti01.Location = New System.Drawing.Point(594, 230)
        Me.lblti01.Name = "lblti01"
        Me.lblti01.Size = New System.Drawing.Size(112, 30)
        Me.lblti01.TabIndex = 13
        Me.lblti01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(336, 260)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(258, 30)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "コンクリート擁壁"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txttikei
        '
        Me.txttikei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txttikei.Location = New System.Drawing.Point(706, 230)
        Me.txttikei.Multiline = True
        Me.txttikei.Name = "txttikei"
        Me.txttikei.Size = New System.Drawing.Size(201, 120)
        Me.txttikei.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(56, 350)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 240)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "基礎"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(336, 350)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(258, 30)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "健全"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(112, 350)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(224, 60)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "鉄筋コンクリート基礎"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(336, 380)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(258, 30)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "ひび割れが生じている"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(336, 470)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(258, 30)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "ひび割れが生じている"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(112, 410)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(224, 90)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "無筋コンクリート基礎"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(336, 410)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(258, 30)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "健全"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(336, 530)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(258, 30)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "足固めなし"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(112, 500)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(224, 60)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "玉石基礎"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(336, 500)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(258, 30)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "足固めあり"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(336, 560)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(258, 30)
        Me.Label31.TabIndex = 13
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(112, 560)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(224, 30)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "その他（ブロック基礎等)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki02
        '
        Me.lblki02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki02.Location = New System.Drawing.Point(594, 380)
        Me.lblki02.Name = "lblki02"
        Me.lblki02.Size = New System.Drawing.Size(112, 30)
        Me.lblki02.TabIndex = 13
        Me.lblki02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki01
        '
        Me.lblki01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki01.Location = New System.Drawing.Point(594, 350)
        Me.lblki01.Name = "lblki01"
        Me.lblki01.Size = New System.Drawing.Size(112, 30)
        Me.lblki01.TabIndex = 13
        Me.lblki01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki03
        '
        Me.lblki03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki03.Location = New System.Drawing.Point(594, 410)
        Me.lblki03.Name = "lblki03"
        Me.lblki03.Size = New System.Drawing.Size(112, 30)
        Me.lblki03.TabIndex = 13
        Me.lblki03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki04
        '
        Me.lblki04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki04.Location = New System.Drawing.Point(594, 470)
        Me.lblki04.Name = "lblki04"
        Me.lblki04.Size = New System.Drawing.Size(112, 30)
        Me.lblki04.TabIndex = 13
        Me.lblki04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki05
        '
        Me.lblki05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki05.Location = New System.Drawing.Point(594, 500)
        Me.lblki05.Name = "lblki05"
        Me.lblki05.Size = New System.Drawing.Size(112, 30)
        Me.lblki05.TabIndex = 13
        Me.lblki05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki06
        '
        Me.lblki06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki06.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki06.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki06.Location = New System.Drawing.Point(594, 530)
        Me.lblki06.Name = "lblki06"
        Me.lblki06.Size = New System.Drawing.Size(112, 30)
        Me.lblki06.TabIndex = 13
        Me.lblki06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki07
        '
        Me.lblki07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki07.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki07.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki07.Location = New System.Drawing.Point(594, 560)
        Me.lblki07.Name = "lblki07"
        Me.lblki07.Size = New System.Drawing.Size(112, 30)
        Me.lblki07.TabIndex = 13
        Me.lblki07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtkiso
        '
        Me.txtkiso.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtkiso.Location = New System.Drawing.Point(706, 380)
        Me.txtkiso.Multiline = True
        Me.txtkiso.Name = "txtkiso"
        Me.txtkiso.Size = New System.Drawing.Size(201, 210)
        Me.txtkiso.TabIndex = 14
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(11, 10)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(213, 20)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "地盤・基礎の診断"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(560, 620)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(213, 40)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "データを保存して終了"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(784, 620)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(146, 40)
        Me.btnClose.TabIndex = 16
        Me.btnClose.Text = "キャンセル"
        '
        'lblti04
        '
        Me.lblti04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblti04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblti04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblti04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblti04.Location = New System.Drawing.Point(594, 320)
        Me.lblti04.Name = "lblti04"
        Me.lblti04.Size = New System.Drawing.Size(112, 30)
        Me.lblti04.TabIndex = 13
        Me.lblti04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(336, 230)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(258, 30)
        Me.Label35.TabIndex = 13
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(112, 230)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(224, 30)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "平坦・普通"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(336, 440)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(258, 30)
        Me.Label36.TabIndex = 19
        Me.Label36.Text = "軽微なひび割れが生じている"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblki08
        '
        Me.lblki08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki08.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki08.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki08.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki08.Location = New System.Drawing.Point(594, 440)
        Me.lblki08.Name = "lblki08"
        Me.lblki08.Size = New System.Drawing.Size(112, 30)
        Me.lblki08.TabIndex = 18
        Me.lblki08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmJibanTikei
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(1026, 706)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.lblki08)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtjiban)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblji01)
        Me.Controls.Add(Me.lblji02)
        Me.Controls.Add(Me.lblji03)
        Me.Controls.Add(Me.lblji04)
        Me.Controls.Add(Me.lblji05)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblti02)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblti03)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lblti01)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txttikei)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.lblki02)
        Me.Controls.Add(Me.lblki01)
        Me.Controls.Add(Me.lblki03)
        Me.Controls.Add(Me.lblki04)
        Me.Controls.Add(Me.lblki05)
        Me.Controls.Add(Me.lblki06)
        Me.Controls.Add(Me.lblki07)
        Me.Controls.Add(Me.txtkiso)
        Me.Controls.Add(Me.lblti04)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label33)
        Me.Name = "FrmJibanTikei"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "地盤・基礎の診断"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblji01 As System.Windows.Forms.Label
    Friend WithEvents lblji02 As System.Windows.Forms.Label
    Friend WithEvents lblji03 As System.Windows.Forms.Label
    Friend WithEvents lblji04 As System.Windows.Forms.Label
    Friend WithEvents lblji05 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblti02 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblti03 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblti01 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblki02 As System.Windows.Forms.Label
    Friend WithEvents lblki01 As System.Windows.Forms.Label
    Friend WithEvents lblki03 As System.Windows.Forms.Label
    Friend WithEvents lblki04 As System.Windows.Forms.Label
    Friend WithEvents lblki05 As System.Windows.Forms.Label
    Friend WithEvents lblki06 As System.Windows.Forms.Label
    Friend WithEvents lblki07 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtjiban As System.Windows.Forms.TextBox
    Friend WithEvents txttikei As System.Windows.Forms.TextBox
    Friend WithEvents txtkiso As System.Windows.Forms.TextBox
    Friend WithEvents lblti04 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lblki08 As System.Windows.Forms.Label
End Class
