<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenuMain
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

    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnSaveExcel As System.Windows.Forms.Button
    Friend WithEvents btnResult As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnGMenseki As System.Windows.Forms.Button
    Friend WithEvents btnGRekka As System.Windows.Forms.Button
    Friend WithEvents btnGKabe As System.Windows.Forms.Button
    Friend WithEvents btnGJiban As System.Windows.Forms.Button
    Friend WithEvents btnGHashira As System.Windows.Forms.Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenuMain))
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.btnSaveExcel = New System.Windows.Forms.Button()
        Me.btnResult = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnGMenseki = New System.Windows.Forms.Button()
        Me.btnGRekka = New System.Windows.Forms.Button()
        Me.btnGKabe = New System.Windows.Forms.Button()
        Me.btnGJiban = New System.Windows.Forms.Button()
        Me.btnGHashira = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnSaveExcel
        '
        Me.btnSaveExcel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSaveExcel.Image = CType(resources.GetObject("btnSaveExcel.Image"), System.Drawing.Image)
        Me.btnSaveExcel.Location = New System.Drawing.Point(370, 20)
        Me.btnSaveExcel.Name = "btnSaveExcel"
        Me.btnSaveExcel.Size = New System.Drawing.Size(168, 80)
        Me.btnSaveExcel.TabIndex = 4
        Me.btnSaveExcel.Text = "Excelファイルに保存"
        Me.btnSaveExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnResult
        '
        Me.btnResult.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnResult.Location = New System.Drawing.Point(22, 505)
        Me.btnResult.Name = "btnResult"
        Me.btnResult.Size = New System.Drawing.Size(504, 40)
        Me.btnResult.TabIndex = 5
        Me.btnResult.Text = "計算  ⇒  診断結果・印刷"
        '
        'btnInfo
        '
        Me.btnInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInfo.Location = New System.Drawing.Point(78, 124)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(404, 40)
        Me.btnInfo.TabIndex = 11
        Me.btnInfo.Text = "1. 建物概要"
        Me.btnInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGMenseki
        '
        Me.btnGMenseki.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGMenseki.Location = New System.Drawing.Point(78, 184)
        Me.btnGMenseki.Name = "btnGMenseki"
        Me.btnGMenseki.Size = New System.Drawing.Size(404, 40)
        Me.btnGMenseki.TabIndex = 9
        Me.btnGMenseki.Text = "2. 各階の面積"
        Me.btnGMenseki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGRekka
        '
        Me.btnGRekka.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGRekka.Location = New System.Drawing.Point(78, 304)
        Me.btnGRekka.Name = "btnGRekka"
        Me.btnGRekka.Size = New System.Drawing.Size(404, 40)
        Me.btnGRekka.TabIndex = 10
        Me.btnGRekka.Text = "4. 劣化度入力"
        Me.btnGRekka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGKabe
        '
        Me.btnGKabe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGKabe.Location = New System.Drawing.Point(78, 364)
        Me.btnGKabe.Name = "btnGKabe"
        Me.btnGKabe.Size = New System.Drawing.Size(404, 40)
        Me.btnGKabe.TabIndex = 6
        Me.btnGKabe.Text = "5. 各階の壁耐力"
        Me.btnGKabe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGJiban
        '
        Me.btnGJiban.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGJiban.Location = New System.Drawing.Point(78, 244)
        Me.btnGJiban.Name = "btnGJiban"
        Me.btnGJiban.Size = New System.Drawing.Size(404, 40)
        Me.btnGJiban.TabIndex = 7
        Me.btnGJiban.Text = "3. 地盤・基礎の診断"
        Me.btnGJiban.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGHashira
        '
        Me.btnGHashira.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGHashira.Location = New System.Drawing.Point(78, 424)
        Me.btnGHashira.Name = "btnGHashira"
        Me.btnGHashira.Size = New System.Drawing.Size(404, 40)
        Me.btnGHashira.TabIndex = 8
        Me.btnGHashira.Text = "6. 各階の柱耐力（伝統構法のみ）"
        Me.btnGHashira.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 30)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "木造住宅の耐震診断と補強方法"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(325, 30)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "「一般診断法」による診断"
        '
        'FrmMenuMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(568, 566)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.btnGMenseki)
        Me.Controls.Add(Me.btnGRekka)
        Me.Controls.Add(Me.btnGKabe)
        Me.Controls.Add(Me.btnGJiban)
        Me.Controls.Add(Me.btnGHashira)
        Me.Controls.Add(Me.btnResult)
        Me.Controls.Add(Me.btnSaveExcel)
        Me.Name = "FrmMenuMain"
        Me.Text = "メニュー"
        Me.ResumeLayout(False)

    End Sub
End Class
