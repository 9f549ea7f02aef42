Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtGenChouName = New System.Windows.Forms.TextBox()
        Me.txtGenchouNo = New System.Windows.Forms.TextBox()
        Me.txtSindanNo = New System.Windows.Forms.TextBox()
        Me.txtChouName = New System.Windows.Forms.TextBox()
        Me.dtSindanDate = New System.Windows.Forms.DateTimePicker()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.dtHoukokuDate = New System.Windows.Forms.DateTimePicker()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtSoudanNo1 = New System.Windows.Forms.TextBox()
        Me.txtSoudanNo2 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtNyuName = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtSindanCompany = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.txtSindanAddress = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.txtSindanYuubin = New System.Windows.Forms.TextBox()
        Me.txtSindanName = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.txtSindanTel = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.linkInfo = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.linkKakubu = New System.Windows.Forms.LinkLabel()
        Me.linkWall = New System.Windows.Forms.LinkLabel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.linkC = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.linkMenseki = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblneedT = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblGx2 = New System.Windows.Forms.Label()
        Me.lblGy2 = New System.Windows.Forms.Label()
        Me.lblGx1 = New System.Windows.Forms.Label()
        Me.lblGy1 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.lblSy2 = New System.Windows.Forms.Label()
        Me.lblSx1 = New System.Windows.Forms.Label()
        Me.lblSy1 = New System.Windows.Forms.Label()
        Me.lblSx2 = New System.Windows.Forms.Label()
        Me.lblex2 = New System.Windows.Forms.Label()
        Me.lbley2 = New System.Windows.Forms.Label()
        Me.lblex1 = New System.Windows.Forms.Label()
        Me.lbley1 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lblky2 = New System.Windows.Forms.Label()
        Me.lblkx1 = New System.Windows.Forms.Label()
        Me.lblky1 = New System.Windows.Forms.Label()
        Me.lblkx2 = New System.Windows.Forms.Label()
        Me.lblrex2 = New System.Windows.Forms.Label()
        Me.lblrey1 = New System.Windows.Forms.Label()
        Me.lblrex1 = New System.Windows.Forms.Label()
        Me.lblrey2 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.lblhenx1 = New System.Windows.Forms.Label()
        Me.lblheny2 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.lblhenx2 = New System.Windows.Forms.Label()
        Me.lblheny1 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.lblJPx2 = New System.Windows.Forms.Label()
        Me.lblJPy2 = New System.Windows.Forms.Label()
        Me.lblJPx1 = New System.Windows.Forms.Label()
        Me.lblJPy1 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lblJFy2 = New System.Windows.Forms.Label()
        Me.lblJFx1 = New System.Windows.Forms.Label()
        Me.lblJFy1 = New System.Windows.Forms.Label()
        Me.lblJFx2 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lblJEx2 = New System.Windows.Forms.Label()
        Me.lblJEy1 = New System.Windows.Forms.Label()
        Me.lblJEx1 = New System.Windows.Forms.Label()
        Me.lblJEy2 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.lblJPdx1 = New System.Windows.Forms.Label()
        Me.lblJPdy2 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.lblJPdx2 = New System.Windows.Forms.Label()
        Me.lblJPdy1 = New System.Windows.Forms.Label()
        Me.lblJQrx1 = New System.Windows.Forms.Label()
        Me.lblJQry2 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.lblJQrx2 = New System.Windows.Forms.Label()
        Me.lblJQry1 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.lblJud01 = New System.Windows.Forms.Label()
        Me.lblAllResult = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.lblJud02 = New System.Windows.Forms.Label()
        Me.lblJud03 = New System.Windows.Forms.Label()
        Me.lblJud04 = New System.Windows.Forms.Label()
        Me.lblHyou04 = New System.Windows.Forms.Label()
        Me.lblHyou03 = New System.Windows.Forms.Label()
        Me.lblHyou01 = New System.Windows.Forms.Label()
        Me.lblHyou02 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.lblJty1 = New System.Windows.Forms.Label()
        Me.lblJtx2 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.lblJty2 = New System.Windows.Forms.Label()
        Me.lblJtx1 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblSnowVal = New System.Windows.Forms.Label()
        Me.lbltikei = New System.Windows.Forms.Label()
        Me.lblJiban = New System.Windows.Forms.Label()
        Me.lblKonStc = New System.Windows.Forms.Label()
        Me.lblSt2 = New System.Windows.Forms.Label()
        Me.lblS2 = New System.Windows.Forms.Label()
        Me.lblKeijou2 = New System.Windows.Forms.Label()
        Me.lblQr2 = New System.Windows.Forms.Label()
        Me.lblSt1 = New System.Windows.Forms.Label()
        Me.lblKeijou1 = New System.Windows.Forms.Label()
        Me.lblQr1 = New System.Windows.Forms.Label()
        Me.lblS1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblSijW1 = New System.Windows.Forms.Label()
        Me.lblRt = New System.Windows.Forms.Label()
        Me.lblSijW2 = New System.Windows.Forms.Label()
        Me.lblZ = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblAi2 = New System.Windows.Forms.Label()
        Me.lblAi1 = New System.Windows.Forms.Label()
        Me.lblCo = New System.Windows.Forms.Label()
        Me.lblJibanB = New System.Windows.Forms.Label()
        Me.lblJQr1 = New System.Windows.Forms.Label()
        Me.lblJQr2 = New System.Windows.Forms.Label()
        Me.lblKijun = New System.Windows.Forms.Label()
        Me.lblRyaku = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblQrX2 = New System.Windows.Forms.Label()
        Me.lblQrY2 = New System.Windows.Forms.Label()
        Me.lblQrX1 = New System.Windows.Forms.Label()
        Me.lblQrY1 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.lblSwX2 = New System.Windows.Forms.Label()
        Me.lblSwY2 = New System.Windows.Forms.Label()
        Me.lblSwX1 = New System.Windows.Forms.Label()
        Me.lblSwY1 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.lblradX2 = New System.Windows.Forms.Label()
        Me.lblradY2 = New System.Windows.Forms.Label()
        Me.lblradX1 = New System.Windows.Forms.Label()
        Me.lblradY1 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.lblRsY1 = New System.Windows.Forms.Label()
        Me.lblRsX1 = New System.Windows.Forms.Label()
        Me.lblRsX2 = New System.Windows.Forms.Label()
        Me.lblRsY2 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.lblGrX2 = New System.Windows.Forms.Label()
        Me.lblGrY2 = New System.Windows.Forms.Label()
        Me.lblGrX1 = New System.Windows.Forms.Label()
        Me.lblGrY1 = New System.Windows.Forms.Label()
        Me.lblFsX2 = New System.Windows.Forms.Label()
        Me.lblFsY2 = New System.Windows.Forms.Label()
        Me.lblFsX1 = New System.Windows.Forms.Label()
        Me.lblFsY1 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.lblFepX2 = New System.Windows.Forms.Label()
        Me.lblFepY2 = New System.Windows.Forms.Label()
        Me.lblFepX1 = New System.Windows.Forms.Label()
        Me.lblFepY1 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.lblFefX2 = New System.Windows.Forms.Label()
        Me.lblFefY2 = New System.Windows.Forms.Label()
        Me.lblFefX1 = New System.Windows.Forms.Label()
        Me.lblFefY1 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.lblFeY1 = New System.Windows.Forms.Label()
        Me.lblFeX1 = New System.Windows.Forms.Label()
        Me.lblFeY2 = New System.Windows.Forms.Label()
        Me.lblFeX2 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.lblA2 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.lblAxi2 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.lblAyi2 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.lblA2_ex = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.lblA1 = New System.Windows.Forms.Label()
        Me.lblAxi1 = New System.Windows.Forms.Label()
        Me.lblAyi1 = New System.Windows.Forms.Label()
        Me.lblA1_ex = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.txtSonota = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.lblT = New System.Windows.Forms.Label()
        Me.lblh = New System.Windows.Forms.Label()
        Me.lblAlfa = New System.Windows.Forms.Label()
        Me.lblteisuu1 = New System.Windows.Forms.Label()
        Me.lblteisuu2 = New System.Windows.Forms.Label()
        Me.lblK1 = New System.Windows.Forms.Label()
        Me.lblK2 = New System.Windows.Forms.Label()
        Me.lblRf1 = New System.Windows.Forms.Label()
        Me.lblXave = New System.Windows.Forms.Label()
        Me.lblYave = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.linkDraw = New System.Windows.Forms.LinkLabel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtBairitu = New System.Windows.Forms.TextBox()
        Me.linkShoken = New System.Windows.Forms.LinkLabel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(328, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(632, 104)
        Me.TabControl1.TabIndex = 185
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtGenChouName)
        Me.TabPage1.Controls.Add(Me.txtGenchouNo)
        Me.TabPage1.Controls.Add(Me.txtSindanNo)
        Me.TabPage1.Controls.Add(Me.txtChouName)
        Me.TabPage1.Controls.Add(Me.dtSindanDate)
        Me.TabPage1.Controls.Add(Me.Label113)
        Me.TabPage1.Controls.Add(Me.dtHoukokuDate)
        Me.TabPage1.Controls.Add(Me.Label121)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.txtSoudanNo1)
        Me.TabPage1.Controls.Add(Me.txtSoudanNo2)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.txtNyuName)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(624, 79)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "診断者情報1"
        '
        'txtGenChouName
        '
        Me.txtGenChouName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGenChouName.Location = New System.Drawing.Point(88, 32)
        Me.txtGenChouName.Name = "txtGenChouName"
        Me.txtGenChouName.ReadOnly = True
        Me.txtGenChouName.Size = New System.Drawing.Size(152, 19)
        Me.txtGenChouName.TabIndex = 93
        Me.txtGenChouName.TabStop = False
        Me.txtGenChouName.Text = ""
        '
        'txtGenchouNo
        '
        Me.txtGenchouNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGenchouNo.Location = New System.Drawing.Point(320, 32)
        Me.txtGenchouNo.Name = "txtGenchouNo"
        Me.txtGenchouNo.ReadOnly = True
        Me.txtGenchouNo.Size = New System.Drawing.Size(80, 19)
        Me.txtGenchouNo.TabIndex = 92
        Me.txtGenchouNo.TabStop = False
        Me.txtGenchouNo.Text = ""
        '
        'txtSindanNo
        '
        Me.txtSindanNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSindanNo.Location = New System.Drawing.Point(488, 56)
        Me.txtSindanNo.Name = "txtSindanNo"
        Me.txtSindanNo.ReadOnly = True
        Me.txtSindanNo.Size = New System.Drawing.Size(72, 19)
        Me.txtSindanNo.TabIndex = 90
        Me.txtSindanNo.TabStop = False
        Me.txtSindanNo.Text = ""
        '
        'txtChouName
        '
        Me.txtChouName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtChouName.Location = New System.Drawing.Point(48, 104)
        Me.txtChouName.Name = "txtChouName"
        Me.txtChouName.ReadOnly = True
        Me.txtChouName.Size = New System.Drawing.Size(152, 19)
        Me.txtChouName.TabIndex = 2
        Me.txtChouName.TabStop = False
        Me.txtChouName.Text = ""
        '
        'dtSindanDate
        '
        Me.dtSindanDate.Location = New System.Drawing.Point(88, 8)
        Me.dtSindanDate.Name = "dtSindanDate"
        Me.dtSindanDate.Size = New System.Drawing.Size(112, 19)
        Me.dtSindanDate.TabIndex = 0
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label113.Location = New System.Drawing.Point(8, 8)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(72, 16)
        Me.Label113.TabIndex = 79
        Me.Label113.Text = "診断年月日"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtHoukokuDate
        '
        Me.dtHoukokuDate.Location = New System.Drawing.Point(288, 8)
        Me.dtHoukokuDate.Name = "dtHoukokuDate"
        Me.dtHoukokuDate.Size = New System.Drawing.Size(112, 19)
        Me.dtHoukokuDate.TabIndex = 1
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label121.Location = New System.Drawing.Point(208, 8)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(72, 16)
        Me.Label121.TabIndex = 79
        Me.Label121.Text = "調査年月日"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(8, 32)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 79
        Me.Label30.Text = "現場調査者"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(248, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 79
        Me.Label33.Text = "相談士番号"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSoudanNo1
        '
        Me.txtSoudanNo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSoudanNo1.Location = New System.Drawing.Point(320, 56)
        Me.txtSoudanNo1.Name = "txtSoudanNo1"
        Me.txtSoudanNo1.ReadOnly = True
        Me.txtSoudanNo1.Size = New System.Drawing.Size(80, 19)
        Me.txtSoudanNo1.TabIndex = 3
        Me.txtSoudanNo1.TabStop = False
        Me.txtSoudanNo1.Text = ""
        '
        'txtSoudanNo2
        '
        Me.txtSoudanNo2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSoudanNo2.Location = New System.Drawing.Point(360, 96)
        Me.txtSoudanNo2.Name = "txtSoudanNo2"
        Me.txtSoudanNo2.ReadOnly = True
        Me.txtSoudanNo2.Size = New System.Drawing.Size(80, 19)
        Me.txtSoudanNo2.TabIndex = 5
        Me.txtSoudanNo2.TabStop = False
        Me.txtSoudanNo2.Text = ""
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(248, 56)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 16)
        Me.Label37.TabIndex = 79
        Me.Label37.Text = "相談士番号"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(8, 56)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 16)
        Me.Label39.TabIndex = 79
        Me.Label39.Text = "診断者"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNyuName
        '
        Me.txtNyuName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtNyuName.Location = New System.Drawing.Point(88, 56)
        Me.txtNyuName.Name = "txtNyuName"
        Me.txtNyuName.ReadOnly = True
        Me.txtNyuName.Size = New System.Drawing.Size(152, 19)
        Me.txtNyuName.TabIndex = 4
        Me.txtNyuName.TabStop = False
        Me.txtNyuName.Text = ""
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(408, 56)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 16)
        Me.Label40.TabIndex = 79
        Me.Label40.Text = "シリアルNo."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtSindanCompany)
        Me.TabPage2.Controls.Add(Me.Label151)
        Me.TabPage2.Controls.Add(Me.txtSindanAddress)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label153)
        Me.TabPage2.Controls.Add(Me.txtSindanYuubin)
        Me.TabPage2.Controls.Add(Me.txtSindanName)
        Me.TabPage2.Controls.Add(Me.Label152)
        Me.TabPage2.Controls.Add(Me.txtSindanTel)
        Me.TabPage2.Controls.Add(Me.Label116)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(624, 79)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "診断者情報2"
        Me.TabPage2.Visible = False
        '
        'txtSindanCompany
        '
        Me.txtSindanCompany.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanCompany.Location = New System.Drawing.Point(376, 8)
        Me.txtSindanCompany.Name = "txtSindanCompany"
        Me.txtSindanCompany.ReadOnly = True
        Me.txtSindanCompany.Size = New System.Drawing.Size(232, 19)
        Me.txtSindanCompany.TabIndex = 87
        Me.txtSindanCompany.TabStop = False
        Me.txtSindanCompany.Text = ""
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label151.Location = New System.Drawing.Point(304, 8)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(72, 16)
        Me.Label151.TabIndex = 88
        Me.Label151.Text = "所有者会社"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanAddress
        '
        Me.txtSindanAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanAddress.Location = New System.Drawing.Point(88, 56)
        Me.txtSindanAddress.Multiline = True
        Me.txtSindanAddress.Name = "txtSindanAddress"
        Me.txtSindanAddress.ReadOnly = True
        Me.txtSindanAddress.Size = New System.Drawing.Size(520, 24)
        Me.txtSindanAddress.TabIndex = 7
        Me.txtSindanAddress.TabStop = False
        Me.txtSindanAddress.Text = ""
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 81
        Me.Label22.Text = "所有者住所"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label153
        '
        Me.Label153.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label153.Location = New System.Drawing.Point(8, 32)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(72, 16)
        Me.Label153.TabIndex = 79
        Me.Label153.Text = "所有者〒"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanYuubin
        '
        Me.txtSindanYuubin.Location = New System.Drawing.Point(88, 32)
        Me.txtSindanYuubin.Name = "txtSindanYuubin"
        Me.txtSindanYuubin.ReadOnly = True
        Me.txtSindanYuubin.Size = New System.Drawing.Size(72, 19)
        Me.txtSindanYuubin.TabIndex = 6
        Me.txtSindanYuubin.TabStop = False
        Me.txtSindanYuubin.Text = ""
        '
        'txtSindanName
        '
        Me.txtSindanName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanName.Location = New System.Drawing.Point(88, 8)
        Me.txtSindanName.Name = "txtSindanName"
        Me.txtSindanName.ReadOnly = True
        Me.txtSindanName.Size = New System.Drawing.Size(152, 19)
        Me.txtSindanName.TabIndex = 5
        Me.txtSindanName.TabStop = False
        Me.txtSindanName.Text = ""
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label152.Location = New System.Drawing.Point(8, 8)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(72, 16)
        Me.Label152.TabIndex = 77
        Me.Label152.Text = "所有者氏名"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanTel
        '
        Me.txtSindanTel.Location = New System.Drawing.Point(192, 32)
        Me.txtSindanTel.Name = "txtSindanTel"
        Me.txtSindanTel.ReadOnly = True
        Me.txtSindanTel.Size = New System.Drawing.Size(112, 19)
        Me.txtSindanTel.TabIndex = 6
        Me.txtSindanTel.TabStop = False
        Me.txtSindanTel.Text = ""
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.Location = New System.Drawing.Point(152, 32)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(32, 16)
        Me.Label116.TabIndex = 79
        Me.Label116.Text = "TEL"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(112, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 20)
        Me.Label21.TabIndex = 149
        Me.Label21.Text = "各階の面積"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'linkInfo
        '
        Me.linkInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkInfo.Location = New System.Drawing.Point(16, 40)
        Me.linkInfo.Name = "linkInfo"
        Me.linkInfo.Size = New System.Drawing.Size(80, 16)
        Me.linkInfo.TabIndex = 184
        Me.linkInfo.TabStop = True
        Me.linkInfo.Text = "建物概要画面"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 20)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "建物概要"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(208, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 20)
        Me.Label8.TabIndex = 148
        Me.Label8.Text = "各部の検討"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'linkKakubu
        '
        Me.linkKakubu.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkKakubu.Location = New System.Drawing.Point(216, 40)
        Me.linkKakubu.Name = "linkKakubu"
        Me.linkKakubu.Size = New System.Drawing.Size(96, 16)
        Me.linkKakubu.TabIndex = 179
        Me.linkKakubu.TabStop = True
        Me.linkKakubu.Text = "各部検討画面"
        '
        'linkWall
        '
        Me.linkWall.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkWall.Location = New System.Drawing.Point(24, 88)
        Me.linkWall.Name = "linkWall"
        Me.linkWall.Size = New System.Drawing.Size(72, 16)
        Me.linkWall.TabIndex = 181
        Me.linkWall.TabStop = True
        Me.linkWall.Text = "壁耐力画面"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 64)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 16)
        Me.Label32.TabIndex = 146
        Me.Label32.Text = "各階の壁耐力"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 32)
        Me.Label15.TabIndex = 161
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(208, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 32)
        Me.Label14.TabIndex = 162
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 32)
        Me.Label17.TabIndex = 158
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(112, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 145
        Me.Label5.Text = "各階の柱耐力"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'linkC
        '
        Me.linkC.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkC.Location = New System.Drawing.Point(128, 88)
        Me.linkC.Name = "linkC"
        Me.linkC.Size = New System.Drawing.Size(72, 16)
        Me.linkC.TabIndex = 180
        Me.linkC.TabStop = True
        Me.linkC.Text = "柱耐力画面"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(112, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 32)
        Me.Label2.TabIndex = 159
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'linkMenseki
        '
        Me.linkMenseki.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkMenseki.Location = New System.Drawing.Point(128, 40)
        Me.linkMenseki.Name = "linkMenseki"
        Me.linkMenseki.Size = New System.Drawing.Size(64, 16)
        Me.linkMenseki.TabIndex = 183
        Me.linkMenseki.TabStop = True
        Me.linkMenseki.Text = "面積画面"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(112, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(96, 32)
        Me.Label19.TabIndex = 160
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(472, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 20)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "偏心率と床仕様による低減係数（Fe）"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblneedT
        '
        Me.lblneedT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblneedT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblneedT.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblneedT.Location = New System.Drawing.Point(8, 128)
        Me.lblneedT.Name = "lblneedT"
        Me.lblneedT.Size = New System.Drawing.Size(408, 20)
        Me.lblneedT.TabIndex = 146
        Me.lblneedT.Text = "必要耐力の算定　◆建築基準法施行令準拠採用◆"
        Me.lblneedT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(480, 408)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(32, 32)
        Me.Label47.TabIndex = 190
        Me.Label47.Text = "2F"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGx2
        '
        Me.lblGx2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGx2.Location = New System.Drawing.Point(568, 408)
        Me.lblGx2.Name = "lblGx2"
        Me.lblGx2.Size = New System.Drawing.Size(48, 16)
        Me.lblGx2.TabIndex = 241
        Me.lblGx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGy2
        '
        Me.lblGy2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGy2.Location = New System.Drawing.Point(568, 424)
        Me.lblGy2.Name = "lblGy2"
        Me.lblGy2.Size = New System.Drawing.Size(48, 16)
        Me.lblGy2.TabIndex = 202
        Me.lblGy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGx1
        '
        Me.lblGx1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGx1.Location = New System.Drawing.Point(568, 440)
        Me.lblGx1.Name = "lblGx1"
        Me.lblGx1.Size = New System.Drawing.Size(48, 16)
        Me.lblGx1.TabIndex = 240
        Me.lblGx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGy1
        '
        Me.lblGy1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGy1.Location = New System.Drawing.Point(568, 456)
        Me.lblGy1.Name = "lblGy1"
        Me.lblGy1.Size = New System.Drawing.Size(48, 16)
        Me.lblGy1.TabIndex = 203
        Me.lblGy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(480, 440)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(32, 32)
        Me.Label50.TabIndex = 188
        Me.Label50.Text = "1F"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(544, 376)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 32)
        Me.Label38.TabIndex = 239
        Me.Label38.Text = "重心位置"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(616, 376)
        Me.Label79.Name = "Label79"
        Call Me.InitializeComponentPart2()

        Call Me.InitializeComponentPart3()

        Call Me.InitializeComponentPart4()

        Call Me.InitializeComponentPart5()
    End Sub
End Class
