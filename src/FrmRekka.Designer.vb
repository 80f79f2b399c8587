<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRekka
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

    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblji01 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblTiku As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkS01 As System.Windows.Forms.CheckBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents chkR01 As System.Windows.Forms.CheckBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents lblResS As System.Windows.Forms.Label
    Friend WithEvents lblResR As System.Windows.Forms.Label
    Friend WithEvents chkR02 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS02 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR03 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS03 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS04 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR04 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS05 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR05 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkR06 As System.Windows.Forms.CheckBox

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblji01 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblTiku = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.chkS01 = New System.Windows.Forms.CheckBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.chkR01 = New System.Windows.Forms.CheckBox()
        Me.chkR02 = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.chkS02 = New System.Windows.Forms.CheckBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.chkR03 = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.chkS03 = New System.Windows.Forms.CheckBox()
        Me.chkS04 = New System.Windows.Forms.CheckBox()
        Me.chkR04 = New System.Windows.Forms.CheckBox()
        Me.chkS06 = New System.Windows.Forms.CheckBox()
        Me.chkS05 = New System.Windows.Forms.CheckBox()
        Me.chkS09 = New System.Windows.Forms.CheckBox()
        Me.chkS10 = New System.Windows.Forms.CheckBox()
        Me.chkS07 = New System.Windows.Forms.CheckBox()
        Me.chkS08 = New System.Windows.Forms.CheckBox()
        Me.chkS12 = New System.Windows.Forms.CheckBox()
        Me.chkS11 = New System.Windows.Forms.CheckBox()
        Me.chkS13 = New System.Windows.Forms.CheckBox()
        Me.chkR05 = New System.Windows.Forms.CheckBox()
        Me.chkR09 = New System.Windows.Forms.CheckBox()
        Me.chkR10 = New System.Windows.Forms.CheckBox()
        Me.chkR07 = New System.Windows.Forms.CheckBox()
        Me.chkR08 = New System.Windows.Forms.CheckBox()
        Me.chkR13 = New System.Windows.Forms.CheckBox()
        Me.chkR11 = New System.Windows.Forms.CheckBox()
        Me.chkR12 = New System.Windows.Forms.CheckBox()
        Me.lblResS = New System.Windows.Forms.Label()
        Me.lblResR = New System.Windows.Forms.Label()
        Me.chkR06 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(22, 10)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(415, 20)
        Me.Label34.TabIndex = 16
        Me.Label34.Text = "劣化度による低減係数D"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 60)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "部位"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(269, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(504, 60)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "劣化事象"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(773, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 30)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "存在点数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(22, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 60)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "屋根葺き材"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(269, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(504, 30)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "変退色、さび、さび穴、ずれ、めくれがある"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(269, 130)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(504, 30)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "割れ、欠け、ずれ、欠落がある"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(269, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(504, 30)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "変退色、さび、さび穴、ずれ、欠落がある" & vbCrLf
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(269, 190)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(504, 30)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "変退色、さび、さび穴、ずれ、欠落がある" & vbCrLf
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(269, 220)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(504, 30)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "水浸み痕、こけ、割れ、抜け節、ずれ、腐朽がある" & vbCrLf
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblji01
        '
        Me.lblji01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji01.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lblji01.Location = New System.Drawing.Point(773, 100)
        Me.lblji01.Name = "lblji01"
        Me.lblji01.Size = New System.Drawing.Size(123, 60)
        Me.lblji01.TabIndex = 59
        Me.lblji01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(269, 310)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(504, 30)
        Me.Label20.TabIndex = 56
        Me.Label20.Text = "こけ、0.3㎜以上の亀裂、剥落がある" & vbCrLf
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(269, 280)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(504, 30)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "変退色、さび、さび穴、ずれ、めくれ、目地空き、シール切れがある" & vbCrLf
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(269, 250)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(504, 30)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "こけ、割れ、ずれ、欠落、シール切れがある" & vbCrLf
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(269, 340)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(504, 30)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "水浸み痕、こけ、腐朽、蟻道、蟻害がある" & vbCrLf
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(269, 370)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(504, 30)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "水浸み痕、こけ、割れ、抜け節、ずれ、腐朽がある" & vbCrLf
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(269, 430)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(504, 30)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "変退色、さび、さび穴、ずれ、めくれ、目地空き、シール切れがある" & vbCrLf
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(269, 400)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(504, 30)
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "こけ、割れ、ずれ、欠落、シール切れがある" & vbCrLf
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(269, 490)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(504, 30)
        Me.Label27.TabIndex = 38
        Me.Label27.Text = "壁面を伝って流れている、または排水の仕組みが無い" & vbCrLf
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(269, 460)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(504, 30)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "外壁面との接合部に亀裂、隙間、緩み、シール切れ・剥離がある" & vbCrLf
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(269, 520)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(504, 30)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "水浸み痕、はがれ、亀裂、カビがある" & vbCrLf
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTiku
        '
        Me.lblTiku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTiku.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTiku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTiku.ForeColor = System.Drawing.Color.Black
        Me.lblTiku.Location = New System.Drawing.Point(773, 70)
        Me.lblTiku.Name = "lblTiku"
        Me.lblTiku.Size = New System.Drawing.Size(123, 30)
        Me.lblTiku.TabIndex = 59
        Me.lblTiku.Text = "築10年以上"
        Me.lblTiku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(123, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(146, 30)
        Me.Label17.TabIndex = 51
        Me.Label17.Text = "金属板"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(123, 130)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(146, 30)
        Me.Label36.TabIndex = 47
        Me.Label36.Text = "瓦・スレート"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(22, 340)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(247, 30)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "露出した躯体"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(123, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(146, 60)
        Me.Label40.TabIndex = 49
        Me.Label40.Text = "材料・部材等"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(123, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 30)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "軒・呼び樋"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(123, 190)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 30)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "縦樋"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(123, 220)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 30)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "木製版、合板"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(123, 250)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(146, 30)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "窯業系ｻｲﾃﾞｨﾝｸﾞ"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(123, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(146, 30)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "金属ｻｲﾃﾞｨﾝｸﾞ"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(123, 310)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(146, 30)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "モルタル"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(123, 460)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(146, 30)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "外壁との接合部"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(123, 400)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(146, 30)
        Me.Label24.TabIndex = 47
        Me.Label24.Text = "窯業系ｻｲﾃﾞｨﾝｸﾞ"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(123, 430)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(146, 30)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "金属ｻｲﾃﾞｨﾝｸﾞ"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(123, 370)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(146, 30)
        Me.Label29.TabIndex = 47
        Me.Label29.Text = "木製版、合板"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(56, 490)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(213, 30)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "床排水"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(123, 520)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(146, 30)
        Me.Label33.TabIndex = 47
        Me.Label33.Text = "内壁、窓下"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(123, 550)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(146, 30)
        Me.Label35.TabIndex = 47
        Me.Label35.Text = "タイル壁"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(123, 580)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(146, 30)
        Me.Label37.TabIndex = 47
        Me.Label37.Text = "タイル以外"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(123, 610)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(146, 30)
        Me.Label39.TabIndex = 47
        Me.Label39.Text = "一般室"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(123, 640)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(146, 30)
        Me.Label41.TabIndex = 47
        Me.Label41.Text = "廊下"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(123, 670)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(146, 30)
        Me.Label42.TabIndex = 47
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(22, 160)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(101, 60)
        Me.Label43.TabIndex = 51
        Me.Label43.Text = "樋"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(22, 220)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(101, 120)
        Me.Label44.TabIndex = 51
        Me.Label44.Text = "外壁仕上げ"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(22, 370)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 150)
        Me.Label45.TabIndex = 51
        Me.Label45.Text = "バルコニ｜"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(56, 370)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(67, 120)
        Me.Label46.TabIndex = 51
        Me.Label46.Text = "手すり壁"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(22, 520)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(34, 90)
        Me.Label47.TabIndex = 51
        Me.Label47.Text = "内壁"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(56, 520)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(67, 30)
        Me.Label48.TabIndex = 51
        Me.Label48.Text = "一般室"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(56, 550)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(67, 60)
        Me.Label49.TabIndex = 51
        Me.Label49.Text = "浴室"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(22, 610)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 90)
        Me.Label50.TabIndex = 51
        Me.Label50.Text = "床"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(56, 610)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(67, 60)
        Me.Label51.TabIndex = 51
        Me.Label51.Text = "床面"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(56, 670)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(67, 30)
        Me.Label52.TabIndex = 51
        Me.Label52.Text = "床下"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(269, 550)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(504, 30)
        Me.Label53.TabIndex = 41
        Me.Label53.Text = "目地の亀裂、タイルの割れがある" & vbCrLf
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(269, 610)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(504, 30)
        Me.Label54.TabIndex = 41
        Me.Label54.Text = "傾斜、過度の振動、床鳴りがある" & vbCrLf
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(269, 580)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(504, 30)
        Me.Label55.TabIndex = 41
        Me.Label55.Text = "水浸み痕、変色、亀裂、カビ、腐朽、蟻害がある" & vbCrLf
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(269, 670)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(504, 30)
        Me.Label56.TabIndex = 41
        Me.Label56.Text = "基礎の亀裂や床下部材に腐朽、蟻道、蟻害がある" & vbCrLf
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(269, 640)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(504, 30)
        Me.Label57.TabIndex = 41
        Me.Label57.Text = "傾斜、過度の振動、床鳴りがある" & vbCrLf
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(896, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(123, 60)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "劣化点数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label63.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(22, 700)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(751, 30)
        Me.Label63.TabIndex = 64
        Me.Label63.Text = "合計"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label64.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(22, 750)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(348, 30)
        Me.Label64.TabIndex = 64
        Me.Label64.Text = "劣化度による低減係数"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(370, 750)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(403, 30)
        Me.Label65.TabIndex = 41
        Me.Label65.Text = "1-(劣化点数/存在点数)"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult
        '
        Me.lblResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblResult.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblResult.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResult.Location = New System.Drawing.Point(773, 750)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(123, 30)
        Me.lblResult.TabIndex = 33
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(918, 750)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(158, 40)
        Me.btnSave.TabIndex = 66
        Me.btnSave.Text = "データを保存して終了"
        '
        'chkS01
        '
        Me.chkS01.Location = New System.Drawing.Point(795, 120)
        Me.chkS01.Name = "chkS01"
        Me.chkS01.Size = New System.Drawing.Size(67, 20)
        Me.chkS01.TabIndex = 67
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label68.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label68.Location = New System.Drawing.Point(896, 100)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(123, 60)
        Me.Label68.TabIndex = 59
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkR01
        '
        Me.chkR01.Location = New System.Drawing.Point(918, 120)
        Me.chkR01.Name = "chkR01"
        Me.chkR01.Size = New System.Drawing.Size(68, 20)
        Me.chkR01.TabIndex = 67
        Me.chkR01.Visible = False
        '
        'chkR02
        '
        Me.chkR02.Location = New System.Drawing.Point(918, 165)
        Me.chkR02.Name = "chkR02"
        Me.chkR02.Size = New System.Drawing.Size(68, 20)
        Me.chkR02.TabIndex = 67
        Me.chkR02.Visible = False
        '
        'Label60
        '
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label60.Location = New System.Drawing.Point(773, 160)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(123, 30)
        Me.Label60.TabIndex = 59
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkS02
        '
        Me.chkS02.Location = New System.Drawing.Point(795, 165)
        Me.chkS02.Name = "chkS02"
        Me.chkS02.Size = New System.Drawing.Size(67, 20)
        Me.chkS02.TabIndex = 67
        '
        'Label61
        '
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label61.Location = New System.Drawing.Point(773, 190)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(123, 30)
        Me.Label61.TabIndex = 59
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label62.Location = New System.Drawing.Point(773, 220)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(123, 120)
        Me.Label62.TabIndex = 59
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label70.Location = New System.Drawing.Point(773, 370)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(123, 90)
        Me.Label70.TabIndex = 59
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label71.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label71.Location = New System.Drawing.Point(773, 340)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(123, 30)
        Me.Label71.TabIndex = 59
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label75.Location = New System.Drawing.Point(773, 490)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(123, 30)
        Me.Label75.TabIndex = 59
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label76.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label76.Location = New System.Drawing.Point(773, 460)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(123, 30)
        Me.Label76.TabIndex = 59
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label77.Location = New System.Drawing.Point(773, 610)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(123, 30)
        Me.Label77.TabIndex = 59
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label79.Location = New System.Drawing.Point(773, 670)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(123, 30)
        Me.Label79.TabIndex = 59
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label80.Location = New System.Drawing.Point(773, 640)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(123, 30)
        Me.Label80.TabIndex = 59
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label81.Location = New System.Drawing.Point(773, 550)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(123, 60)
        Me.Label81.TabIndex = 59
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label82.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label82.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label82.Location = New System.Drawing.Point(773, 520)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(123, 30)
        Me.Label82.TabIndex = 59
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label84.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label84.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label84.Location = New System.Drawing.Point(896, 160)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(123, 30)
        Me.Label84.TabIndex = 59
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label85.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label85.Location = New System.Drawing.Point(896, 610)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(123, 30)
        Me.Label85.TabIndex = 59
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label87.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label87.Location = New System.Drawing.Point(896, 670)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(123, 30)
        Me.Label87.TabIndex = 59
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label88.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label88.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label88.Location = New System.Drawing.Point(896, 640)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(123, 30)
        Me.Label88.TabIndex = 59
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label89.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label89.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label89.Location = New System.Drawing.Point(896, 550)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(123, 60)
        Me.Label89.TabIndex = 59
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label90.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label90.Location = New System.Drawing.Point(896, 520)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(123, 30)
        Me.Label90.TabIndex = 59
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label91.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label91.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label91.Location = New System.Drawing.Point(896, 220)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(123, 120)
        Me.Label91.TabIndex = 59
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label94.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label94.Location = New System.Drawing.Point(896, 370)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(123, 90)
        Me.Label94.TabIndex = 59
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label97.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label97.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label97.Location = New System.Drawing.Point(896, 490)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(123, 30)
        Me.Label97.TabIndex = 59
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label98.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label98.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label98.Location = New System.Drawing.Point(896, 460)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(123, 30)
        Me.Label98.TabIndex = 59
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label100.Location = New System.Drawing.Point(896, 340)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(123, 30)
        Me.Label100.TabIndex = 59
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkR03
        '
        Me.chkR03.Location = New System.Drawing.Point(918, 195)
        Me.chkR03.Name = "chkR03"
        Me.chkR03.Size = New System.Drawing.Size(68, 20)
        Me.chkR03.TabIndex = 67
        Me.chkR03.Visible = False
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label93.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label93.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label93.Location = New System.Drawing.Point(896, 190)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(123, 30)
        Me.Label93.TabIndex = 59
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkS03
        '
        Me.chkS03.Location = New System.Drawing.Point(795, 195)
        Me.chkS03.Name = "chkS03"
        Me.chkS03.Size = New System.Drawing.Size(67, 20)
        Me.chkS03.TabIndex = 67
        '
        'chkS04
        '
        Me.chkS04.Location = New System.Drawing.Point(795, 270)
        Me.chkS04.Name = "chkS04"
        Me.chkS04.Size = New System.Drawing.Size(67, 20)
        Me.chkS04.TabIndex = 67
        '
        'chkR04
        '
        Me.chkR04.Location = New System.Drawing.Point(918, 270)
        Me.chkR04.Name = "chkR04"
        Me.chkR04.Size = New System.Drawing.Size(68, 20)
        Me.chkR04.TabIndex = 67
        Me.chkR04.Visible = False
        '
        'chkS06
        '
        Me.chkS06.Location = New System.Drawing.Point(795, 410)
        Me.chkS06.Name = "chkS06"
        Me.chkS06.Size = New System.Drawing.Size(67, 20)
        Me.chkS06.TabIndex = 67
        '
        'chkS05
        '
        Me.chkS05.Location = New System.Drawing.Point(795, 345)
        Me.chkS05.Name = "chkS05"
        Me.chkS05.Size = New System.Drawing.Size(67, 20)
        Me.chkS05.TabIndex = 67
        '
        'chkS09
        '
        Me.chkS09.Location = New System.Drawing.Point(795, 525)
        Me.chkS09.Name = "chkS09"
        Me.chkS09.Size = New System.Drawing.Size(67, 20)
        Me.chkS09.TabIndex = 67
        '
        'chkS10
        '
        Me.chkS10.Location = New System.Drawing.Point(795, 570)
        Me.chkS10.Name = "chkS10"
        Me.chkS10.Size = New System.Drawing.Size(67, 20)
        Me.chkS10.TabIndex = 67
        '
        'chkS07
        '
        Me.chkS07.Location = New System.Drawing.Point(795, 465)
        Me.chkS07.Name = "chkS07"
        Me.chkS07.Size = New System.Drawing.Size(67, 20)
        Me.chkS07.TabIndex = 67
        '
        'chkS08
        '
        Me.chkS08.Location = New System.Drawing.Point(795, 495)
        Me.chkS08.Name = "chkS08"
        Me.chkS08.Size = New System.Drawing.Size(67, 20)
        Me.chkS08.TabIndex = 67
        '
        'chkS12
        '
        Me.chkS12.Location = New System.Drawing.Point(795, 645)
        Me.chkS12.Name = "chkS12"
        Me.chkS12.Size = New System.Drawing.Size(67, 20)
        Me.chkS12.TabIndex = 67
        '
        'chkS11
        '
        Me.chkS11.Location = New System.Drawing.Point(795, 615)
        Me.chkS11.Name = "chkS11"
        Me.chkS11.Size = New System.Drawing.Size(67, 20)
        Me.chkS11.TabIndex = 67
        '
        'chkS13
        '
        Me.chkS13.Location = New System.Drawing.Point(795, 675)
        Me.chkS13.Name = "chkS13"
        Me.chkS13.Size = New System.Drawing.Size(67, 20)
        Me.chkS13.TabIndex = 67
        '
        'chkR05
        '
        Me.chkR05.Location = New System.Drawing.Point(918, 345)
        Me.chkR05.Name = "chkR05"
        Me.chkR05.Size = New System.Drawing.Size(68, 20)
        Me.chkR05.TabIndex = 67
        Me.chkR05.Visible = False
        '
        'chkR09
        '
        Me.chkR09.Location = New System.Drawing.Point(918, 525)
        Me.chkR09.Name = "chkR09"
        Me.chkR09.Size = New System.Drawing.Size(68, 20)
        Me.chkR09.TabIndex = 67
        Me.chkR09.Visible = False
        '
        'chkR10
        '
        Me.chkR10.Location = New System.Drawing.Point(918, 570)
        Me.chkR10.Name = "chkR10"
        Me.chkR10.Size = New System.Drawing.Size(68, 20)
        Me.chkR10.TabIndex = 67
        Me.chkR10.Visible = False
        '
        'chkR07
        '
        Me.chkR07.Location = New System.Drawing.Point(918, 465)
        Me.chkR07.Name = "chkR07"
        Me.chkR07.Size = New System.Drawing.Size(68, 20)
        Me.chkR07.TabIndex = 67
        Me.chkR07.Visible = False
        '
        'chkR08
        '
        Me.chkR08.Location = New System.Drawing.Point(918, 495)
        Me.chkR08.Name = "chkR08"
        Me.chkR08.Size = New System.Drawing.Size(68, 20)
        Me.chkR08.TabIndex = 67
        Me.chkR08.Visible = False
        '
        'chkR13
        '
        Me.chkR13.Location = New System.Drawing.Point(918, 675)
        Me.chkR13.Name = "chkR13"
        Me.chkR13.Size = New System.Drawing.Size(68, 20)
        Me.chkR13.TabIndex = 67
        Me.chkR13.Visible = False
        '
        'chkR11
        '
        Me.chkR11.Location = New System.Drawing.Point(918, 615)
        Me.chkR11.Name = "chkR11"
        Me.chkR11.Size = New System.Drawing.Size(68, 20)
        Me.chkR11.TabIndex = 67
        Me.chkR11.Visible = False
        '
        'chkR12
        '
        Me.chkR12.Location = New System.Drawing.Point(918, 645)
        Me.chkR12.Name = "chkR12"
        Me.chkR12.Size = New System.Drawing.Size(68, 20)
        Me.chkR12.TabIndex = 67
        Me.chkR12.Visible = False
        '
        'lblResS
        '
        Me.lblResS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblResS.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblResS.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lblResS.Location = New System.Drawing.Point(773, 700)
        Me.lblResS.Name = "lblResS"
        Me.lblResS.Size = New System.Drawing.Size(123, 30)
        Me.lblResS.TabIndex = 33
        Me.lblResS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResR
        '
        Me.lblResR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblResR.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblResR.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lblResR.Location = New System.Drawing.Point(896, 700)
        Me.lblResR.Name = "lblResR"
        Me.lblResR.Size = New System.Drawing.Size(123, 30)
        Me.lblResR.TabIndex = 33
        Me.lblResR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkR06
        '
        Me.chkR06.Location = New System.Drawing.Point(918, 410)
        Me.chkR06.Name = "chkR06"
        Me.chkR06.Size = New System.Drawing.Size(68, 20)
        Me.chkR06.TabIndex = 68
        Me.chkR06.Visible = False
        '
        'FrmRekka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1065, 677)
        Me.Controls.Add(Me.chkR06)
        Me.Controls.Add(Me.chkS01)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblji01)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.lblTiku)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.chkR01)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.chkR02)
        Me.Controls.Add(Me.chkS02)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.chkR03)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.chkS03)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.chkS04)
        Me.Controls.Add(Me.chkR04)
        Me.Controls.Add(Me.chkS06)
        Me.Controls.Add(Me.chkS05)
        Me.Controls.Add(Me.chkS09)
        Me.Controls.Add(Me.chkS10)
        Me.Controls.Add(Me.chkS07)
        Me.Controls.Add(Me.chkS08)
        Me.Controls.Add(Me.chkS12)
        Me.Controls.Add(Me.chkS11)
        Me.Controls.Add(Me.chkS13)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.chkR05)
        Me.Controls.Add(Me.chkR09)
        Me.Controls.Add(Me.chkR10)
        Me.Controls.Add(Me.chkR07)
        Me.Controls.Add(Me.chkR08)
        Me.Controls.Add(Me.chkR13)
        Me.Controls.Add(Me.chkR11)
        Me.Controls.Add(Me.chkR12)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.lblResS)
        Me.Controls.Add(Me.lblResR)
        Me.Name = "FrmRekka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "劣化度による低減係数D"
        Me.ResumeLayout(False)

    End Sub
End Class
