Partial Class SfrmKakubu
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label34 As _
System.Windows.Forms.Label
    Friend WithEvents Label4 As _
    System.Windows.Forms.Label
    Friend WithEvents Label8 As _
    System.Windows.Forms.Label
    Friend WithEvents lblji01 As System.Windows.Forms.Label
    Friend WithEvents lblji02 As System.Windows.Forms.Label
    Friend WithEvents lblji03 As System.Windows.Forms.Label
    Friend WithEvents lblji04 As System.Windows.Forms.Label
    Friend WithEvents lblji05 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TabC As System.Windows.Forms.TabControl
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents lblki01 As System.Windows.Forms.Label
    Friend WithEvents lblji07 As System.Windows.Forms.Label
    Friend WithEvents lblji06 As System.Windows.Forms.Label
    Friend WithEvents lblki04 As System.Windows.Forms.Label
    Friend WithEvents lblki05 As System.Windows.Forms.Label
    Friend WithEvents lblki02 As System.Windows.Forms.Label
    Friend WithEvents lblki03 As System.Windows.Forms.Label
    Friend WithEvents lblki06 As System.Windows.Forms.Label
    Friend WithEvents lblsu01 As System.Windows.Forms.Label
    Friend WithEvents lblsu02 As System.Windows.Forms.Label
    Friend WithEvents lblsu03 As System.Windows.Forms.Label
    Friend WithEvents lblsu04 As System.Windows.Forms.Label
    Friend WithEvents lblsu05 As System.Windows.Forms.Label
    Friend WithEvents lblsu06 As System.Windows.Forms.Label
    Friend WithEvents lblya01 As System.Windows.Forms.Label
    Friend WithEvents lblya02 As System.Windows.Forms.Label
    Friend WithEvents lblya03 As System.Windows.Forms.Label
    Friend WithEvents lblya04 As System.Windows.Forms.Label
    Friend WithEvents lblya05 As System.Windows.Forms.Label
    Friend WithEvents lblya06 As System.Windows.Forms.Label
    Friend WithEvents lblki09 As System.Windows.Forms.Label
    Friend WithEvents lblki07 As System.Windows.Forms.Label
    Friend WithEvents lblki08 As System.Windows.Forms.Label
    Friend WithEvents txtjiban As System.Windows.Forms.TextBox
    Friend WithEvents txtsuihei As System.Windows.Forms.TextBox
    Friend WithEvents txtyoko As System.Windows.Forms.TextBox
    Friend WithEvents TabP1 As System.Windows.Forms.TabPage
    Friend WithEvents TabP2 As System.Windows.Forms.TabPage
    Friend WithEvents TabP3 As System.Windows.Forms.TabPage
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lblso03 As System.Windows.Forms.Label
    Friend WithEvents lblso02 As System.Windows.Forms.Label
    Friend WithEvents lblso06 As System.Windows.Forms.Label
    Friend WithEvents lblso04 As System.Windows.Forms.Label
    Friend WithEvents lblso01 As System.Windows.Forms.Label
    Friend WithEvents lblso05 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSonoTxt5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSonoTxt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSonoTxt3 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtSonoTxt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtSonoTxt6 As System.Windows.Forms.TextBox
    Friend WithEvents txtSonoTxt4 As System.Windows.Forms.TextBox
    Friend WithEvents lblyo02 As System.Windows.Forms.Label
    Friend WithEvents lblyo04 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lblyo03 As System.Windows.Forms.Label
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents lblyo01 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
