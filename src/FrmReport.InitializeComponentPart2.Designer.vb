Option Strict Off
Option Explicit On

Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.lblHbPw2.Location = New System.Drawing.Point(551, 168)
        Me.lblHbPw2.Name = "lblHbPw2"
        Me.lblHbPw2.Size = New System.Drawing.Size(128, 24)
        Me.lblHbPw2.TabIndex = 111
        Me.lblHbPw2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKbPw2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbPw2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbPw2.Location = New System.Drawing.Point(551, 120)
        Me.lblKbPw2.Name = "lblKbPw2"
        Me.lblKbPw2.Size = New System.Drawing.Size(128, 24)
        Me.lblKbPw2.TabIndex = 112
        Me.lblKbPw2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHaPw1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaPw1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaPw1.Location = New System.Drawing.Point(551, 240)
        Me.lblHaPw1.Name = "lblHaPw1"
        Me.lblHaPw1.Size = New System.Drawing.Size(128, 24)
        Me.lblHaPw1.TabIndex = 115
        Me.lblHaPw1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKaPw1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaPw1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaPw1.Location = New System.Drawing.Point(551, 192)
        Me.lblKaPw1.Name = "lblKaPw1"
        Me.lblKaPw1.Size = New System.Drawing.Size(128, 24)
        Me.lblKaPw1.TabIndex = 118
        Me.lblKaPw1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHbPw1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbPw1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbPw1.Location = New System.Drawing.Point(551, 264)
        Me.lblHbPw1.Name = "lblHbPw1"
        Me.lblHbPw1.Size = New System.Drawing.Size(128, 24)
        Me.lblHbPw1.TabIndex = 119
        Me.lblHbPw1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKbPw1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbPw1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbPw1.Location = New System.Drawing.Point(551, 216)
        Me.lblKbPw1.Name = "lblKbPw1"
        Me.lblKbPw1.Size = New System.Drawing.Size(128, 24)
        Me.lblKbPw1.TabIndex = 116
        Me.lblKbPw1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHbPe1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbPe1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbPe1.Location = New System.Drawing.Point(679, 264)
        Me.lblHbPe1.Name = "lblHbPe1"
        Me.lblHbPe1.Size = New System.Drawing.Size(128, 24)
        Me.lblHbPe1.TabIndex = 117
        Me.lblHbPe1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKbPe1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbPe1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbPe1.Location = New System.Drawing.Point(679, 216)
        Me.lblKbPe1.Name = "lblKbPe1"
        Me.lblKbPe1.Size = New System.Drawing.Size(128, 24)
        Me.lblKbPe1.TabIndex = 66
        Me.lblKbPe1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHaPe1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaPe1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaPe1.Location = New System.Drawing.Point(679, 240)
        Me.lblHaPe1.Name = "lblHaPe1"
        Me.lblHaPe1.Size = New System.Drawing.Size(128, 24)
        Me.lblHaPe1.TabIndex = 67
        Me.lblHaPe1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKaPe1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaPe1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaPe1.Location = New System.Drawing.Point(679, 192)
        Me.lblKaPe1.Name = "lblKaPe1"
        Me.lblKaPe1.Size = New System.Drawing.Size(128, 24)
        Me.lblKaPe1.TabIndex = 64
        Me.lblKaPe1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHaPe2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaPe2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaPe2.Location = New System.Drawing.Point(679, 144)
        Me.lblHaPe2.Name = "lblHaPe2"
        Me.lblHaPe2.Size = New System.Drawing.Size(128, 24)
        Me.lblHaPe2.TabIndex = 65
        Me.lblHaPe2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKaPe2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaPe2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaPe2.Location = New System.Drawing.Point(679, 96)
        Me.lblKaPe2.Name = "lblKaPe2"
        Me.lblKaPe2.Size = New System.Drawing.Size(128, 24)
        Me.lblKaPe2.TabIndex = 68
        Me.lblKaPe2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHbPe2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbPe2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbPe2.Location = New System.Drawing.Point(679, 168)
        Me.lblHbPe2.Name = "lblHbPe2"
        Me.lblHbPe2.Size = New System.Drawing.Size(128, 24)
        Me.lblHbPe2.TabIndex = 71
        Me.lblHbPe2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKbPe2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbPe2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbPe2.Location = New System.Drawing.Point(679, 120)
        Me.lblKbPe2.Name = "lblKbPe2"
        Me.lblKbPe2.Size = New System.Drawing.Size(128, 24)
        Me.lblKbPe2.TabIndex = 72
        Me.lblKbPe2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKbP2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbP2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbP2.Location = New System.Drawing.Point(807, 120)
        Me.lblKbP2.Name = "lblKbP2"
        Me.lblKbP2.Size = New System.Drawing.Size(128, 24)
        Me.lblKbP2.TabIndex = 69
        Me.lblKbP2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHbP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbP1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbP1.Location = New System.Drawing.Point(807, 264)
        Me.lblHbP1.Name = "lblHbP1"
        Me.lblHbP1.Size = New System.Drawing.Size(128, 24)
        Me.lblHbP1.TabIndex = 70
        Me.lblHbP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKbP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbP1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbP1.Location = New System.Drawing.Point(807, 216)
        Me.lblKbP1.Name = "lblKbP1"
        Me.lblKbP1.Size = New System.Drawing.Size(128, 24)
        Me.lblKbP1.TabIndex = 57
        Me.lblKbP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHaP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaP1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaP1.Location = New System.Drawing.Point(807, 240)
        Me.lblHaP1.Name = "lblHaP1"
        Me.lblHaP1.Size = New System.Drawing.Size(128, 24)
        Me.lblHaP1.TabIndex = 58
        Me.lblHaP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKaP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaP1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaP1.Location = New System.Drawing.Point(807, 192)
        Me.lblKaP1.Name = "lblKaP1"
        Me.lblKaP1.Size = New System.Drawing.Size(128, 24)
        Me.lblKaP1.TabIndex = 55
        Me.lblKaP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHaP2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaP2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaP2.Location = New System.Drawing.Point(807, 144)
        Me.lblHaP2.Name = "lblHaP2"
        Me.lblHaP2.Size = New System.Drawing.Size(128, 24)
        Me.lblHaP2.TabIndex = 56
        Me.lblHaP2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKaP2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaP2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaP2.Location = New System.Drawing.Point(807, 96)
        Me.lblKaP2.Name = "lblKaP2"
        Me.lblKaP2.Size = New System.Drawing.Size(128, 24)
        Me.lblKaP2.TabIndex = 59
        Me.lblKaP2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHbP2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbP2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbP2.Location = New System.Drawing.Point(807, 168)
        Me.lblHbP2.Name = "lblHbP2"
        Me.lblHbP2.Size = New System.Drawing.Size(128, 24)
        Me.lblHbP2.TabIndex = 62
        Me.lblHbP2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKbJ1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbJ1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbJ1.Location = New System.Drawing.Point(935, 216)
        Me.lblKbJ1.Name = "lblKbJ1"
        Me.lblKbJ1.Size = New System.Drawing.Size(140, 24)
        Me.lblKbJ1.TabIndex = 63
        Me.lblKbJ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHbJ1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbJ1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbJ1.Location = New System.Drawing.Point(935, 264)
        Me.lblHbJ1.Name = "lblHbJ1"
        Me.lblHbJ1.Size = New System.Drawing.Size(140, 24)
        Me.lblHbJ1.TabIndex = 60
        Me.lblHbJ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKbJ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbJ2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbJ2.Location = New System.Drawing.Point(935, 120)
        Me.lblKbJ2.Name = "lblKbJ2"
        Me.lblKbJ2.Size = New System.Drawing.Size(140, 24)
        Me.lblKbJ2.TabIndex = 61
        Me.lblKbJ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHbJ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbJ2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbJ2.Location = New System.Drawing.Point(935, 168)
        Me.lblHbJ2.Name = "lblHbJ2"
        Me.lblHbJ2.Size = New System.Drawing.Size(140, 24)
        Me.lblHbJ2.TabIndex = 73
        Me.lblHbJ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKaJ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaJ2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaJ2.Location = New System.Drawing.Point(935, 96)
        Me.lblKaJ2.Name = "lblKaJ2"
        Me.lblKaJ2.Size = New System.Drawing.Size(140, 24)
        Me.lblKaJ2.TabIndex = 85
        Me.lblKaJ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHaJ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaJ2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaJ2.Location = New System.Drawing.Point(935, 144)
        Me.lblHaJ2.Name = "lblHaJ2"
        Me.lblHaJ2.Size = New System.Drawing.Size(140, 24)
        Me.lblHaJ2.TabIndex = 86
        Me.lblHaJ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKaJ1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaJ1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaJ1.Location = New System.Drawing.Point(935, 192)
        Me.lblKaJ1.Name = "lblKaJ1"
        Me.lblKaJ1.Size = New System.Drawing.Size(140, 24)
        Me.lblKaJ1.TabIndex = 83
        Me.lblKaJ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHaJ1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaJ1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaJ1.Location = New System.Drawing.Point(935, 240)
        Me.lblHaJ1.Name = "lblHaJ1"
        Me.lblHaJ1.Size = New System.Drawing.Size(140, 24)
        Me.lblHaJ1.TabIndex = 84
        Me.lblHaJ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblYE1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYE1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYE1.Location = New System.Drawing.Point(1075, 240)
        Me.lblYE1.Name = "lblYE1"
        Me.lblYE1.Size = New System.Drawing.Size(154, 48)
        Me.lblYE1.TabIndex = 87
        Me.lblYE1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblXE1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblXE1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblXE1.Location = New System.Drawing.Point(1075, 192)
        Me.lblXE1.Name = "lblXE1"
        Me.lblXE1.Size = New System.Drawing.Size(154, 48)
        Me.lblXE1.TabIndex = 90
        Me.lblXE1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblYE2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYE2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYE2.Location = New System.Drawing.Point(1075, 144)
        Me.lblYE2.Name = "lblYE2"
        Me.lblYE2.Size = New System.Drawing.Size(154, 48)
        Me.lblYE2.TabIndex = 91
        Me.lblYE2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblXE2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblXE2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblXE2.Location = New System.Drawing.Point(1075, 96)
        Me.lblXE2.Name = "lblXE2"
        Me.lblXE2.Size = New System.Drawing.Size(154, 48)
        Me.lblXE2.TabIndex = 88
        Me.lblXE2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(192, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 24)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "梁間a"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(192, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 24)
        Me.Label6.TabIndex = 82
        Me.Label6.Text = "梁間b"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(192, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 24)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "桁行a"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(192, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 24)
        Me.Label13.TabIndex = 80
        Me.Label13.Text = "桁行b"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(269, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(140, 48)
        Me.Label30.TabIndex = 96
        Me.Label30.Text = "床面積"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblKbS2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbS2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbS2.Location = New System.Drawing.Point(269, 120)
        Me.lblKbS2.Name = "lblKbS2"
        Me.lblKbS2.Size = New System.Drawing.Size(140, 24)
        Me.lblKbS2.TabIndex = 123
        Me.lblKbS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHaS2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaS2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaS2.Location = New System.Drawing.Point(269, 144)
        Me.lblHaS2.Name = "lblHaS2"
        Me.lblHaS2.Size = New System.Drawing.Size(140, 24)
        Me.lblHaS2.TabIndex = 120
        Me.lblHaS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKaS2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaS2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaS2.Location = New System.Drawing.Point(269, 96)
        Me.lblKaS2.Name = "lblKaS2"
        Me.lblKaS2.Size = New System.Drawing.Size(140, 24)
        Me.lblKaS2.TabIndex = 121
        Me.lblKaS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHbS2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbS2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbS2.Location = New System.Drawing.Point(269, 168)
        Me.lblHbS2.Name = "lblHbS2"
        Me.lblHbS2.Size = New System.Drawing.Size(140, 24)
        Me.lblHbS2.TabIndex = 124
        Me.lblHbS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKbS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKbS1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbS1.Location = New System.Drawing.Point(269, 216)
        Me.lblKbS1.Name = "lblKbS1"
        Me.lblKbS1.Size = New System.Drawing.Size(140, 24)
        Me.lblKbS1.TabIndex = 127
        Me.lblKbS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHaS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHaS1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaS1.Location = New System.Drawing.Point(269, 240)
        Me.lblHaS1.Name = "lblHaS1"
        Me.lblHaS1.Size = New System.Drawing.Size(140, 24)
        Me.lblHaS1.TabIndex = 128
        Me.lblHaS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblKaS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaS1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaS1.Location = New System.Drawing.Point(269, 192)
        Me.lblKaS1.Name = "lblKaS1"
        Me.lblKaS1.Size = New System.Drawing.Size(140, 24)
        Me.lblKaS1.TabIndex = 125
        Me.lblKaS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lblHbS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHbS1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHbS1.Location = New System.Drawing.Point(269, 264)
        Me.lblHbS1.Name = "lblHbS1"
        Me.lblHbS1.Size = New System.Drawing.Size(140, 24)
        Me.lblHbS1.TabIndex = 126
        Me.lblHbS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.TabHen.Controls.Add(Me.Label47)
        Me.TabHen.Controls.Add(Me.TabC_S)
        Me.TabHen.Controls.Add(Me.lblGx2)
        Me.TabHen.Controls.Add(Me.lblGy2)
        Me.TabHen.Controls.Add(Me.lblGx1)
        Me.TabHen.Controls.Add(Me.lblGy1)
        Me.TabHen.Controls.Add(Me.Label50)
        Me.TabHen.Controls.Add(Me.Label38)
        Me.TabHen.Controls.Add(Me.Label79)
        Me.TabHen.Controls.Add(Me.lblSy2)
        Me.TabHen.Controls.Add(Me.lblSx1)
        Me.TabHen.Controls.Add(Me.lblSy1)
        Me.TabHen.Controls.Add(Me.lblSx2)
        Me.TabHen.Controls.Add(Me.Label52)
        Me.TabHen.Controls.Add(Me.lblYane)
        Me.TabHen.Controls.Add(Me.lblex2)
        Me.TabHen.Controls.Add(Me.lbley2)
        Me.TabHen.Controls.Add(Me.lblex1)
        Me.TabHen.Controls.Add(Me.lbley1)
        Me.TabHen.Controls.Add(Me.Label88)
        Me.TabHen.Controls.Add(Me.Label89)
        Me.TabHen.Controls.Add(Me.Label90)
        Me.TabHen.Controls.Add(Me.lblky2)
        Me.TabHen.Controls.Add(Me.lblkx1)
        Me.TabHen.Controls.Add(Me.lblky1)
        Me.TabHen.Controls.Add(Me.lblkx2)
        Me.TabHen.Controls.Add(Me.Label95)
        Me.TabHen.Controls.Add(Me.lblrex2)
        Me.TabHen.Controls.Add(Me.lblrey1)
        Me.TabHen.Controls.Add(Me.lblrex1)
        Me.TabHen.Controls.Add(Me.lblrey2)
        Me.TabHen.Controls.Add(Me.Label105)
        Me.TabHen.Controls.Add(Me.lblhenx1)
        Me.TabHen.Controls.Add(Me.lblheny2)
        Me.TabHen.Controls.Add(Me.Label110)
        Me.TabHen.Controls.Add(Me.lblhenx2)
        Me.TabHen.Controls.Add(Me.lblheny1)
        Me.TabHen.Controls.Add(Me.lbltex1)
        Me.TabHen.Controls.Add(Me.lbltey2)
        Me.TabHen.Controls.Add(Me.Label119)
        Me.TabHen.Controls.Add(Me.lbltex2)
        Me.TabHen.Controls.Add(Me.lbltey1)
        Me.TabHen.Controls.Add(Me.Label131)
        Me.TabHen.Controls.Add(Me.Label132)
        Me.TabHen.Controls.Add(Me.Label133)
        Me.TabHen.Controls.Add(Me.Label134)
        Me.TabHen.Controls.Add(Me.Label135)
        Me.TabHen.Controls.Add(Me.Label126)
        Me.TabHen.Controls.Add(Me.Label127)
        Me.TabHen.Controls.Add(Me.Label128)
        Me.TabHen.Controls.Add(Me.Label129)
        Me.TabHen.Controls.Add(Me.Label130)
        Me.TabHen.Controls.Add(Me.Label41)
        Me.TabHen.Controls.Add(Me.Label43)
        Me.TabHen.Controls.Add(Me.Label51)
        Me.TabHen.Controls.Add(Me.Label53)
        Me.TabHen.Controls.Add(Me.Label57)
        Me.TabHen.Controls.Add(Me.Label58)
        Me.TabHen.Controls.Add(Me.Label78)
        Me.TabHen.Controls.Add(Me.Label80)
        Me.TabHen.Controls.Add(Me.Label54)
        Me.TabHen.Controls.Add(Me.Label55)
        Me.TabHen.Controls.Add(Me.Label84)
        Me.TabHen.Controls.Add(Me.Label85)
        Me.TabHen.Controls.Add(Me.Label44)
        Me.TabHen.Controls.Add(Me.Label45)
        Me.TabHen.Controls.Add(Me.Label59)
        Me.TabHen.Controls.Add(Me.Label61)
        Me.TabHen.Controls.Add(Me.Label82)
        Me.TabHen.Controls.Add(Me.Label83)
        Me.TabHen.Controls.Add(Me.Label87)
        Me.TabHen.Controls.Add(Me.Label91)
        Me.TabHen.Controls.Add(Me.Label141)
        Me.TabHen.Controls.Add(Me.Label142)
        Me.TabHen.Controls.Add(Me.Label143)
        Me.TabHen.Controls.Add(Me.Label144)
        Me.TabHen.Location = New System.Drawing.Point(4, 28)
        Me.TabHen.Name = "TabHen"
        Me.TabHen.Size = New System.Drawing.Size(1393, 334)
        Me.TabHen.TabIndex = 1
        Me.TabHen.Text = "偏心率による低減係数"

        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(723, 67)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(51, 48)
        Me.Label47.TabIndex = 108
        Me.Label47.Text = "2F"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.TabC_S.Controls.Add(Me.S_1F)
        Me.TabC_S.Controls.Add(Me.S_2F)
        Me.TabC_S.Location = New System.Drawing.Point(23, 16)
        Me.TabC_S.Name = "TabC_S"
        Me.TabC_S.SelectedIndex = 0
        Me.TabC_S.Size = New System.Drawing.Size(678, 312)
        Me.TabC_S.TabIndex = 0

        Me.S_1F.Controls.Add(Me.Label36)
        Me.S_1F.Controls.Add(Me.lblA1)
        Me.S_1F.Controls.Add(Me.Label40)
        Me.S_1F.Controls.Add(Me.lblAxi1)
        Me.S_1F.Controls.Add(Me.Label42)
        Me.S_1F.Controls.Add(Me.lblAyi1)
        Me.S_1F.Controls.Add(Me.gd1)
        Me.S_1F.Controls.Add(Me.Label100)
        Me.S_1F.Controls.Add(Me.lblA1_ex)
        Me.S_1F.Location = New System.Drawing.Point(4, 28)
        Me.S_1F.Name = "S_1F"
        Me.S_1F.Size = New System.Drawing.Size(670, 280)
        Me.S_1F.TabIndex = 0
        Me.S_1F.Text = "1F"

        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(153, 238)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 24)
        Me.Label36.TabIndex = 106
        Me.Label36.Text = "ΣA(㎡)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblA1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblA1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblA1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblA1.Location = New System.Drawing.Point(243, 238)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.Size = New System.Drawing.Size(77, 24)
        Me.lblA1.TabIndex = 107
        Me.lblA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(320, 238)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(89, 24)
        Me.Label40.TabIndex = 108
        Me.Label40.Text = "ΣA*xi"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblAxi1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAxi1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAxi1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAxi1.Location = New System.Drawing.Point(409, 238)
        Me.lblAxi1.Name = "lblAxi1"
        Me.lblAxi1.Size = New System.Drawing.Size(78, 24)
        Me.lblAxi1.TabIndex = 103
        Me.lblAxi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(487, 238)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(89, 24)
        Me.Label42.TabIndex = 104
        Me.Label42.Text = "ΣA*yi"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblAyi1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAyi1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAyi1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAyi1.Location = New System.Drawing.Point(576, 238)
        Me.lblAyi1.Name = "lblAyi1"
        Me.lblAyi1.Size = New System.Drawing.Size(77, 24)
        Me.lblAyi1.TabIndex = 105
        Me.lblAyi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        ' gd1
        Me.gd1.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gd1.CaptionVisible = False
        Me.gd1.DataMember = ""
        Me.gd1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gd1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gd1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gd1.Location = New System.Drawing.Point(13, 12)
        Me.gd1.Name = "gd1"
        Me.gd1.RowHeadersVisible = False
        Me.gd1.RowHeaderWidth = 0
        Me.gd1.Size = New System.Drawing.Size(640, 222)
        Me.gd1.TabIndex = 7

        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label100.Location = New System.Drawing.Point(13, 238)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(76, 24)
        Me.Label100.TabIndex = 106
        Me.Label100.Text = "直入力"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblA1_ex.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblA1_ex.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblA1_ex.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblA1_ex.Location = New System.Drawing.Point(89, 238)
        Me.lblA1_ex.Name = "lblA1_ex"
        Me.lblA1_ex.Size = New System.Drawing.Size(64, 24)
        Me.lblA1_ex.TabIndex = 107
        Me.lblA1_ex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.S_2F.Controls.Add(Me.Label102)
        Me.S_2F.Controls.Add(Me.lblA2_ex)
        Me.S_2F.Controls.Add(Me.Label37)
        Me.S_2F.Controls.Add(Me.gd2)
        Me.S_2F.Controls.Add(Me.lblA2)
        Me.S_2F.Controls.Add(Me.Label3)
        Me.S_2F.Controls.Add(Me.lblAxi2)
        Me.S_2F.Controls.Add(Me.Label39)
        Me.S_2F.Controls.Add(Me.lblAyi2)
        Me.S_2F.Location = New System.Drawing.Point(4, 28)
        Me.S_2F.Name = "S_2F"
        Me.S_2F.Size = New System.Drawing.Size(670, 280)
        Me.S_2F.TabIndex = 1
        Me.S_2F.Text = "2F"

        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label102.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label102.Location = New System.Drawing.Point(14, 238)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(76, 24)
        Me.Label102.TabIndex = 108
        Me.Label102.Text = "直入力"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblA2_ex.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblA2_ex.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblA2_ex.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblA2_ex.Location = New System.Drawing.Point(90, 238)
        Me.lblA2_ex.Name = "lblA2_ex"
        Me.lblA2_ex.Size = New System.Drawing.Size(64, 24)
        Me.lblA2_ex.TabIndex = 109
        Me.lblA2_ex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(154, 238)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(91, 24)
        Me.Label37.TabIndex = 102
        Me.Label37.Text = "ΣA(㎡)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        ' gd2
        Me.gd2.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gd2.CaptionVisible = False
        Me.gd2.DataMember = ""
        Me.gd2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gd2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gd2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gd2.Location = New System.Drawing.Point(13, 12)
        Me.gd2.Name = "gd2"
        Me.gd2.RowHeadersVisible = False
        Me.gd2.RowHeaderWidth = 0
        Me.gd2.Size = New System.Drawing.Size(640, 222)
        Me.gd2.TabIndex = 8

        Me.lblA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblA2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblA2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblA2.Location = New System.Drawing.Point(245, 238)
        Me.lblA2.Name = "lblA2"
        Me.lblA2.Size = New System.Drawing.Size(76, 24)
        Me.lblA2.TabIndex = 102
        Me.lblA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(321, 238)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 24)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "ΣA*xi"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblAxi2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAxi2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAxi2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAxi2.Location = New System.Drawing.Point(410, 238)
        Me.lblAxi2.Name = "lblAxi2"
        Me.lblAxi2.Size = New System.Drawing.Size(78, 24)
        Me.lblAxi2.TabIndex = 102
        Me.lblAxi2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(488, 238)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(89, 24)
        Me.Label39.TabIndex = 102
        Me.Label39.Text = "ΣA*yi"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblAyi2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAyi2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAyi2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAyi2.Location = New System.Drawing.Point(577, 238)
        Me.lblAyi2.Name = "lblAyi2"
        Me.lblAyi2.Size = New System.Drawing.Size(77, 24)
        Me.lblAyi2.TabIndex = 102
        Me.lblAyi2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblGx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGx2.Location = New System.Drawing.Point(864, 67)
        Me.lblGx2.Name = "lblGx2"
        Me.lblGx2.Size = New System.Drawing.Size(77, 24)
        Me.lblGx2.TabIndex = 110
        Me.lblGx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblGy2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGy2.Location = New System.Drawing.Point(864, 91)
        Me.lblGy2.Name = "lblGy2"
        Me.lblGy2.Size = New System.Drawing.Size(77, 24)
        Me.lblGy2.TabIndex = 109
        Me.lblGy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblGx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGx1.Location = New System.Drawing.Point(864, 115)
        Me.lblGx1.Name = "lblGx1"
        Me.lblGx1.Size = New System.Drawing.Size(77, 24)
        Me.lblGx1.TabIndex = 110
        Me.lblGx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblGy1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGy1.Location = New System.Drawing.Point(864, 139)
        Me.lblGy1.Name = "lblGy1"
        Me.lblGy1.Size = New System.Drawing.Size(77, 24)
        Me.lblGy1.TabIndex = 109
        Me.lblGy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(723, 115)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(51, 48)
        Me.Label50.TabIndex = 108
        Me.Label50.Text = "1F"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(825, 43)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(116, 24)
        Me.Label38.TabIndex = 110
        Me.Label38.Text = "重心位置"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(941, 43)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(153, 24)
        Me.Label79.TabIndex = 110
        Me.Label79.Text = "剛心位置"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblSy2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSy2.Location = New System.Drawing.Point(979, 91)
        Me.lblSy2.Name = "lblSy2"
        Me.lblSy2.Size = New System.Drawing.Size(115, 24)
        Me.lblSy2.TabIndex = 109
        Me.lblSy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblSx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSx1.Location = New System.Drawing.Point(979, 115)
        Me.lblSx1.Name = "lblSx1"
        Me.lblSx1.Size = New System.Drawing.Size(115, 24)
        Me.lblSx1.TabIndex = 110
        Me.lblSx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblSy1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSy1.Location = New System.Drawing.Point(979, 139)
        Me.lblSy1.Name = "lblSy1"
        Me.lblSy1.Size = New System.Drawing.Size(115, 24)
        Me.lblSy1.TabIndex = 109
        Me.lblSy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblSx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSx2.Location = New System.Drawing.Point(979, 67)
        Me.lblSx2.Name = "lblSx2"
        Me.lblSx2.Size = New System.Drawing.Size(115, 24)
        Me.lblSx2.TabIndex = 110
        Me.lblSx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(1235, 43)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(128, 24)
        Me.Label52.TabIndex = 110
        Me.Label52.Text = "屋根材"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblYane.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYane.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYane.Location = New System.Drawing.Point(1235, 67)
        Me.lblYane.Name = "lblYane"
        Me.lblYane.Size = New System.Drawing.Size(128, 24)
        Me.lblYane.TabIndex = 110
        Me.lblYane.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblex2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblex2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblex2.Location = New System.Drawing.Point(1133, 67)
        Me.lblex2.Name = "lblex2"
        Me.lblex2.Size = New System.Drawing.Size(102, 24)
        Me.lblex2.TabIndex = 110
        Me.lblex2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lbley2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbley2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbley2.Location = New System.Drawing.Point(1133, 91)
        Me.lbley2.Name = "lbley2"
        Me.lbley2.Size = New System.Drawing.Size(102, 24)
        Me.lbley2.TabIndex = 109
        Me.lbley2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblex1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblex1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblex1.Location = New System.Drawing.Point(1133, 115)
        Me.lblex1.Name = "lblex1"
        Me.lblex1.Size = New System.Drawing.Size(102, 24)
        Me.lblex1.TabIndex = 110
        Me.lblex1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lbley1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbley1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbley1.Location = New System.Drawing.Point(1133, 139)
        Me.lbley1.Name = "lbley1"
        Me.lbley1.Size = New System.Drawing.Size(102, 24)
        Me.lbley1.TabIndex = 109
        Me.lbley1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label88.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.Location = New System.Drawing.Point(723, 271)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(51, 48)
        Me.Label88.TabIndex = 108
        Me.Label88.Text = "1F"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label89.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.Location = New System.Drawing.Point(1094, 43)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(141, 24)
        Me.Label89.TabIndex = 110
        Me.Label89.Text = "偏心距離"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(825, 199)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(154, 24)
        Me.Label90.TabIndex = 110
        Me.Label90.Text = "ねじれ剛性"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblky2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblky2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblky2.Location = New System.Drawing.Point(864, 247)
        Me.lblky2.Name = "lblky2"
        Me.lblky2.Size = New System.Drawing.Size(115, 24)
        Me.lblky2.TabIndex = 109
        Me.lblky2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblkx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkx1.Location = New System.Drawing.Point(864, 271)
        Me.lblkx1.Name = "lblkx1"
        Me.lblkx1.Size = New System.Drawing.Size(115, 24)
        Me.lblkx1.TabIndex = 110
        Me.lblkx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblky1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblky1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblky1.Location = New System.Drawing.Point(864, 295)
        Me.lblky1.Name = "lblky1"
        Me.lblky1.Size = New System.Drawing.Size(115, 24)
        Me.lblky1.TabIndex = 109
        Me.lblky1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblkx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkx2.Location = New System.Drawing.Point(864, 223)
        Me.lblkx2.Name = "lblkx2"
        Me.lblkx2.Size = New System.Drawing.Size(115, 24)
        Me.lblkx2.TabIndex = 110
        Me.lblkx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label95.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label95.Location = New System.Drawing.Point(723, 223)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(51, 48)
        Me.Label95.TabIndex = 108
        Me.Label95.Text = "2F"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblrex2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblrex2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblrex2.Location = New System.Drawing.Point(1017, 223)
        Me.lblrex2.Name = "lblrex2"
        Me.lblrex2.Size = New System.Drawing.Size(103, 24)
        Me.lblrex2.TabIndex = 110
        Me.lblrex2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblrey1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblrey1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblrey1.Location = New System.Drawing.Point(1017, 295)
        Me.lblrey1.Name = "lblrey1"
        Me.lblrey1.Size = New System.Drawing.Size(103, 24)
        Me.lblrey1.TabIndex = 109
        Me.lblrey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblrex1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblrex1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblrex1.Location = New System.Drawing.Point(1017, 271)
        Me.lblrex1.Name = "lblrex1"
        Me.lblrex1.Size = New System.Drawing.Size(103, 24)
        Me.lblrex1.TabIndex = 110
        Me.lblrex1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblrey2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblrey2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblrey2.Location = New System.Drawing.Point(1017, 247)
        Me.lblrey2.Name = "lblrey2"
        Me.lblrey2.Size = New System.Drawing.Size(103, 24)
        Me.lblrey2.TabIndex = 109
        Me.lblrey2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.Location = New System.Drawing.Point(979, 199)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(141, 24)
        Me.Label105.TabIndex = 110
        Me.Label105.Text = "弾力半径"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblhenx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblhenx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblhenx1.Location = New System.Drawing.Point(1158, 271)
        Me.lblhenx1.Name = "lblhenx1"
        Me.lblhenx1.Size = New System.Drawing.Size(103, 24)
        Me.lblhenx1.TabIndex = 110
        Me.lblhenx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblheny2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblheny2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblheny2.Location = New System.Drawing.Point(1158, 247)
        Me.lblheny2.Name = "lblheny2"
        Me.lblheny2.Size = New System.Drawing.Size(103, 24)
        Me.lblheny2.TabIndex = 109
        Me.lblheny2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label110.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label110.Location = New System.Drawing.Point(1120, 199)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(141, 24)
        Me.Label110.TabIndex = 110
        Me.Label110.Text = "偏心率"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblhenx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblhenx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblhenx2.Location = New System.Drawing.Point(1158, 223)
        Me.lblhenx2.Name = "lblhenx2"
        Me.lblhenx2.Size = New System.Drawing.Size(103, 24)
        Me.lblhenx2.TabIndex = 110
        Me.lblhenx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lblheny1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblheny1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblheny1.Location = New System.Drawing.Point(1158, 295)
        Me.lblheny1.Name = "lblheny1"
        Me.lblheny1.Size = New System.Drawing.Size(103, 24)
        Me.lblheny1.TabIndex = 109
        Me.lblheny1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lbltex1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltex1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltex1.Location = New System.Drawing.Point(1261, 271)
        Me.lbltex1.Name = "lbltex1"
        Me.lbltex1.Size = New System.Drawing.Size(102, 24)
        Me.lbltex1.TabIndex = 110
        Me.lbltex1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.lbltey2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltey2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltey2.Location = New System.Drawing.Point(1261, 247)
    End Sub

#End Region
    End Class
