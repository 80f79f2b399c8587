Partial Class StartParent
    Inherits System.Windows.Forms.Form

    ' フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Mono は Load 中に破棄されたフォームにもメニューを設定しようとして例外となるため、メニューを外す
            Me.Menu = Nothing
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents ToolBar As System.Windows.Forms.ToolBar
    Friend WithEvents tbbNew As System.Windows.Forms.ToolBarButton
    Friend WithEvents ttbOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ttbSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMenu As System.Windows.Forms.ToolBarButton
    Friend WithEvents ttbInit As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblVerInfo As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartParent))
        Me.MainMenu = New System.Windows.Forms.MainMenu(Me.components)
        Me.ToolBar = New System.Windows.Forms.ToolBar()
        Me.tbbMenu = New System.Windows.Forms.ToolBarButton()
        Me.tbbNew = New System.Windows.Forms.ToolBarButton()
        Me.ttbOpen = New System.Windows.Forms.ToolBarButton()
        Me.ttbSave = New System.Windows.Forms.ToolBarButton()
        Me.ttbInit = New System.Windows.Forms.ToolBarButton()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblVerInfo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ToolBar
        '
        Me.ToolBar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ToolBar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbMenu, Me.tbbNew, Me.ttbOpen, Me.ttbSave, Me.ttbInit})
        Me.ToolBar.DropDownArrows = True
        Me.ToolBar.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolBar.ImageList = Me.ImageList
        Me.ToolBar.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.ShowToolTips = True
        Me.ToolBar.Size = New System.Drawing.Size(1489, 49)
        Me.ToolBar.TabIndex = 3
        '
        'tbbMenu
        '
        Me.tbbMenu.ImageIndex = 3
        Me.tbbMenu.Name = "tbbMenu"
        Me.tbbMenu.Text = "ﾒﾆｭｰ"
        '
        'tbbNew
        '
        Me.tbbNew.ImageIndex = 0
        Me.tbbNew.Name = "tbbNew"
        Me.tbbNew.Text = "新 規"
        '
        'ttbOpen
        '
        Me.ttbOpen.ImageIndex = 1
        Me.ttbOpen.Name = "ttbOpen"
        Me.ttbOpen.Text = "開  く"
        '
        'ttbSave
        '
        Me.ttbSave.ImageIndex = 2
        Me.ttbSave.Name = "ttbSave"
        Me.ttbSave.Text = "保 存"
        '
        'ttbInit
        '
        Me.ttbInit.ImageIndex = 4
        Me.ttbInit.Name = "ttbInit"
        Me.ttbInit.Text = "設 定"
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "")
        Me.ImageList.Images.SetKeyName(1, "")
        Me.ImageList.Images.SetKeyName(2, "")
        Me.ImageList.Images.SetKeyName(3, "")
        Me.ImageList.Images.SetKeyName(4, "")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(801, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(559, 60)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "2012年度版"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label2.Location = New System.Drawing.Point(957, 259)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(396, 36)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "「一般診断法」による診断"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(981, 664)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(407, 50)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "サンプル設計協会"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(966, 712)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(420, 7)
        Me.Label5.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(777, 234)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(653, 5)
        Me.Label6.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(881, 381)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(489, 37)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "「木造住宅の耐震診断（2012年 改訂版）」"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(848, 344)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(559, 37)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "（準拠基準：一般財団法人　日本建築防災協会）"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(871, 492)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(551, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "改訂版（2011.4）"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'lblVerInfo
        '
        Me.lblVerInfo.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVerInfo.ForeColor = System.Drawing.Color.White
        Me.lblVerInfo.Location = New System.Drawing.Point(932, 430)
        Me.lblVerInfo.Name = "lblVerInfo"
        Me.lblVerInfo.Size = New System.Drawing.Size(464, 31)
        Me.lblVerInfo.TabIndex = 9
        Me.lblVerInfo.Text = "V6.0.0（Windows10対応版 2019.12）"
        Me.lblVerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(1008, 516)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(480, 25)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "改訂版 V3.1（2011.6）"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(1020, 554)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(480, 25)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "改訂版 V3.2（2011.6）"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(1020, 591)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(480, 24)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "改訂版 V3.2.1（2011.7）"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(1020, 628)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(480, 24)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "改訂版 V3.2.2（2012.7）"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(1008, 652)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(480, 24)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "改訂版 V4.0.0（2013.4）"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(1008, 689)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(480, 25)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "改訂版 V4.0.1（2013.5）"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(1008, 739)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(480, 25)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "改訂版 V4.0.2（2013.6）"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.Visible = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Teal
        Me.Label17.Location = New System.Drawing.Point(801, 172)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(606, 55)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "木造住宅の耐震診断と補強方法"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(893, 764)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(529, 30)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "改訂版 V5.0.0（Windows10対応版 2017.12）"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label18.Visible = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(545, 714)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(529, 31)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "改訂版 V5.1.0（Windows10対応版 2019.4）"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label19.Visible = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(820, 430)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(106, 31)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "改訂版"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StartParent
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(9, 20)
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(1489, 903)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblVerInfo)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolBar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label19)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu
        Me.Name = "StartParent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "木造建物耐震診断システム"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
