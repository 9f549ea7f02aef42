Partial Class SfrmWallT
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nwall_02 As System.Windows.Forms.TabPage
    Friend WithEvents gdN1 As System.Windows.Forms.DataGrid
    Friend WithEvents gdN2 As System.Windows.Forms.DataGrid
    Friend WithEvents txtXs As System.Windows.Forms.TextBox

    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbAddX As System.Windows.Forms.Button
    Friend WithEvents cmbAddY As System.Windows.Forms.Button
    Friend WithEvents cmbClear As System.Windows.Forms.Button
    Friend WithEvents cmbEntry As System.Windows.Forms.Button
    Friend WithEvents txtYs As System.Windows.Forms.TextBox
    Friend WithEvents txtYe As System.Windows.Forms.TextBox
    Friend WithEvents txtXe As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtNno As System.Windows.Forms.TextBox

    Friend WithEvents lblN_X As System.Windows.Forms.Label
    Friend WithEvents lblN_Y As System.Windows.Forms.Label

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Nwall_01 As System.Windows.Forms.TabPage

    Friend WithEvents btnDel_N As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtNno2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmbAddX2 As System.Windows.Forms.Button
    Friend WithEvents cmbAddY2 As System.Windows.Forms.Button
    Friend WithEvents txtXs2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbClear2 As System.Windows.Forms.Button
    Friend WithEvents cmbEntry2 As System.Windows.Forms.Button
    Friend WithEvents txtYs2 As System.Windows.Forms.TextBox
    Friend WithEvents txtYe2 As System.Windows.Forms.TextBox
    Friend WithEvents txtXe2 As System.Windows.Forms.TextBox
    Friend WithEvents btnDel_N2 As System.Windows.Forms.Button
    Friend WithEvents lblN_X2 As System.Windows.Forms.Label
    Friend WithEvents lblN_Y2 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents gbDat As System.Windows.Forms.GroupBox
End Class
