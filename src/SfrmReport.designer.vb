Partial Class SfrmReport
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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dtSindanDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents dtHoukokuDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtSindanCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents txtSindanAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents txtSindanYuubin As System.Windows.Forms.TextBox
    Friend WithEvents txtSindanName As System.Windows.Forms.TextBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents txtSindanTel As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents linkInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents linkWall As System.Windows.Forms.LinkLabel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents linkC As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents linkMenseki As System.Windows.Forms.LinkLabel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents linkKakubu As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblGx2 As System.Windows.Forms.Label
    Friend WithEvents lblGy2 As System.Windows.Forms.Label
    Friend WithEvents lblGx1 As System.Windows.Forms.Label
    Friend WithEvents lblGy1 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents lblSy2 As System.Windows.Forms.Label
    Friend WithEvents lblSx1 As System.Windows.Forms.Label
    Friend WithEvents lblSy1 As System.Windows.Forms.Label
    Friend WithEvents lblSx2 As System.Windows.Forms.Label
    Friend WithEvents lblex2 As System.Windows.Forms.Label
    Friend WithEvents lbley2 As System.Windows.Forms.Label
    Friend WithEvents lblex1 As System.Windows.Forms.Label
    Friend WithEvents lbley1 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents lblky2 As System.Windows.Forms.Label
    Friend WithEvents lblkx1 As System.Windows.Forms.Label
    Friend WithEvents lblky1 As System.Windows.Forms.Label
    Friend WithEvents lblkx2 As System.Windows.Forms.Label
    Friend WithEvents lblrex2 As System.Windows.Forms.Label
    Friend WithEvents lblrey1 As System.Windows.Forms.Label
    Friend WithEvents lblrex1 As System.Windows.Forms.Label
    Friend WithEvents lblrey2 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents lblhenx1 As System.Windows.Forms.Label
    Friend WithEvents lblheny2 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents lblhenx2 As System.Windows.Forms.Label
    Friend WithEvents lblheny1 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
End Class
