Partial Public Class SfrmInfo
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label20 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtBairitu = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.ChkFljudge = New System.Windows.Forms.CheckBox
        Me.txtPlace2 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtYukaSitaDet = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtKaiH1 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtKaiH2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.grpW = New System.Windows.Forms.GroupBox
        Me.chkDirect = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtYaneJ = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtGaihekiJ = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtNaihekiJ = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtYukaJ = New System.Windows.Forms.TextBox
        Me.txtSekisaiJ = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtZoukaiWareki = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtZoukaiYear = New System.Windows.Forms.TextBox
        Me.rdZoukai1 = New System.Windows.Forms.RadioButton
        Me.rdZoukai2 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdZai = New System.Windows.Forms.RadioButton
        Me.rdDen = New System.Windows.Forms.RadioButton
        Me.rdWaku = New System.Windows.Forms.RadioButton
        Me.cmbMonth = New System.Windows.Forms.ComboBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPlace = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtWareki = New System.Windows.Forms.TextBox
        Me.txtTiku = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbFlCnt = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbSiyou = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbTiiki = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbJiban = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbKeijou1 = New System.Windows.Forms.ComboBox
        Me.txtSnowH = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtSnowVal = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbKonStc = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cmbKeijou2 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rdJisin = New System.Windows.Forms.RadioButton
        Me.rdList = New System.Windows.Forms.RadioButton
        Me.lblyukasita = New System.Windows.Forms.Label
        Me.txtYukaSita = New System.Windows.Forms.TextBox
        Me.txtYaneSita2 = New System.Windows.Forms.TextBox
        Me.txtYaneSita2Det = New System.Windows.Forms.TextBox
        Me.lblyanesita2 = New System.Windows.Forms.Label
        Me.txtYaneSita1 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtYaneSita1Det = New System.Windows.Forms.TextBox
        Me.txtKoumen2 = New System.Windows.Forms.TextBox
        Me.lblketa2 = New System.Windows.Forms.Label
        Me.txtKoumen2Det = New System.Windows.Forms.TextBox
        Me.txtKoumen1Det = New System.Windows.Forms.TextBox
        Me.lblketa1 = New System.Windows.Forms.Label
        Me.txtKoumen1 = New System.Windows.Forms.TextBox
        Me.txtYukaSitaVal = New System.Windows.Forms.TextBox
        Me.txtYaneSita2Val = New System.Windows.Forms.TextBox
        Me.txtYaneSita1Val = New System.Windows.Forms.TextBox
        Me.txtKoumen2Val = New System.Windows.Forms.TextBox
        Me.txtKoumen1Val = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtYaneKoubai = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbJoutai = New System.Windows.Forms.ComboBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.cmbKiso = New System.Windows.Forms.ComboBox
        Me.txtKiso = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpW.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(152, 16)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "精密診断・建物概要"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(544, 680)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(176, 32)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "データを保存してメニューに戻る"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbKiso)
        Me.GroupBox1.Controls.Add(Me.txtKiso)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.ChkFljudge)
        Me.GroupBox1.Controls.Add(Me.txtPlace2)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtYukaSitaDet)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.txtKaiH1)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.txtKaiH2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.grpW)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.cmbMonth)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtPlace)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtYear)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtWareki)
        Me.GroupBox1.Controls.Add(Me.txtTiku)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cmbFlCnt)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cmbSiyou)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbTiiki)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cmbJiban)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cmbKeijou1)
        Me.GroupBox1.Controls.Add(Me.txtSnowH)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtSnowVal)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.cmbKonStc)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.cmbKeijou2)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.lblyukasita)
        Me.GroupBox1.Controls.Add(Me.txtYukaSita)
        Me.GroupBox1.Controls.Add(Me.txtYaneSita2)
        Me.GroupBox1.Controls.Add(Me.txtYaneSita2Det)
        Me.GroupBox1.Controls.Add(Me.lblyanesita2)
        Me.GroupBox1.Controls.Add(Me.txtYaneSita1)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.txtYaneSita1Det)
        Me.GroupBox1.Controls.Add(Me.txtKoumen2)
        Me.GroupBox1.Controls.Add(Me.lblketa2)
        Me.GroupBox1.Controls.Add(Me.txtKoumen2Det)
        Me.GroupBox1.Controls.Add(Me.txtKoumen1Det)
        Me.GroupBox1.Controls.Add(Me.lblketa1)
        Me.GroupBox1.Controls.Add(Me.txtKoumen1)
        Me.GroupBox1.Controls.Add(Me.txtYukaSitaVal)
        Me.GroupBox1.Controls.Add(Me.txtYaneSita2Val)
        Me.GroupBox1.Controls.Add(Me.txtYaneSita1Val)
        Me.GroupBox1.Controls.Add(Me.txtKoumen2Val)
        Me.GroupBox1.Controls.Add(Me.txtKoumen1Val)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtYaneKoubai)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.cmbJoutai)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 640)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "建物情報"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtBairitu)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Location = New System.Drawing.Point(600, 384)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(208, 56)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "伏図出力時の倍率"
        Me.GroupBox3.Visible = False
        '
        'txtBairitu
        '
        Me.txtBairitu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBairitu.Location = New System.Drawing.Point(32, 24)
        Me.txtBairitu.MaxLength = 2
        Me.txtBairitu.Name = "txtBairitu"
        Me.txtBairitu.Size = New System.Drawing.Size(48, 19)
        Me.txtBairitu.TabIndex = 12
        Me.txtBairitu.Text = ""
        Me.txtBairitu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(88, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(104, 24)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "（倍率=31の場合　ほぼ 1/100 となる）"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkFljudge
        '
        Me.ChkFljudge.Location = New System.Drawing.Point(96, 248)
        Me.ChkFljudge.Name = "ChkFljudge"
        Me.ChkFljudge.Size = New System.Drawing.Size(320, 16)
        Me.ChkFljudge.TabIndex = 18
        Me.ChkFljudge.Text = "2階の壁耐力を考慮する"
        '
        'txtPlace2
        '
        Me.txtPlace2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtPlace2.Location = New System.Drawing.Point(96, 72)
        Me.txtPlace2.Name = "txtPlace2"
        Me.txtPlace2.Size = New System.Drawing.Size(408, 19)
        Me.txtPlace2.TabIndex = 17
        Me.txtPlace2.Text = ""
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(24, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 16)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "所在地２"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYukaSitaDet
        '
        Me.txtYukaSitaDet.Location = New System.Drawing.Point(144, 512)
        Me.txtYukaSitaDet.Name = "txtYukaSitaDet"
        Me.txtYukaSitaDet.ReadOnly = True
        Me.txtYukaSitaDet.Size = New System.Drawing.Size(576, 19)
        Me.txtYukaSitaDet.TabIndex = 15
        Me.txtYukaSitaDet.Text = ""
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(320, 224)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(16, 16)
        Me.Label38.TabIndex = 14
        Me.Label38.Text = "m"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKaiH1
        '
        Me.txtKaiH1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaiH1.Location = New System.Drawing.Point(264, 224)
        Me.txtKaiH1.Name = "txtKaiH1"
        Me.txtKaiH1.Size = New System.Drawing.Size(48, 19)
        Me.txtKaiH1.TabIndex = 12
        Me.txtKaiH1.Text = ""
        Me.txtKaiH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(232, 224)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 16)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "H1"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(344, 224)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(24, 16)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "H2"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(432, 224)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(16, 16)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "m"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKaiH2
        '
        Me.txtKaiH2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaiH2.Location = New System.Drawing.Point(376, 224)
        Me.txtKaiH2.Name = "txtKaiH2"
        Me.txtKaiH2.Size = New System.Drawing.Size(48, 19)
        Me.txtKaiH2.TabIndex = 11
        Me.txtKaiH2.Text = ""
        Me.txtKaiH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(560, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "年"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpW
        '
        Me.grpW.Controls.Add(Me.chkDirect)
        Me.grpW.Controls.Add(Me.Label28)
        Me.grpW.Controls.Add(Me.txtYaneJ)
        Me.grpW.Controls.Add(Me.Label27)
        Me.grpW.Controls.Add(Me.txtGaihekiJ)
        Me.grpW.Controls.Add(Me.Label29)
        Me.grpW.Controls.Add(Me.Label30)
        Me.grpW.Controls.Add(Me.Label31)
        Me.grpW.Controls.Add(Me.Label32)
        Me.grpW.Controls.Add(Me.txtNaihekiJ)
        Me.grpW.Controls.Add(Me.Label33)
        Me.grpW.Controls.Add(Me.Label34)
        Me.grpW.Controls.Add(Me.txtYukaJ)
        Me.grpW.Controls.Add(Me.txtSekisaiJ)
        Me.grpW.Controls.Add(Me.Label35)
        Me.grpW.Controls.Add(Me.Label36)
        Me.grpW.Location = New System.Drawing.Point(96, 296)
        Me.grpW.Name = "grpW"
        Me.grpW.Size = New System.Drawing.Size(600, 72)
        Me.grpW.TabIndex = 5
        Me.grpW.TabStop = False
        Me.grpW.Text = "床面積あたりの建物重量"
        '
        'chkDirect
        '
        Me.chkDirect.Location = New System.Drawing.Point(16, 16)
        Me.chkDirect.Name = "chkDirect"
        Me.chkDirect.Size = New System.Drawing.Size(80, 16)
        Me.chkDirect.TabIndex = 8
        Me.chkDirect.Text = "直接入力"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(200, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 16)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "kN/㎡"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtYaneJ
        '
        Me.txtYaneJ.Location = New System.Drawing.Point(136, 16)
        Me.txtYaneJ.Name = "txtYaneJ"
        Me.txtYaneJ.ReadOnly = True
        Me.txtYaneJ.Size = New System.Drawing.Size(56, 19)
        Me.txtYaneJ.TabIndex = 3
        Me.txtYaneJ.Text = ""
        Me.txtYaneJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(96, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 16)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "屋根"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGaihekiJ
        '
        Me.txtGaihekiJ.Location = New System.Drawing.Point(304, 16)
        Me.txtGaihekiJ.Name = "txtGaihekiJ"
        Me.txtGaihekiJ.ReadOnly = True
        Me.txtGaihekiJ.Size = New System.Drawing.Size(56, 19)
        Me.txtGaihekiJ.TabIndex = 3
        Me.txtGaihekiJ.Text = ""
        Me.txtGaihekiJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(264, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 16)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "外壁"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(368, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 16)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "kN/㎡"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(528, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 16)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "kN/㎡"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(424, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 16)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "内壁"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNaihekiJ
        '
        Me.txtNaihekiJ.Location = New System.Drawing.Point(464, 16)
        Me.txtNaihekiJ.Name = "txtNaihekiJ"
        Me.txtNaihekiJ.ReadOnly = True
        Me.txtNaihekiJ.Size = New System.Drawing.Size(56, 19)
        Me.txtNaihekiJ.TabIndex = 3
        Me.txtNaihekiJ.Text = ""
        Me.txtNaihekiJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(200, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 16)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "kN/㎡"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(96, 40)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 16)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "床"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYukaJ
        '
        Me.txtYukaJ.Location = New System.Drawing.Point(136, 40)
        Me.txtYukaJ.Name = "txtYukaJ"
        Me.txtYukaJ.ReadOnly = True
        Me.txtYukaJ.Size = New System.Drawing.Size(56, 19)
        Me.txtYukaJ.TabIndex = 3
        Me.txtYukaJ.Text = ""
        Me.txtYukaJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSekisaiJ
        '
        Me.txtSekisaiJ.Location = New System.Drawing.Point(304, 40)
        Me.txtSekisaiJ.Name = "txtSekisaiJ"
        Me.txtSekisaiJ.ReadOnly = True
        Me.txtSekisaiJ.Size = New System.Drawing.Size(56, 19)
        Me.txtSekisaiJ.TabIndex = 3
        Me.txtSekisaiJ.Text = ""
        Me.txtSekisaiJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(248, 40)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 16)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "積載荷重"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(368, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 16)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "kN/㎡"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtZoukaiWareki)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.txtZoukaiYear)
        Me.GroupBox4.Controls.Add(Me.rdZoukai1)
        Me.GroupBox4.Controls.Add(Me.rdZoukai2)
        Me.GroupBox4.Location = New System.Drawing.Point(96, 144)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(480, 48)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        '
        'txtZoukaiWareki
        '
        Me.txtZoukaiWareki.Location = New System.Drawing.Point(352, 16)
        Me.txtZoukaiWareki.Name = "txtZoukaiWareki"
        Me.txtZoukaiWareki.ReadOnly = True
        Me.txtZoukaiWareki.Size = New System.Drawing.Size(96, 19)
        Me.txtZoukaiWareki.TabIndex = 4
        Me.txtZoukaiWareki.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(312, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 16)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "年"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZoukaiYear
        '
        Me.txtZoukaiYear.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZoukaiYear.Location = New System.Drawing.Point(240, 16)
        Me.txtZoukaiYear.Name = "txtZoukaiYear"
        Me.txtZoukaiYear.Size = New System.Drawing.Size(64, 19)
        Me.txtZoukaiYear.TabIndex = 2
        Me.txtZoukaiYear.Text = ""
        Me.txtZoukaiYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rdZoukai1
        '
        Me.rdZoukai1.Location = New System.Drawing.Point(16, 16)
        Me.rdZoukai1.Name = "rdZoukai1"
        Me.rdZoukai1.Size = New System.Drawing.Size(96, 16)
        Me.rdZoukai1.TabIndex = 1
        Me.rdZoukai1.Text = "増改築無し"
        '
        'rdZoukai2
        '
        Me.rdZoukai2.Location = New System.Drawing.Point(136, 16)
        Me.rdZoukai2.Name = "rdZoukai2"
        Me.rdZoukai2.Size = New System.Drawing.Size(80, 16)
        Me.rdZoukai2.TabIndex = 1
        Me.rdZoukai2.Text = "増改築有り"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdZai)
        Me.GroupBox2.Controls.Add(Me.rdDen)
        Me.GroupBox2.Controls.Add(Me.rdWaku)
        Me.GroupBox2.Location = New System.Drawing.Point(600, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 88)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "診断方法"
        '
        'rdZai
        '
        Me.rdZai.Location = New System.Drawing.Point(16, 16)
        Me.rdZai.Name = "rdZai"
        Me.rdZai.Size = New System.Drawing.Size(80, 16)
        Me.rdZai.TabIndex = 0
        Me.rdZai.Text = "在来構法"
        '
        'rdDen
        '
        Me.rdDen.Location = New System.Drawing.Point(16, 40)
        Me.rdDen.Name = "rdDen"
        Me.rdDen.Size = New System.Drawing.Size(80, 16)
        Me.rdDen.TabIndex = 0
        Me.rdDen.Text = "伝統構法"
        '
        'rdWaku
        '
        Me.rdWaku.Location = New System.Drawing.Point(16, 64)
        Me.rdWaku.Name = "rdWaku"
        Me.rdWaku.Size = New System.Drawing.Size(96, 16)
        Me.rdWaku.TabIndex = 0
        Me.rdWaku.Text = "枠組壁構法"
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.Items.AddRange(New Object() {"---", "1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"})
        Me.cmbMonth.Location = New System.Drawing.Point(184, 96)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(88, 20)
        Me.cmbMonth.TabIndex = 2
        '
        'txtName
        '
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.Location = New System.Drawing.Point(96, 24)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(408, 19)
        Me.txtName.TabIndex = 1
        Me.txtName.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "申請者名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPlace
        '
        Me.txtPlace.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtPlace.Location = New System.Drawing.Point(96, 48)
        Me.txtPlace.Name = "txtPlace"
        Me.txtPlace.Size = New System.Drawing.Size(408, 19)
        Me.txtPlace.TabIndex = 1
        Me.txtPlace.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "所在地"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "竣工年月日"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYear
        '
        Me.txtYear.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtYear.Location = New System.Drawing.Point(96, 96)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(64, 19)
        Me.txtYear.TabIndex = 1
        Me.txtYear.Text = ""
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(280, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "（西暦）"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(344, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "和暦"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWareki
        '
        Me.txtWareki.Location = New System.Drawing.Point(384, 96)
        Me.txtWareki.Name = "txtWareki"
        Me.txtWareki.ReadOnly = True
        Me.txtWareki.Size = New System.Drawing.Size(96, 19)
        Me.txtWareki.TabIndex = 1
        Me.txtWareki.Text = ""
        '
        'txtTiku
        '
        Me.txtTiku.Location = New System.Drawing.Point(512, 96)
        Me.txtTiku.Name = "txtTiku"
        Me.txtTiku.ReadOnly = True
        Me.txtTiku.Size = New System.Drawing.Size(40, 19)
        Me.txtTiku.TabIndex = 1
        Me.txtTiku.Text = ""
        Me.txtTiku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(488, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "築"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(160, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "年"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "階数"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbFlCnt
        '
        Me.cmbFlCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFlCnt.Items.AddRange(New Object() {"平屋建て", "2階建て"})
        Me.cmbFlCnt.Location = New System.Drawing.Point(96, 224)
        Me.cmbFlCnt.Name = "cmbFlCnt"
        Me.cmbFlCnt.Size = New System.Drawing.Size(80, 20)
        Me.cmbFlCnt.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 272)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "建物仕様"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbSiyou
        '
        Me.cmbSiyou.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSiyou.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSiyou.Items.AddRange(New Object() {"軽い建物　　　　　【石綿スレート板、鉄板葺等】", "重い建物　　　　　【桟瓦葺等】", "非常に重い建物　　【土葺瓦屋根等】"})
        Me.cmbSiyou.Location = New System.Drawing.Point(96, 272)
        Me.cmbSiyou.Name = "cmbSiyou"
        Me.cmbSiyou.Size = New System.Drawing.Size(416, 20)
        Me.cmbSiyou.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "地域係数Z"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTiiki
        '
        Me.cmbTiiki.Items.AddRange(New Object() {"1.0"})
        Me.cmbTiiki.Location = New System.Drawing.Point(96, 200)
        Me.cmbTiiki.Name = "cmbTiiki"
        Me.cmbTiiki.Size = New System.Drawing.Size(80, 20)
        Me.cmbTiiki.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 376)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "軟弱地盤割増"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbJiban
        '
        Me.cmbJiban.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJiban.Items.AddRange(New Object() {"第1種地盤", "第2種地盤", "第3種地盤"})
        Me.cmbJiban.Location = New System.Drawing.Point(96, 376)
        Me.cmbJiban.Name = "cmbJiban"
        Me.cmbJiban.Size = New System.Drawing.Size(136, 20)
        Me.cmbJiban.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 400)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "形状割増"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbKeijou1
        '
        Me.cmbKeijou1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeijou1.Items.AddRange(New Object() {"短辺の長さが4.0m未満", "短辺の長さが4.0以上～6.0m未満", "短辺の長さが6.0m以上"})
        Me.cmbKeijou1.Location = New System.Drawing.Point(136, 400)
        Me.cmbKeijou1.Name = "cmbKeijou1"
        Me.cmbKeijou1.Size = New System.Drawing.Size(192, 20)
        Me.cmbKeijou1.TabIndex = 2
        '
        'txtSnowH
        '
        Me.txtSnowH.Location = New System.Drawing.Point(96, 424)
        Me.txtSnowH.Name = "txtSnowH"
        Me.txtSnowH.Size = New System.Drawing.Size(64, 19)
        Me.txtSnowH.TabIndex = 1
        Me.txtSnowH.Text = ""
        Me.txtSnowH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 424)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "積雪の深さ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(160, 424)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "m"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSnowVal
        '
        Me.txtSnowVal.Location = New System.Drawing.Point(256, 424)
        Me.txtSnowVal.Name = "txtSnowVal"
        Me.txtSnowVal.ReadOnly = True
        Me.txtSnowVal.Size = New System.Drawing.Size(56, 19)
        Me.txtSnowVal.TabIndex = 1
        Me.txtSnowVal.Text = ""
        Me.txtSnowVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(184, 424)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "積雪割増"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 448)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "混構造割増"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbKonStc
        '
        Me.cmbKonStc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKonStc.Items.AddRange(New Object() {"１階が鉄骨造または鉄筋コンクリート造で、２階以上が木造", "全ての階が木造"})
        Me.cmbKonStc.Location = New System.Drawing.Point(96, 448)
        Me.cmbKonStc.Name = "cmbKonStc"
        Me.cmbKonStc.Size = New System.Drawing.Size(408, 20)
        Me.cmbKonStc.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 480)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "基礎形式"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(104, 400)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "1F"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbKeijou2
        '
        Me.cmbKeijou2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeijou2.Items.AddRange(New Object() {"短辺の長さが4.0m未満", "短辺の長さが4.0以上～6.0m未満", "短辺の長さが6.0m以上"})
        Me.cmbKeijou2.Location = New System.Drawing.Point(368, 400)
        Me.cmbKeijou2.Name = "cmbKeijou2"
        Me.cmbKeijou2.Size = New System.Drawing.Size(192, 20)
        Me.cmbKeijou2.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(336, 400)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 16)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "2F"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 160)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "増改築"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rdJisin)
        Me.GroupBox6.Controls.Add(Me.rdList)
        Me.GroupBox6.Location = New System.Drawing.Point(600, 112)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(208, 64)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "必要耐力算定方法"
        '
        'rdJisin
        '
        Me.rdJisin.Location = New System.Drawing.Point(16, 16)
        Me.rdJisin.Name = "rdJisin"
        Me.rdJisin.Size = New System.Drawing.Size(176, 16)
        Me.rdJisin.TabIndex = 0
        Me.rdJisin.Text = "建築基準法施行令による方法"
        '
        'rdList
        '
        Me.rdList.Location = New System.Drawing.Point(16, 40)
        Me.rdList.Name = "rdList"
        Me.rdList.Size = New System.Drawing.Size(176, 16)
        Me.rdList.TabIndex = 0
        Me.rdList.Text = "必要耐力表（略算）による方法"
        '
        'lblyukasita
        '
        Me.lblyukasita.Location = New System.Drawing.Point(8, 512)
        Me.lblyukasita.Name = "lblyukasita"
        Me.lblyukasita.Size = New System.Drawing.Size(80, 16)
        Me.lblyukasita.TabIndex = 0
        Me.lblyukasita.Text = "床下地仕様"
        Me.lblyukasita.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYukaSita
        '
        Me.txtYukaSita.Location = New System.Drawing.Point(96, 512)
        Me.txtYukaSita.MaxLength = 2
        Me.txtYukaSita.Name = "txtYukaSita"
        Me.txtYukaSita.Size = New System.Drawing.Size(40, 19)
        Me.txtYukaSita.TabIndex = 1
        Me.txtYukaSita.Text = ""
        Me.txtYukaSita.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYaneSita2
        '
        Me.txtYaneSita2.Location = New System.Drawing.Point(96, 536)
        Me.txtYaneSita2.MaxLength = 2
        Me.txtYaneSita2.Name = "txtYaneSita2"
        Me.txtYaneSita2.Size = New System.Drawing.Size(40, 19)
        Me.txtYaneSita2.TabIndex = 1
        Me.txtYaneSita2.Text = ""
        Me.txtYaneSita2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYaneSita2Det
        '
        Me.txtYaneSita2Det.Location = New System.Drawing.Point(144, 536)
        Me.txtYaneSita2Det.Name = "txtYaneSita2Det"
        Me.txtYaneSita2Det.ReadOnly = True
        Me.txtYaneSita2Det.Size = New System.Drawing.Size(576, 19)
        Me.txtYaneSita2Det.TabIndex = 15
        Me.txtYaneSita2Det.Text = ""
        '
        'lblyanesita2
        '
        Me.lblyanesita2.Location = New System.Drawing.Point(8, 536)
        Me.lblyanesita2.Name = "lblyanesita2"
        Me.lblyanesita2.Size = New System.Drawing.Size(80, 16)
        Me.lblyanesita2.TabIndex = 0
        Me.lblyanesita2.Text = "屋根下地2F"
        Me.lblyanesita2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYaneSita1
        '
        Me.txtYaneSita1.Location = New System.Drawing.Point(96, 560)
        Me.txtYaneSita1.MaxLength = 2
        Me.txtYaneSita1.Name = "txtYaneSita1"
        Me.txtYaneSita1.Size = New System.Drawing.Size(40, 19)
        Me.txtYaneSita1.TabIndex = 1
        Me.txtYaneSita1.Text = ""
        Me.txtYaneSita1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 560)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(80, 16)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "屋根下地1F"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYaneSita1Det
        '
        Me.txtYaneSita1Det.Location = New System.Drawing.Point(144, 560)
        Me.txtYaneSita1Det.Name = "txtYaneSita1Det"
        Me.txtYaneSita1Det.ReadOnly = True
        Me.txtYaneSita1Det.Size = New System.Drawing.Size(576, 19)
        Me.txtYaneSita1Det.TabIndex = 15
        Me.txtYaneSita1Det.Text = ""
        '
        'txtKoumen2
        '
        Me.txtKoumen2.Location = New System.Drawing.Point(96, 584)
        Me.txtKoumen2.MaxLength = 2
        Me.txtKoumen2.Name = "txtKoumen2"
        Me.txtKoumen2.Size = New System.Drawing.Size(40, 19)
        Me.txtKoumen2.TabIndex = 1
        Me.txtKoumen2.Text = ""
        Me.txtKoumen2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblketa2
        '
        Me.lblketa2.Location = New System.Drawing.Point(8, 584)
        Me.lblketa2.Name = "lblketa2"
        Me.lblketa2.Size = New System.Drawing.Size(80, 16)
        Me.lblketa2.TabIndex = 0
        Me.lblketa2.Text = "桁梁構面2F"
        Me.lblketa2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKoumen2Det
        '
        Me.txtKoumen2Det.Location = New System.Drawing.Point(144, 584)
        Me.txtKoumen2Det.Name = "txtKoumen2Det"
        Me.txtKoumen2Det.ReadOnly = True
        Me.txtKoumen2Det.Size = New System.Drawing.Size(576, 19)
        Me.txtKoumen2Det.TabIndex = 15
        Me.txtKoumen2Det.Text = ""
        '
        'txtKoumen1Det
        '
        Me.txtKoumen1Det.Location = New System.Drawing.Point(144, 608)
        Me.txtKoumen1Det.Name = "txtKoumen1Det"
        Me.txtKoumen1Det.ReadOnly = True
        Me.txtKoumen1Det.Size = New System.Drawing.Size(576, 19)
        Me.txtKoumen1Det.TabIndex = 15
        Me.txtKoumen1Det.Text = ""
        '
        'lblketa1
        '
        Me.lblketa1.Location = New System.Drawing.Point(8, 608)
        Me.lblketa1.Name = "lblketa1"
        Me.lblketa1.Size = New System.Drawing.Size(80, 16)
        Me.lblketa1.TabIndex = 0
        Me.lblketa1.Text = "桁梁構面1F"
        Me.lblketa1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKoumen1
        '
        Me.txtKoumen1.Location = New System.Drawing.Point(96, 608)
        Me.txtKoumen1.MaxLength = 2
        Me.txtKoumen1.Name = "txtKoumen1"
        Me.txtKoumen1.Size = New System.Drawing.Size(40, 19)
        Me.txtKoumen1.TabIndex = 1
        Me.txtKoumen1.Text = ""
        Me.txtKoumen1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYukaSitaVal
        '
        Me.txtYukaSitaVal.Location = New System.Drawing.Point(728, 512)
        Me.txtYukaSitaVal.Name = "txtYukaSitaVal"
        Me.txtYukaSitaVal.ReadOnly = True
        Me.txtYukaSitaVal.Size = New System.Drawing.Size(64, 19)
        Me.txtYukaSitaVal.TabIndex = 15
        Me.txtYukaSitaVal.Text = ""
        Me.txtYukaSitaVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYaneSita2Val
        '
        Me.txtYaneSita2Val.Location = New System.Drawing.Point(728, 536)
        Me.txtYaneSita2Val.Name = "txtYaneSita2Val"
        Me.txtYaneSita2Val.ReadOnly = True
        Me.txtYaneSita2Val.Size = New System.Drawing.Size(64, 19)
        Me.txtYaneSita2Val.TabIndex = 15
        Me.txtYaneSita2Val.Text = ""
        Me.txtYaneSita2Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYaneSita1Val
        '
        Me.txtYaneSita1Val.Location = New System.Drawing.Point(728, 560)
        Me.txtYaneSita1Val.Name = "txtYaneSita1Val"
        Me.txtYaneSita1Val.ReadOnly = True
        Me.txtYaneSita1Val.Size = New System.Drawing.Size(64, 19)
        Me.txtYaneSita1Val.TabIndex = 15
        Me.txtYaneSita1Val.Text = ""
        Me.txtYaneSita1Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKoumen2Val
        '
        Me.txtKoumen2Val.Location = New System.Drawing.Point(728, 584)
        Me.txtKoumen2Val.Name = "txtKoumen2Val"
        Me.txtKoumen2Val.ReadOnly = True
        Me.txtKoumen2Val.Size = New System.Drawing.Size(64, 19)
        Me.txtKoumen2Val.TabIndex = 15
        Me.txtKoumen2Val.Text = ""
        Me.txtKoumen2Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKoumen1Val
        '
        Me.txtKoumen1Val.Location = New System.Drawing.Point(728, 608)
        Me.txtKoumen1Val.Name = "txtKoumen1Val"
        Me.txtKoumen1Val.ReadOnly = True
        Me.txtKoumen1Val.Size = New System.Drawing.Size(64, 19)
        Me.txtKoumen1Val.TabIndex = 15
        Me.txtKoumen1Val.Text = ""
        Me.txtKoumen1Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(464, 224)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "屋根勾配"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYaneKoubai
        '
        Me.txtYaneKoubai.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtYaneKoubai.Location = New System.Drawing.Point(528, 224)
        Me.txtYaneKoubai.MaxLength = 4
        Me.txtYaneKoubai.Name = "txtYaneKoubai"
        Me.txtYaneKoubai.Size = New System.Drawing.Size(32, 19)
        Me.txtYaneKoubai.TabIndex = 12
        Me.txtYaneKoubai.Text = ""
        Me.txtYaneKoubai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(568, 224)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 16)
        Me.Label46.TabIndex = 14
        Me.Label46.Text = "寸"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 120)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "診断内容"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbJoutai
        '
        Me.cmbJoutai.Items.AddRange(New Object() {"現 況", "補 強 前", "補 強 後", "補 強 計 画", "　"})
        Me.cmbJoutai.Location = New System.Drawing.Point(96, 120)
        Me.cmbJoutai.Name = "cmbJoutai"
        Me.cmbJoutai.Size = New System.Drawing.Size(240, 20)
        Me.cmbJoutai.TabIndex = 2
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(608, 208)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(176, 16)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "H1：１階の（床高＋階高）"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(608, 224)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(176, 16)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "H2：固有周期算定用高さ-H1"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(728, 680)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(104, 32)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "キャンセル"
        '
        'cmbKiso
        '
        Me.cmbKiso.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKiso.Items.AddRange(New Object() {"Ⅰ", "Ⅱ", "Ⅲ"})
        Me.cmbKiso.Location = New System.Drawing.Point(96, 480)
        Me.cmbKiso.Name = "cmbKiso"
        Me.cmbKiso.Size = New System.Drawing.Size(48, 20)
        Me.cmbKiso.TabIndex = 24
        '
        'txtKiso
        '
        Me.txtKiso.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKiso.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKiso.Location = New System.Drawing.Point(152, 472)
        Me.txtKiso.Multiline = True
        Me.txtKiso.Name = "txtKiso"
        Me.txtKiso.ReadOnly = True
        Me.txtKiso.Size = New System.Drawing.Size(640, 32)
        Me.txtKiso.TabIndex = 25
        Me.txtKiso.TabStop = False
        Me.txtKiso.Text = ""
        '
        'SfrmInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(848, 718)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "SfrmInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "精密診断・建物概要"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.grpW.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
