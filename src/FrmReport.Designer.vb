Partial Class FrmReport
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label4 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents linkJiban As LinkLabel
    Friend WithEvents linkRekka As LinkLabel
    Friend WithEvents lblSnowVal As Label
    Friend WithEvents lblSt2 As Label
    Friend WithEvents lblS2 As Label
    Friend WithEvents lblSt1 As Label
    Friend WithEvents lblS1 As Label
    Friend WithEvents lblJiban As Label
    Friend WithEvents lblKonStc As Label
    Friend WithEvents lblKeijou2 As Label
    Friend WithEvents lblQr2 As Label
    Friend WithEvents lblKeijou1 As Label
    Friend WithEvents lblQr1 As Label
    Friend WithEvents lbltikei As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents linkWall As LinkLabel
    Friend WithEvents lblSindan As Label
    Friend WithEvents lblKeisan As Label
    Friend WithEvents TabFour As TabPage
    Friend WithEvents TabHen As TabPage
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents linkInfo As LinkLabel
    Friend WithEvents Label14 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents lblKbQr2 As Label
    Friend WithEvents lblHaQr2 As Label
    Friend WithEvents lblKaQr2 As Label
    Friend WithEvents lblHbQr2 As Label
End Class
