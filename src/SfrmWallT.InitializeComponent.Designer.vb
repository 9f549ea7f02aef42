Option Strict Off
Option Explicit On
Partial Class SfrmWallT
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.TabC = New System.Windows.Forms.TabControl
        Me.X_01 = New System.Windows.Forms.TabPage
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtPwiX1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.gdX1 = New System.Windows.Forms.DataGrid
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSwiX1 = New System.Windows.Forms.TextBox
        Me.Y_01 = New System.Windows.Forms.TabPage
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSwiY1 = New System.Windows.Forms.TextBox
        Me.txtPwiY1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.gdY1 = New System.Windows.Forms.DataGrid
        Me.X_02 = New System.Windows.Forms.TabPage
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtSwiX2 = New System.Windows.Forms.TextBox
        Me.txtPwiX2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.gdX2 = New System.Windows.Forms.DataGrid
        Me.Y_02 = New System.Windows.Forms.TabPage
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtSwiY2 = New System.Windows.Forms.TextBox
        Me.txtPwiY2 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.gdY2 = New System.Windows.Forms.DataGrid
        Me.Nwall_01 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblN_X = New System.Windows.Forms.Label
        Me.cmbAddX = New System.Windows.Forms.Button
        Me.cmbAddY = New System.Windows.Forms.Button
        Me.lblN_Y = New System.Windows.Forms.Label
        Me.gbDat = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtXs = New System.Windows.Forms.TextBox
        Me.cmbClear = New System.Windows.Forms.Button
        Me.cmbEntry = New System.Windows.Forms.Button
        Me.txtYs = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtYe = New System.Windows.Forms.TextBox
        Me.txtXe = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtNno = New System.Windows.Forms.TextBox
        Me.gdN1 = New System.Windows.Forms.DataGrid
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnDel_N = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Nwall_02 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblN_X2 = New System.Windows.Forms.Label
        Me.cmbAddX2 = New System.Windows.Forms.Button
        Me.cmbAddY2 = New System.Windows.Forms.Button
        Me.lblN_Y2 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtXs2 = New System.Windows.Forms.TextBox
        Me.cmbClear2 = New System.Windows.Forms.Button
        Me.cmbEntry2 = New System.Windows.Forms.Button
        Me.txtYs2 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtYe2 = New System.Windows.Forms.TextBox
        Me.txtXe2 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtNno2 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnDel_N2 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.gdN2 = New System.Windows.Forms.DataGrid
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnDetail = New System.Windows.Forms.Button
        Me.btnBuzai = New System.Windows.Forms.Button
        Me.btnSort = New System.Windows.Forms.Button
        Me.TabC.SuspendLayout()
        Me.X_01.SuspendLayout()
        CType(Me.gdX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Y_01.SuspendLayout()
        CType(Me.gdY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.X_02.SuspendLayout()
        CType(Me.gdX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Y_02.SuspendLayout()
        CType(Me.gdY2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Nwall_01.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbDat.SuspendLayout()
        CType(Me.gdN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Nwall_02.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.gdN2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(776, 664)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(184, 24)
        Me.btnSave.TabIndex = 31
        Me.btnSave.Text = "データを保存してメニューに戻る"
        '
        'btnEdit
        '
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(8, 664)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(168, 24)
        Me.btnEdit.TabIndex = 33
        Me.btnEdit.Text = "選択したデータの編集"
        '
        'TabC
        '
        Me.TabC.Controls.Add(Me.X_01)
        Me.TabC.Controls.Add(Me.Y_01)
        Me.TabC.Controls.Add(Me.X_02)
        Me.TabC.Controls.Add(Me.Y_02)
        Me.TabC.Controls.Add(Me.Nwall_01)
        Me.TabC.Controls.Add(Me.Nwall_02)
        Me.TabC.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabC.Location = New System.Drawing.Point(8, 16)
        Me.TabC.Name = "TabC"
        Me.TabC.SelectedIndex = 0
        Me.TabC.Size = New System.Drawing.Size(952, 648)
        Me.TabC.TabIndex = 30
        '
        'X_01
        '
        Me.X_01.Controls.Add(Me.Label24)
        Me.X_01.Controls.Add(Me.txtPwiX1)
        Me.X_01.Controls.Add(Me.Label17)
        Me.X_01.Controls.Add(Me.Label18)
        Me.X_01.Controls.Add(Me.gdX1)
        Me.X_01.Controls.Add(Me.Label7)
        Me.X_01.Controls.Add(Me.Label8)
        Me.X_01.Controls.Add(Me.txtSwiX1)
        Me.X_01.Location = New System.Drawing.Point(4, 21)
        Me.X_01.Name = "X_01"
        Me.X_01.Size = New System.Drawing.Size(944, 623)
        Me.X_01.TabIndex = 0
        Me.X_01.Text = "1F（X方向）"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(9, 599)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(488, 16)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "※ Ｋｊ値の「*」 ： 直上に2階が乗っていない為、平屋の低減係数を使用"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPwiX1
        '
        Me.txtPwiX1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPwiX1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPwiX1.Location = New System.Drawing.Point(608, 600)
        Me.txtPwiX1.Name = "txtPwiX1"
        Me.txtPwiX1.ReadOnly = True
        Me.txtPwiX1.Size = New System.Drawing.Size(72, 19)
        Me.txtPwiX1.TabIndex = 24
        Me.txtPwiX1.Text = ""
        Me.txtPwiX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(528, 600)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 16)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "耐力Qw"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(680, 600)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "kN"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdX1
        '
        Me.gdX1.AllowSorting = False
        Me.gdX1.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdX1.CaptionText = "１階　Ｘ方向　壁情報"
        Me.gdX1.DataMember = ""
        Me.gdX1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdX1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdX1.Location = New System.Drawing.Point(8, 8)
        Me.gdX1.Name = "gdX1"
        Me.gdX1.ReadOnly = True
        Me.gdX1.Size = New System.Drawing.Size(928, 584)
        Me.gdX1.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(720, 600)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "剛性力Sw"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(872, 600)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "kN/rad./m"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSwiX1
        '
        Me.txtSwiX1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSwiX1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSwiX1.Location = New System.Drawing.Point(792, 600)
        Me.txtSwiX1.Name = "txtSwiX1"
        Me.txtSwiX1.ReadOnly = True
        Me.txtSwiX1.Size = New System.Drawing.Size(72, 19)
        Me.txtSwiX1.TabIndex = 24
        Me.txtSwiX1.Text = ""
        Me.txtSwiX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Y_01
        '
        Me.Y_01.Controls.Add(Me.Label26)
        Me.Y_01.Controls.Add(Me.Label9)
        Me.Y_01.Controls.Add(Me.Label10)
        Me.Y_01.Controls.Add(Me.txtSwiY1)
        Me.Y_01.Controls.Add(Me.txtPwiY1)
        Me.Y_01.Controls.Add(Me.Label1)
        Me.Y_01.Controls.Add(Me.Label2)
        Me.Y_01.Controls.Add(Me.gdY1)
        Me.Y_01.Location = New System.Drawing.Point(4, 21)
        Me.Y_01.Name = "Y_01"
        Me.Y_01.Size = New System.Drawing.Size(944, 623)
        Me.Y_01.TabIndex = 1
        Me.Y_01.Text = "1F（Y方向）"
        Me.Y_01.Visible = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(14, 599)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(488, 16)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "※ Ｋｊ値の「*」 ： 直上に2階が乗っていない為、平屋の低減係数を使用"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(720, 600)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "剛性力Sw"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(872, 600)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "kN/rad./m"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSwiY1
        '
        Me.txtSwiY1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSwiY1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSwiY1.Location = New System.Drawing.Point(792, 600)
        Me.txtSwiY1.Name = "txtSwiY1"
        Me.txtSwiY1.ReadOnly = True
        Me.txtSwiY1.Size = New System.Drawing.Size(72, 19)
        Me.txtSwiY1.TabIndex = 32
        Me.txtSwiY1.Text = ""
        Me.txtSwiY1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPwiY1
        '
        Me.txtPwiY1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPwiY1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPwiY1.Location = New System.Drawing.Point(608, 600)
        Me.txtPwiY1.Name = "txtPwiY1"
        Me.txtPwiY1.ReadOnly = True
        Me.txtPwiY1.Size = New System.Drawing.Size(72, 19)
        Me.txtPwiY1.TabIndex = 29
        Me.txtPwiY1.Text = ""
        Me.txtPwiY1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(528, 600)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "耐力Qw"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(680, 600)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "kN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdY1
        '
        Me.gdY1.AllowSorting = False
        Me.gdY1.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdY1.CaptionText = "１階　Ｙ方向　壁情報"
        Me.gdY1.DataMember = ""
        Me.gdY1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdY1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdY1.Location = New System.Drawing.Point(8, 8)
        Me.gdY1.Name = "gdY1"
        Me.gdY1.ReadOnly = True
        Me.gdY1.Size = New System.Drawing.Size(928, 584)
        Me.gdY1.TabIndex = 26
        '
        'X_02
        '
        Me.X_02.Controls.Add(Me.Label35)
        Me.X_02.Controls.Add(Me.Label11)
        Me.X_02.Controls.Add(Me.Label12)
        Me.X_02.Controls.Add(Me.txtSwiX2)
        Me.X_02.Controls.Add(Me.txtPwiX2)
        Me.X_02.Controls.Add(Me.Label3)
        Me.X_02.Controls.Add(Me.Label4)
        Me.X_02.Controls.Add(Me.gdX2)
        Me.X_02.Location = New System.Drawing.Point(4, 21)
        Me.X_02.Name = "X_02"
        Me.X_02.Size = New System.Drawing.Size(944, 623)
        Me.X_02.TabIndex = 2
        Me.X_02.Text = "2F（X方向）"
        Me.X_02.Visible = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(14, 597)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(488, 16)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "※ Ｋｊ値の「*」 ： 直上に2階が乗っていない為、平屋の低減係数を使用"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(720, 600)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "剛性力Sw"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(872, 600)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "kN/rad./m"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSwiX2
        '
        Me.txtSwiX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSwiX2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSwiX2.Location = New System.Drawing.Point(792, 600)
        Me.txtSwiX2.Name = "txtSwiX2"
        Me.txtSwiX2.ReadOnly = True
        Me.txtSwiX2.Size = New System.Drawing.Size(72, 19)
        Me.txtSwiX2.TabIndex = 35
        Me.txtSwiX2.Text = ""
        Me.txtSwiX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPwiX2
        '
        Me.txtPwiX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPwiX2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPwiX2.Location = New System.Drawing.Point(608, 600)
        Me.txtPwiX2.Name = "txtPwiX2"
        Me.txtPwiX2.ReadOnly = True
        Me.txtPwiX2.Size = New System.Drawing.Size(72, 19)
        Me.txtPwiX2.TabIndex = 29
        Me.txtPwiX2.Text = ""
        Me.txtPwiX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(496, 600)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "耐力Qw"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(680, 600)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "kN"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdX2
        '
        Me.gdX2.AllowSorting = False
        Me.gdX2.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdX2.CaptionText = "２階　Ｘ方向　壁情報"
        Me.gdX2.DataMember = ""
        Me.gdX2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdX2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdX2.Location = New System.Drawing.Point(8, 8)
        Me.gdX2.Name = "gdX2"
        Me.gdX2.ReadOnly = True
        Me.gdX2.Size = New System.Drawing.Size(928, 584)
        Me.gdX2.TabIndex = 26
        '
        'Y_02
        '
        Me.Y_02.Controls.Add(Me.Label36)
        Me.Y_02.Controls.Add(Me.Label13)
        Me.Y_02.Controls.Add(Me.Label14)
        Me.Y_02.Controls.Add(Me.txtSwiY2)
        Me.Y_02.Controls.Add(Me.txtPwiY2)
        Me.Y_02.Controls.Add(Me.Label5)
        Me.Y_02.Controls.Add(Me.Label6)
        Me.Y_02.Controls.Add(Me.gdY2)
        Me.Y_02.Location = New System.Drawing.Point(4, 21)
        Me.Y_02.Name = "Y_02"
        Me.Y_02.Size = New System.Drawing.Size(944, 623)
        Me.Y_02.TabIndex = 3
        Me.Y_02.Text = "2F（Y方向）"
        Me.Y_02.Visible = False
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(10, 599)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(488, 16)
        Me.Label36.TabIndex = 39
        Me.Label36.Text = "※ Ｋｊ値の「*」 ： 直上に2階が乗っていない為、平屋の低減係数を使用"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(720, 600)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "剛性力Sw"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(872, 600)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "kN/rad./m"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSwiY2
        '
        Me.txtSwiY2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSwiY2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSwiY2.Location = New System.Drawing.Point(792, 600)
        Me.txtSwiY2.Name = "txtSwiY2"
        Me.txtSwiY2.ReadOnly = True
        Me.txtSwiY2.Size = New System.Drawing.Size(72, 19)
        Me.txtSwiY2.TabIndex = 38
        Me.txtSwiY2.Text = ""
        Me.txtSwiY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPwiY2
        '
        Me.txtPwiY2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPwiY2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPwiY2.Location = New System.Drawing.Point(608, 600)
        Me.txtPwiY2.Name = "txtPwiY2"
        Me.txtPwiY2.ReadOnly = True
        Me.txtPwiY2.Size = New System.Drawing.Size(72, 19)
        Me.txtPwiY2.TabIndex = 29
        Me.txtPwiY2.Text = ""
        Me.txtPwiY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(496, 600)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "耐力Qw"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(680, 600)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "kN"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gdY2
        '
        Me.gdY2.AllowSorting = False
        Me.gdY2.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdY2.CaptionText = "２階　Ｙ方向　壁情報"
        Me.gdY2.DataMember = ""
        Me.gdY2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdY2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdY2.Location = New System.Drawing.Point(8, 8)
        Me.gdY2.Name = "gdY2"
        Me.gdY2.ReadOnly = True
        Me.gdY2.Size = New System.Drawing.Size(928, 584)
        Me.gdY2.TabIndex = 26
        '
        'Nwall_01
        '
        Me.Nwall_01.Controls.Add(Me.GroupBox2)
        Me.Nwall_01.Controls.Add(Me.gbDat)
        Me.Nwall_01.Controls.Add(Me.gdN1)
        Me.Nwall_01.Controls.Add(Me.GroupBox3)
        Me.Nwall_01.Location = New System.Drawing.Point(4, 21)
        Me.Nwall_01.Name = "Nwall_01"
        Me.Nwall_01.Size = New System.Drawing.Size(944, 623)
        Me.Nwall_01.TabIndex = 4
        Me.Nwall_01.Text = "1F（斜め壁）"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblN_X)
        Me.GroupBox2.Controls.Add(Me.cmbAddX)
        Me.GroupBox2.Controls.Add(Me.cmbAddY)
        Me.GroupBox2.Controls.Add(Me.lblN_Y)
        Me.GroupBox2.Location = New System.Drawing.Point(664, 200)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 168)
        Me.GroupBox2.TabIndex = 29
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "耐力壁データ作成"
        '
        'lblN_X
        '
        Me.lblN_X.Enabled = False
        Me.lblN_X.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN_X.ForeColor = System.Drawing.Color.Red
        Me.lblN_X.Location = New System.Drawing.Point(24, 24)
        Me.lblN_X.Name = "lblN_X"
        Me.lblN_X.Size = New System.Drawing.Size(216, 24)
        Me.lblN_X.TabIndex = 3
        Me.lblN_X.Text = "X壁成分データがありません。下記ボタンで作成して下さい"
        '
        'cmbAddX
        '
        Me.cmbAddX.Enabled = False
        Me.cmbAddX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbAddX.Location = New System.Drawing.Point(48, 56)
        Me.cmbAddX.Name = "cmbAddX"
        Me.cmbAddX.Size = New System.Drawing.Size(192, 24)
        Me.cmbAddX.TabIndex = 1
        Me.cmbAddX.Text = "X壁成分データ作成"
        '
        'cmbAddY
        '
        Me.cmbAddY.Enabled = False
        Me.cmbAddY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbAddY.Location = New System.Drawing.Point(48, 120)
        Me.cmbAddY.Name = "cmbAddY"
        Me.cmbAddY.Size = New System.Drawing.Size(192, 24)
        Me.cmbAddY.TabIndex = 1
        Me.cmbAddY.Text = "Y壁成分データ作成"
        '
        'lblN_Y
        '
        Me.lblN_Y.Enabled = False
        Me.lblN_Y.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN_Y.ForeColor = System.Drawing.Color.Red
        Me.lblN_Y.Location = New System.Drawing.Point(24, 96)
        Me.lblN_Y.Name = "lblN_Y"
        Me.lblN_Y.Size = New System.Drawing.Size(216, 24)
        Me.lblN_Y.TabIndex = 3
        Me.lblN_Y.Text = "Y壁成分データがありません。下記ボタンで作成して下さい"
        '
        'gbDat
        '
        Me.gbDat.Controls.Add(Me.Label16)
        Me.gbDat.Controls.Add(Me.Label15)
        Me.gbDat.Controls.Add(Me.txtXs)
        Me.gbDat.Controls.Add(Me.cmbClear)
        Me.gbDat.Controls.Add(Me.cmbEntry)
        Me.gbDat.Controls.Add(Me.txtYs)
        Me.gbDat.Controls.Add(Me.Label19)
        Me.gbDat.Controls.Add(Me.Label20)
        Me.gbDat.Controls.Add(Me.Label21)
        Me.gbDat.Controls.Add(Me.txtYe)
        Me.gbDat.Controls.Add(Me.txtXe)
        Me.gbDat.Controls.Add(Me.Label22)
        Me.gbDat.Controls.Add(Me.Label23)
        Me.gbDat.Controls.Add(Me.txtNno)
        Me.gbDat.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbDat.Location = New System.Drawing.Point(664, 16)
        Me.gbDat.Name = "gbDat"
        Me.gbDat.Size = New System.Drawing.Size(264, 168)
        Me.gbDat.TabIndex = 28
        Me.gbDat.TabStop = False
        Me.gbDat.Text = "データの登録/更新"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(80, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 16)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Xs"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(16, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "始点座標"
        '
        'txtXs
        '
        Me.txtXs.Location = New System.Drawing.Point(112, 56)
        Me.txtXs.Name = "txtXs"
        Me.txtXs.Size = New System.Drawing.Size(48, 19)
        Me.txtXs.TabIndex = 0
        Me.txtXs.Text = ""
        Me.txtXs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbClear
        '
        Me.cmbClear.Location = New System.Drawing.Point(176, 120)
        Me.cmbClear.Name = "cmbClear"
        Me.cmbClear.Size = New System.Drawing.Size(72, 24)
        Me.cmbClear.TabIndex = 0
        Me.cmbClear.Text = "クリア"
        '
        'cmbEntry
        '
        Me.cmbEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbEntry.Location = New System.Drawing.Point(24, 120)
        Me.cmbEntry.Name = "cmbEntry"
        Me.cmbEntry.Size = New System.Drawing.Size(136, 24)
        Me.cmbEntry.TabIndex = 0
        Me.cmbEntry.Text = "登　録"
        '
        'txtYs
        '
        Me.txtYs.Location = New System.Drawing.Point(200, 56)
        Me.txtYs.Name = "txtYs"
        Me.txtYs.Size = New System.Drawing.Size(48, 19)
        Me.txtYs.TabIndex = 1
        Me.txtYs.Text = ""
        Me.txtYs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(168, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 16)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Ys"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(168, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 16)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Ye"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(80, 88)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Xe"
        '
        'txtYe
        '
        Me.txtYe.Location = New System.Drawing.Point(200, 88)
        Me.txtYe.Name = "txtYe"
        Me.txtYe.Size = New System.Drawing.Size(48, 19)
        Me.txtYe.TabIndex = 3
        Me.txtYe.Text = ""
        Me.txtYe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXe
        '
        Me.txtXe.Location = New System.Drawing.Point(112, 88)
        Me.txtXe.Name = "txtXe"
        Me.txtXe.Size = New System.Drawing.Size(48, 19)
        Me.txtXe.TabIndex = 2
        Me.txtXe.Text = ""
        Me.txtXe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 88)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 16)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "終点座標"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(16, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 16)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "斜め壁No"
        '
        'txtNno
        '
        Me.txtNno.Location = New System.Drawing.Point(80, 24)
        Me.txtNno.Name = "txtNno"
        Me.txtNno.ReadOnly = True
        Me.txtNno.Size = New System.Drawing.Size(48, 19)
        Me.txtNno.TabIndex = 1
        Me.txtNno.TabStop = False
        Me.txtNno.Text = ""
        Me.txtNno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gdN1
        '
        Me.gdN1.AllowSorting = False
        Me.gdN1.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdN1.CaptionText = "１階　斜め壁情報"
        Me.gdN1.DataMember = ""
        Me.gdN1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdN1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdN1.Location = New System.Drawing.Point(8, 8)
        Me.gdN1.Name = "gdN1"
        Me.gdN1.ReadOnly = True
        Me.gdN1.Size = New System.Drawing.Size(648, 584)
        Me.gdN1.TabIndex = 27
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnDel_N)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Location = New System.Drawing.Point(664, 384)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(264, 112)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "データ削除"
        '
        'btnDel_N
        '
        Me.btnDel_N.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDel_N.Location = New System.Drawing.Point(48, 32)
        Me.btnDel_N.Name = "btnDel_N"
        Me.btnDel_N.Size = New System.Drawing.Size(192, 24)
        Me.btnDel_N.TabIndex = 1
        Me.btnDel_N.Text = "選択したデータの削除"
        '
        'Label25
        '
        Me.Label25.Enabled = False
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(32, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(216, 24)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "X壁成分・Y壁成分も同時に削除されます"
        '
        'Nwall_02
        '
        Me.Nwall_02.Controls.Add(Me.GroupBox4)
        Me.Nwall_02.Controls.Add(Me.GroupBox5)
        Me.Nwall_02.Controls.Add(Me.GroupBox6)
        Me.Nwall_02.Controls.Add(Me.gdN2)
        Me.Nwall_02.Location = New System.Drawing.Point(4, 21)
        Me.Nwall_02.Name = "Nwall_02"
        Me.Nwall_02.Size = New System.Drawing.Size(944, 623)
        Me.Nwall_02.TabIndex = 5
        Me.Nwall_02.Text = "2F（斜め壁）"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblN_X2)
        Me.GroupBox4.Controls.Add(Me.cmbAddX2)
        Me.GroupBox4.Controls.Add(Me.cmbAddY2)
        Me.GroupBox4.Controls.Add(Me.lblN_Y2)
        Me.GroupBox4.Location = New System.Drawing.Point(664, 200)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(264, 168)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "耐力壁データ作成"
        '
        'lblN_X2
        '
        Me.lblN_X2.Enabled = False
        Me.lblN_X2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN_X2.ForeColor = System.Drawing.Color.Red
        Me.lblN_X2.Location = New System.Drawing.Point(24, 24)
        Me.lblN_X2.Name = "lblN_X2"
        Me.lblN_X2.Size = New System.Drawing.Size(216, 24)
        Me.lblN_X2.TabIndex = 3
        Me.lblN_X2.Text = "X壁成分データがありません。下記ボタンで作成して下さい"
        '
        'cmbAddX2
        '
        Me.cmbAddX2.Enabled = False
        Me.cmbAddX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbAddX2.Location = New System.Drawing.Point(48, 56)
        Me.cmbAddX2.Name = "cmbAddX2"
        Me.cmbAddX2.Size = New System.Drawing.Size(192, 24)
        Me.cmbAddX2.TabIndex = 1
        Me.cmbAddX2.Text = "X壁成分データ作成"
        '
        'cmbAddY2
        '
        Me.cmbAddY2.Enabled = False
        Me.cmbAddY2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbAddY2.Location = New System.Drawing.Point(48, 120)
        Me.cmbAddY2.Name = "cmbAddY2"
        Me.cmbAddY2.Size = New System.Drawing.Size(192, 24)
        Me.cmbAddY2.TabIndex = 1
        Me.cmbAddY2.Text = "Y壁成分データ作成"
        '
        'lblN_Y2
        '
        Me.lblN_Y2.Enabled = False
        Me.lblN_Y2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN_Y2.ForeColor = System.Drawing.Color.Red
        Me.lblN_Y2.Location = New System.Drawing.Point(24, 96)
        Me.lblN_Y2.Name = "lblN_Y2"
        Me.lblN_Y2.Size = New System.Drawing.Size(216, 24)
        Me.lblN_Y2.TabIndex = 3
        Me.lblN_Y2.Text = "Y壁成分データがありません。下記ボタンで作成して下さい"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.txtXs2)
        Me.GroupBox5.Controls.Add(Me.cmbClear2)
        Me.GroupBox5.Controls.Add(Me.cmbEntry2)
        Me.GroupBox5.Controls.Add(Me.txtYs2)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.txtYe2)
        Me.GroupBox5.Controls.Add(Me.txtXe2)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.txtNno2)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(664, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(264, 168)
        Me.GroupBox5.TabIndex = 30
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "データの登録/更新"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(80, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(24, 16)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Xs"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(16, 56)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 16)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "始点座標"
        '
        'txtXs2
        '
        Me.txtXs2.Location = New System.Drawing.Point(112, 56)
        Me.txtXs2.Name = "txtXs2"
        Me.txtXs2.Size = New System.Drawing.Size(48, 19)
        Me.txtXs2.TabIndex = 0
        Me.txtXs2.Text = ""
        Me.txtXs2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbClear2
        '
        Me.cmbClear2.Location = New System.Drawing.Point(176, 120)
        Me.cmbClear2.Name = "cmbClear2"
        Me.cmbClear2.Size = New System.Drawing.Size(72, 24)
        Me.cmbClear2.TabIndex = 0
        Me.cmbClear2.Text = "クリア"
        '
        'cmbEntry2
        '
        Me.cmbEntry2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbEntry2.Location = New System.Drawing.Point(24, 120)
        Me.cmbEntry2.Name = "cmbEntry2"
        Me.cmbEntry2.Size = New System.Drawing.Size(136, 24)
        Me.cmbEntry2.TabIndex = 0
        Me.cmbEntry2.Text = "登　録"
        '
        'txtYs2
        '
        Me.txtYs2.Location = New System.Drawing.Point(200, 56)
        Me.txtYs2.Name = "txtYs2"
        Me.txtYs2.Size = New System.Drawing.Size(48, 19)
        Me.txtYs2.TabIndex = 1
        Me.txtYs2.Text = ""
        Me.txtYs2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(168, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 16)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Ys"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(168, 88)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 16)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Ye"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(80, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(24, 16)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Xe"
        '
        'txtYe2
        '
        Me.txtYe2.Location = New System.Drawing.Point(200, 88)
        Me.txtYe2.Name = "txtYe2"
        Me.txtYe2.Size = New System.Drawing.Size(48, 19)
        Me.txtYe2.TabIndex = 3
        Me.txtYe2.Text = ""
        Me.txtYe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXe2
        '
        Me.txtXe2.Location = New System.Drawing.Point(112, 88)
        Me.txtXe2.Name = "txtXe2"
        Me.txtXe2.Size = New System.Drawing.Size(48, 19)
        Me.txtXe2.TabIndex = 2
        Me.txtXe2.Text = ""
        Me.txtXe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(16, 88)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 16)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "終点座標"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(16, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 16)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "斜め壁No"
        '
        'txtNno2
        '
        Me.txtNno2.Location = New System.Drawing.Point(80, 24)
        Me.txtNno2.Name = "txtNno2"
        Me.txtNno2.ReadOnly = True
        Me.txtNno2.Size = New System.Drawing.Size(48, 19)
        Me.txtNno2.TabIndex = 1
        Me.txtNno2.TabStop = False
        Me.txtNno2.Text = ""
        Me.txtNno2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnDel_N2)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Location = New System.Drawing.Point(664, 384)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(264, 112)
        Me.GroupBox6.TabIndex = 31
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "データ削除"
        '
        'btnDel_N2
        '
        Me.btnDel_N2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDel_N2.Location = New System.Drawing.Point(48, 32)
        Me.btnDel_N2.Name = "btnDel_N2"
        Me.btnDel_N2.Size = New System.Drawing.Size(192, 24)
        Me.btnDel_N2.TabIndex = 1
        Me.btnDel_N2.Text = "選択したデータの削除"
        '
        'Label34
        '
        Me.Label34.Enabled = False
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(32, 64)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(216, 24)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "X壁成分・Y壁成分も同時に削除されます"
        '
        'gdN2
        '
        Me.gdN2.AllowSorting = False
        Me.gdN2.CaptionFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdN2.CaptionText = "２階　斜め壁情報"
        Me.gdN2.DataMember = ""
        Me.gdN2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gdN2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gdN2.Location = New System.Drawing.Point(8, 8)
        Me.gdN2.Name = "gdN2"
        Me.gdN2.ReadOnly = True
        Me.gdN2.Size = New System.Drawing.Size(648, 584)
        Me.gdN2.TabIndex = 28
        '
        'btnDel
        '
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDel.Location = New System.Drawing.Point(184, 664)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(168, 24)
        Me.btnDel.TabIndex = 34
        Me.btnDel.Text = "選択したデータの削除"
        '
        'btnDetail
        '
        Me.btnDetail.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDetail.Location = New System.Drawing.Point(760, 4)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(128, 28)
        Me.btnDetail.TabIndex = 32
        Me.btnDetail.Text = "詳　細　設　定"
        '
        'btnBuzai
        '
        Me.btnBuzai.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBuzai.Location = New System.Drawing.Point(616, 4)
        Me.btnBuzai.Name = "btnBuzai"
        Me.btnBuzai.Size = New System.Drawing.Size(128, 28)
        Me.btnBuzai.TabIndex = 32
        Me.btnBuzai.Text = "部　材　設　定"
        '
        'btnSort
        '
        Me.btnSort.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSort.Location = New System.Drawing.Point(472, 4)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(128, 28)
        Me.btnSort.TabIndex = 32
        Me.btnSort.Text = "壁Noで並び替え"
        '
        'SfrmWallT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(968, 693)
        Me.Controls.Add(Me.btnSort)
        Me.Controls.Add(Me.btnBuzai)
        Me.Controls.Add(Me.btnDetail)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.TabC)
        Me.Controls.Add(Me.btnDel)
        Me.Name = "SfrmWallT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "各階の壁耐力"
        Me.TabC.ResumeLayout(False)
        Me.X_01.ResumeLayout(False)
        CType(Me.gdX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Y_01.ResumeLayout(False)
        CType(Me.gdY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.X_02.ResumeLayout(False)
        CType(Me.gdX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Y_02.ResumeLayout(False)
        CType(Me.gdY2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Nwall_01.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gbDat.ResumeLayout(False)
        CType(Me.gdN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.Nwall_02.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.gdN2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
