Partial Class SfrmInfo
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtZoukaiWareki As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtZoukaiYear As System.Windows.Forms.TextBox
    Friend WithEvents rdZoukai1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdZoukai2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdZai As System.Windows.Forms.RadioButton
    Friend WithEvents rdDen As System.Windows.Forms.RadioButton
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtWareki As System.Windows.Forms.TextBox
    Friend WithEvents txtTiku As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbFlCnt As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSiyou As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTiiki As System.Windows.Forms.ComboBox
    Friend WithEvents cmbJiban As System.Windows.Forms.ComboBox
    Friend WithEvents cmbKeijou1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSnowH As System.Windows.Forms.TextBox
    Friend WithEvents txtSnowVal As System.Windows.Forms.TextBox
    Friend WithEvents cmbKonStc As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbKeijou2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtYaneJ As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtGaihekiJ As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtNaihekiJ As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtYukaJ As System.Windows.Forms.TextBox
    Friend WithEvents txtSekisaiJ As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents chkDirect As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rdJisin As System.Windows.Forms.RadioButton
    Friend WithEvents rdList As System.Windows.Forms.RadioButton
    Friend WithEvents txtKaiH1 As System.Windows.Forms.TextBox
    Friend WithEvents txtKaiH2 As System.Windows.Forms.TextBox
    Friend WithEvents rdWaku As System.Windows.Forms.RadioButton
    Friend WithEvents txtYukaSita As System.Windows.Forms.TextBox
    Friend WithEvents txtYaneSita2 As System.Windows.Forms.TextBox
    Friend WithEvents txtYaneSita1 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtKoumen2 As System.Windows.Forms.TextBox
    Friend WithEvents txtKoumen1 As System.Windows.Forms.TextBox
    Friend WithEvents txtYukaSitaDet As System.Windows.Forms.TextBox
    Friend WithEvents txtYaneSita2Det As System.Windows.Forms.TextBox
    Friend WithEvents txtYaneSita1Det As System.Windows.Forms.TextBox
    Friend WithEvents txtKoumen2Det As System.Windows.Forms.TextBox
    Friend WithEvents txtKoumen1Det As System.Windows.Forms.TextBox
    Friend WithEvents txtYukaSitaVal As System.Windows.Forms.TextBox
    Friend WithEvents txtYaneSita2Val As System.Windows.Forms.TextBox
    Friend WithEvents txtYaneSita1Val As System.Windows.Forms.TextBox
    Friend WithEvents txtKoumen2Val As System.Windows.Forms.TextBox
    Friend WithEvents txtKoumen1Val As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtYaneKoubai As System.Windows.Forms.TextBox
    Friend WithEvents txtPlace2 As System.Windows.Forms.TextBox
    Friend WithEvents lblyukasita As System.Windows.Forms.Label
    Friend WithEvents lblyanesita2 As System.Windows.Forms.Label
    Friend WithEvents lblketa2 As System.Windows.Forms.Label
    Friend WithEvents grpW As System.Windows.Forms.GroupBox
    Friend WithEvents ChkFljudge As System.Windows.Forms.CheckBox
    Friend WithEvents lblketa1 As System.Windows.Forms.Label
    Friend WithEvents cmbJoutai As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBairitu As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmbKiso As System.Windows.Forms.ComboBox
    Friend WithEvents txtKiso As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
