Partial Public Class SfrmKakubu
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.TabC = New System.Windows.Forms.TabControl
        Me.TabP1 = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblki01 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblki04 = New System.Windows.Forms.Label
        Me.lblki05 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblki02 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lblki03 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblki06 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtjiban = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblji01 = New System.Windows.Forms.Label
        Me.lblji02 = New System.Windows.Forms.Label
        Me.lblji03 = New System.Windows.Forms.Label
        Me.lblji04 = New System.Windows.Forms.Label
        Me.lblji05 = New System.Windows.Forms.Label
        Me.lblji07 = New System.Windows.Forms.Label
        Me.lblji06 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblki09 = New System.Windows.Forms.Label
        Me.lblki07 = New System.Windows.Forms.Label
        Me.lblki08 = New System.Windows.Forms.Label
        Me.TabP2 = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtsuihei = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblsu01 = New System.Windows.Forms.Label
        Me.lblsu02 = New System.Windows.Forms.Label
        Me.lblsu03 = New System.Windows.Forms.Label
        Me.lblsu04 = New System.Windows.Forms.Label
        Me.lblsu05 = New System.Windows.Forms.Label
        Me.lblsu06 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.lblyo02 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.lblyo04 = New System.Windows.Forms.Label
        Me.lblyo03 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtyoko = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.lblya01 = New System.Windows.Forms.Label
        Me.lblya02 = New System.Windows.Forms.Label
        Me.lblya03 = New System.Windows.Forms.Label
        Me.lblya04 = New System.Windows.Forms.Label
        Me.lblya05 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.lblya06 = New System.Windows.Forms.Label
        Me.lbl = New System.Windows.Forms.Label
        Me.lblyo01 = New System.Windows.Forms.Label
        Me.TabP3 = New System.Windows.Forms.TabPage
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtSonoTxt5 = New System.Windows.Forms.TextBox
        Me.txtSonoTxt1 = New System.Windows.Forms.TextBox
        Me.lblso03 = New System.Windows.Forms.Label
        Me.txtSonoTxt3 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.lblso02 = New System.Windows.Forms.Label
        Me.txtSonoTxt2 = New System.Windows.Forms.TextBox
        Me.lblso06 = New System.Windows.Forms.Label
        Me.txtSonoTxt6 = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.lblso04 = New System.Windows.Forms.Label
        Me.lblso01 = New System.Windows.Forms.Label
        Me.lblso05 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.txtSonoTxt4 = New System.Windows.Forms.TextBox
        Me.TabC.SuspendLayout()
        Me.TabP1.SuspendLayout()
        Me.TabP2.SuspendLayout()
        Me.TabP3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(696, 632)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(176, 32)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "データを保存してメニューに戻る"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(880, 632)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(104, 32)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "キャンセル"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(152, 16)
        Me.Label34.TabIndex = 70
        Me.Label34.Text = "各部の検討"
        '
        'TabC
        '
        Me.TabC.Controls.Add(Me.TabP1)
        Me.TabC.Controls.Add(Me.TabP2)
        Me.TabC.Controls.Add(Me.TabP3)
        Me.TabC.Location = New System.Drawing.Point(24, 40)
        Me.TabC.Name = "TabC"
        Me.TabC.SelectedIndex = 0
        Me.TabC.Size = New System.Drawing.Size(968, 568)
        Me.TabC.TabIndex = 74
        '
        'TabP1
        '
        Me.TabP1.Controls.Add(Me.Label11)
        Me.TabP1.Controls.Add(Me.Label12)
        Me.TabP1.Controls.Add(Me.Label13)
        Me.TabP1.Controls.Add(Me.Label14)
        Me.TabP1.Controls.Add(Me.Label15)
        Me.TabP1.Controls.Add(Me.Label18)
        Me.TabP1.Controls.Add(Me.Label20)
        Me.TabP1.Controls.Add(Me.Label21)
        Me.TabP1.Controls.Add(Me.lblki01)
        Me.TabP1.Controls.Add(Me.Label23)
        Me.TabP1.Controls.Add(Me.Label25)
        Me.TabP1.Controls.Add(Me.Label27)
        Me.TabP1.Controls.Add(Me.lblki04)
        Me.TabP1.Controls.Add(Me.lblki05)
        Me.TabP1.Controls.Add(Me.Label31)
        Me.TabP1.Controls.Add(Me.lblki02)
        Me.TabP1.Controls.Add(Me.Label35)
        Me.TabP1.Controls.Add(Me.Label36)
        Me.TabP1.Controls.Add(Me.lblki03)
        Me.TabP1.Controls.Add(Me.Label38)
        Me.TabP1.Controls.Add(Me.lblki06)
        Me.TabP1.Controls.Add(Me.Label19)
        Me.TabP1.Controls.Add(Me.Label24)
        Me.TabP1.Controls.Add(Me.Label26)
        Me.TabP1.Controls.Add(Me.Label29)
        Me.TabP1.Controls.Add(Me.Label4)
        Me.TabP1.Controls.Add(Me.txtjiban)
        Me.TabP1.Controls.Add(Me.Label8)
        Me.TabP1.Controls.Add(Me.lblji01)
        Me.TabP1.Controls.Add(Me.lblji02)
        Me.TabP1.Controls.Add(Me.lblji03)
        Me.TabP1.Controls.Add(Me.lblji04)
        Me.TabP1.Controls.Add(Me.lblji05)
        Me.TabP1.Controls.Add(Me.lblji07)
        Me.TabP1.Controls.Add(Me.lblji06)
        Me.TabP1.Controls.Add(Me.Label1)
        Me.TabP1.Controls.Add(Me.Label2)
        Me.TabP1.Controls.Add(Me.Label3)
        Me.TabP1.Controls.Add(Me.Label5)
        Me.TabP1.Controls.Add(Me.Label6)
        Me.TabP1.Controls.Add(Me.Label7)
        Me.TabP1.Controls.Add(Me.Label9)
        Me.TabP1.Controls.Add(Me.lblki09)
        Me.TabP1.Controls.Add(Me.lblki07)
        Me.TabP1.Controls.Add(Me.lblki08)
        Me.TabP1.Location = New System.Drawing.Point(4, 21)
        Me.TabP1.Name = "TabP1"
        Me.TabP1.Size = New System.Drawing.Size(960, 543)
        Me.TabP1.TabIndex = 0
        Me.TabP1.Text = "地盤の崩壊等・基礎破損・亀裂等"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(24, 296)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 24)
        Me.Label11.TabIndex = 114
        Me.Label11.Text = "②基礎破損・亀裂等"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(40, 328)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(544, 16)
        Me.Label12.TabIndex = 115
        Me.Label12.Text = "基礎の評価は地盤と基礎の組み合わせに応じて下表で該当するものに○をつけ、該当する評価を報告する。"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(32, 344)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 48)
        Me.Label13.TabIndex = 99
        Me.Label13.Text = "地盤の種類"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(32, 392)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 32)
        Me.Label14.TabIndex = 112
        Me.Label14.Text = "良い・普通の地盤"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(32, 424)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 32)
        Me.Label15.TabIndex = 111
        Me.Label15.Text = "やや悪い　地盤"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(32, 456)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 32)
        Me.Label18.TabIndex = 106
        Me.Label18.Text = "非常に悪い地盤"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(104, 344)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(432, 24)
        Me.Label20.TabIndex = 108
        Me.Label20.Text = "杭基礎・布基礎・ベタ基礎"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(152, 392)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(168, 32)
        Me.Label21.TabIndex = 109
        Me.Label21.Text = "安全である"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblki01
        '
        Me.lblki01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki01.Location = New System.Drawing.Point(104, 392)
        Me.lblki01.Name = "lblki01"
        Me.lblki01.Size = New System.Drawing.Size(48, 32)
        Me.lblki01.TabIndex = 93
        Me.lblki01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(104, 368)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(216, 24)
        Me.Label23.TabIndex = 107
        Me.Label23.Text = "鉄筋が入っている"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(320, 368)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(216, 24)
        Me.Label25.TabIndex = 110
        Me.Label25.Text = "鉄筋が入っていない"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(368, 392)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(168, 32)
        Me.Label27.TabIndex = 113
        Me.Label27.Text = "安全である"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblki04
        '
        Me.lblki04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki04.Location = New System.Drawing.Point(320, 392)
        Me.lblki04.Name = "lblki04"
        Me.lblki04.Size = New System.Drawing.Size(48, 32)
        Me.lblki04.TabIndex = 92
        Me.lblki04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki05
        '
        Me.lblki05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki05.Location = New System.Drawing.Point(320, 424)
        Me.lblki05.Name = "lblki05"
        Me.lblki05.Size = New System.Drawing.Size(48, 32)
        Me.lblki05.TabIndex = 91
        Me.lblki05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(152, 424)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(168, 32)
        Me.Label31.TabIndex = 105
        Me.Label31.Text = "ひび割れが入る恐れがある"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblki02
        '
        Me.lblki02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki02.Location = New System.Drawing.Point(104, 424)
        Me.lblki02.Name = "lblki02"
        Me.lblki02.Size = New System.Drawing.Size(48, 32)
        Me.lblki02.TabIndex = 96
        Me.lblki02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(368, 424)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(168, 32)
        Me.Label35.TabIndex = 100
        Me.Label35.Text = "亀裂が入る恐れがある"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(152, 456)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(168, 32)
        Me.Label36.TabIndex = 97
        Me.Label36.Text = "ひび割れが入る恐れがある　　　住宅が傾く可能性がある"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblki03
        '
        Me.lblki03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki03.Location = New System.Drawing.Point(104, 456)
        Me.lblki03.Name = "lblki03"
        Me.lblki03.Size = New System.Drawing.Size(48, 32)
        Me.lblki03.TabIndex = 95
        Me.lblki03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(368, 456)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(168, 32)
        Me.Label38.TabIndex = 98
        Me.Label38.Text = "大きな亀裂が入る恐れがある　　　住宅が傾く可能性が高い"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblki06
        '
        Me.lblki06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki06.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki06.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki06.Location = New System.Drawing.Point(320, 456)
        Me.lblki06.Name = "lblki06"
        Me.lblki06.Size = New System.Drawing.Size(48, 32)
        Me.lblki06.TabIndex = 94
        Me.lblki06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(536, 344)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(280, 48)
        Me.Label19.TabIndex = 103
        Me.Label19.Text = "玉石・石積み・ブロック基礎など"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(584, 392)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(232, 32)
        Me.Label24.TabIndex = 104
        Me.Label24.Text = "玉石などが移動したり傾く可能性がある"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(584, 424)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(232, 32)
        Me.Label26.TabIndex = 101
        Me.Label26.Text = "玉石などが移動したり傾く可能性がある"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(584, 456)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(232, 32)
        Me.Label29.TabIndex = 102
        Me.Label29.Text = "玉石などが移動したり傾く不陸が生じる　　　　　　　住宅が傾く可能性が高い"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 24)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "①地盤の崩壊等"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtjiban
        '
        Me.txtjiban.Location = New System.Drawing.Point(88, 224)
        Me.txtjiban.Multiline = True
        Me.txtjiban.Name = "txtjiban"
        Me.txtjiban.Size = New System.Drawing.Size(520, 40)
        Me.txtjiban.TabIndex = 0
        Me.txtjiban.Text = ""
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(88, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(520, 24)
        Me.Label8.TabIndex = 79
        Me.Label8.Text = "敷地が傾斜地で、敷地内に盛り土、切り土がある"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblji01
        '
        Me.lblji01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji01.Location = New System.Drawing.Point(32, 64)
        Me.lblji01.Name = "lblji01"
        Me.lblji01.Size = New System.Drawing.Size(56, 24)
        Me.lblji01.TabIndex = 89
        Me.lblji01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji02
        '
        Me.lblji02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji02.Location = New System.Drawing.Point(32, 88)
        Me.lblji02.Name = "lblji02"
        Me.lblji02.Size = New System.Drawing.Size(56, 24)
        Me.lblji02.TabIndex = 88
        Me.lblji02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji03
        '
        Me.lblji03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji03.Location = New System.Drawing.Point(32, 112)
        Me.lblji03.Name = "lblji03"
        Me.lblji03.Size = New System.Drawing.Size(56, 24)
        Me.lblji03.TabIndex = 84
        Me.lblji03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji04
        '
        Me.lblji04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji04.Location = New System.Drawing.Point(32, 136)
        Me.lblji04.Name = "lblji04"
        Me.lblji04.Size = New System.Drawing.Size(56, 24)
        Me.lblji04.TabIndex = 83
        Me.lblji04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji05
        '
        Me.lblji05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji05.Location = New System.Drawing.Point(32, 160)
        Me.lblji05.Name = "lblji05"
        Me.lblji05.Size = New System.Drawing.Size(56, 24)
        Me.lblji05.TabIndex = 85
        Me.lblji05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji07
        '
        Me.lblji07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji07.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji07.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji07.Location = New System.Drawing.Point(32, 208)
        Me.lblji07.Name = "lblji07"
        Me.lblji07.Size = New System.Drawing.Size(56, 56)
        Me.lblji07.TabIndex = 86
        Me.lblji07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblji06
        '
        Me.lblji06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblji06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblji06.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblji06.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblji06.Location = New System.Drawing.Point(32, 184)
        Me.lblji06.Name = "lblji06"
        Me.lblji06.Size = New System.Drawing.Size(56, 24)
        Me.lblji06.TabIndex = 74
        Me.lblji06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(88, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 24)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "建物周囲に1.5m以上の擁壁がある"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(424, 16)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "地形・地盤について、下表のいずれかに該当するものは、「問題有り」とし、報告する。"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(88, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(520, 24)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "付近は液状化の可能性があると言われている地域である"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(88, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(520, 24)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "田畑の造成地で、造成後5年以内である"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(88, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(520, 24)
        Me.Label6.TabIndex = 82
        Me.Label6.Text = "河川・湖沼・池などの埋立地である"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(88, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(520, 24)
        Me.Label7.TabIndex = 81
        Me.Label7.Text = "ｽｳｪｰﾃﾞﾝ式ｻｳﾝﾃﾞｨﾝｸﾞ試験等で、地耐力30ｋN/㎡以下の層が3m以上ある"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(88, 208)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(520, 16)
        Me.Label9.TabIndex = 80
        Me.Label9.Text = "（その他の所見）"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblki09
        '
        Me.lblki09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki09.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki09.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki09.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki09.Location = New System.Drawing.Point(536, 456)
        Me.lblki09.Name = "lblki09"
        Me.lblki09.Size = New System.Drawing.Size(48, 32)
        Me.lblki09.TabIndex = 94
        Me.lblki09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki07
        '
        Me.lblki07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki07.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki07.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki07.Location = New System.Drawing.Point(536, 392)
        Me.lblki07.Name = "lblki07"
        Me.lblki07.Size = New System.Drawing.Size(48, 32)
        Me.lblki07.TabIndex = 92
        Me.lblki07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblki08
        '
        Me.lblki08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblki08.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblki08.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblki08.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblki08.Location = New System.Drawing.Point(536, 424)
        Me.lblki08.Name = "lblki08"
        Me.lblki08.Size = New System.Drawing.Size(48, 32)
        Me.lblki08.TabIndex = 91
        Me.lblki08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabP2
        '
        Me.TabP2.Controls.Add(Me.Label10)
        Me.TabP2.Controls.Add(Me.txtsuihei)
        Me.TabP2.Controls.Add(Me.Label16)
        Me.TabP2.Controls.Add(Me.lblsu01)
        Me.TabP2.Controls.Add(Me.lblsu02)
        Me.TabP2.Controls.Add(Me.lblsu03)
        Me.TabP2.Controls.Add(Me.lblsu04)
        Me.TabP2.Controls.Add(Me.lblsu05)
        Me.TabP2.Controls.Add(Me.lblsu06)
        Me.TabP2.Controls.Add(Me.Label45)
        Me.TabP2.Controls.Add(Me.Label46)
        Me.TabP2.Controls.Add(Me.Label47)
        Me.TabP2.Controls.Add(Me.Label48)
        Me.TabP2.Controls.Add(Me.Label49)
        Me.TabP2.Controls.Add(Me.Label51)
        Me.TabP2.Controls.Add(Me.Label50)
        Me.TabP2.Controls.Add(Me.lblyo02)
        Me.TabP2.Controls.Add(Me.Label55)
        Me.TabP2.Controls.Add(Me.lblyo04)
        Me.TabP2.Controls.Add(Me.lblyo03)
        Me.TabP2.Controls.Add(Me.Label58)
        Me.TabP2.Controls.Add(Me.Label59)
        Me.TabP2.Controls.Add(Me.txtyoko)
        Me.TabP2.Controls.Add(Me.Label60)
        Me.TabP2.Controls.Add(Me.Label44)
        Me.TabP2.Controls.Add(Me.Label54)
        Me.TabP2.Controls.Add(Me.Label52)
        Me.TabP2.Controls.Add(Me.Label61)
        Me.TabP2.Controls.Add(Me.Label62)
        Me.TabP2.Controls.Add(Me.Label63)
        Me.TabP2.Controls.Add(Me.Label64)
        Me.TabP2.Controls.Add(Me.Label65)
        Me.TabP2.Controls.Add(Me.Label66)
        Me.TabP2.Controls.Add(Me.Label67)
        Me.TabP2.Controls.Add(Me.lblya01)
        Me.TabP2.Controls.Add(Me.lblya02)
        Me.TabP2.Controls.Add(Me.lblya03)
        Me.TabP2.Controls.Add(Me.lblya04)
        Me.TabP2.Controls.Add(Me.lblya05)
        Me.TabP2.Controls.Add(Me.Label73)
        Me.TabP2.Controls.Add(Me.Label74)
        Me.TabP2.Controls.Add(Me.Label75)
        Me.TabP2.Controls.Add(Me.Label76)
        Me.TabP2.Controls.Add(Me.Label77)
        Me.TabP2.Controls.Add(Me.Label78)
        Me.TabP2.Controls.Add(Me.Label79)
        Me.TabP2.Controls.Add(Me.lblya06)
        Me.TabP2.Controls.Add(Me.lbl)
        Me.TabP2.Controls.Add(Me.lblyo01)
        Me.TabP2.Location = New System.Drawing.Point(4, 21)
        Me.TabP2.Name = "TabP2"
        Me.TabP2.Size = New System.Drawing.Size(960, 543)
        Me.TabP2.TabIndex = 1
        Me.TabP2.Text = "水平構面（床・屋根）の損傷・横架材接合部の外れ・屋根葺き材の落下の可能性"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(24, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 24)
        Me.Label10.TabIndex = 92
        Me.Label10.Text = "③水平構面（床・屋根）の損傷"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtsuihei
        '
        Me.txtsuihei.Location = New System.Drawing.Point(88, 200)
        Me.txtsuihei.Multiline = True
        Me.txtsuihei.Name = "txtsuihei"
        Me.txtsuihei.Size = New System.Drawing.Size(520, 40)
        Me.txtsuihei.TabIndex = 1
        Me.txtsuihei.Text = ""
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(88, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(520, 24)
        Me.Label16.TabIndex = 96
        Me.Label16.Text = "平面形に凹凸が多い"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsu01
        '
        Me.lblsu01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsu01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsu01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblsu01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblsu01.Location = New System.Drawing.Point(32, 64)
        Me.lblsu01.Name = "lblsu01"
        Me.lblsu01.Size = New System.Drawing.Size(56, 24)
        Me.lblsu01.TabIndex = 106
        Me.lblsu01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblsu02
        '
        Me.lblsu02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsu02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsu02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblsu02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblsu02.Location = New System.Drawing.Point(32, 88)
        Me.lblsu02.Name = "lblsu02"
        Me.lblsu02.Size = New System.Drawing.Size(56, 24)
        Me.lblsu02.TabIndex = 105
        Me.lblsu02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblsu03
        '
        Me.lblsu03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsu03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsu03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblsu03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblsu03.Location = New System.Drawing.Point(32, 112)
        Me.lblsu03.Name = "lblsu03"
        Me.lblsu03.Size = New System.Drawing.Size(56, 24)
        Me.lblsu03.TabIndex = 101
        Me.lblsu03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblsu04
        '
        Me.lblsu04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsu04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsu04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblsu04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblsu04.Location = New System.Drawing.Point(32, 136)
        Me.lblsu04.Name = "lblsu04"
        Me.lblsu04.Size = New System.Drawing.Size(56, 24)
        Me.lblsu04.TabIndex = 100
        Me.lblsu04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblsu05
        '
        Me.lblsu05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsu05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsu05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblsu05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblsu05.Location = New System.Drawing.Point(32, 160)
        Me.lblsu05.Name = "lblsu05"
        Me.lblsu05.Size = New System.Drawing.Size(56, 24)
        Me.lblsu05.TabIndex = 102
        Me.lblsu05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblsu06
        '
        Me.lblsu06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsu06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsu06.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblsu06.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblsu06.Location = New System.Drawing.Point(32, 184)
        Me.lblsu06.Name = "lblsu06"
        Me.lblsu06.Size = New System.Drawing.Size(56, 56)
        Me.lblsu06.TabIndex = 103
        Me.lblsu06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(88, 88)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(520, 24)
        Me.Label45.TabIndex = 94
        Me.Label45.Text = "２階が荒板などの床で、住宅幅の１／２以上の吹き抜けがある"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(32, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(424, 16)
        Me.Label46.TabIndex = 104
        Me.Label46.Text = "下表のいずれかに該当するものは、「問題有り」とし、警告を加える"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(88, 112)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(520, 24)
        Me.Label47.TabIndex = 93
        Me.Label47.Text = "短辺が４ｍを越える大きな吹き抜けがある"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(88, 136)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(520, 24)
        Me.Label48.TabIndex = 95
        Me.Label48.Text = "２階の直下に壁がない外周壁が２面以上ある（但し、枠組壁工法の場合は除く）"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(88, 160)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(520, 24)
        Me.Label49.TabIndex = 99
        Me.Label49.Text = "部分２階建てで、２階直下部分に壁が少ない"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(88, 184)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(520, 16)
        Me.Label51.TabIndex = 97
        Me.Label51.Text = "（その他の所見）"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(88, 408)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(328, 16)
        Me.Label50.TabIndex = 97
        Me.Label50.Text = "（その他の所見）"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblyo02
        '
        Me.lblyo02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblyo02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblyo02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblyo02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblyo02.Location = New System.Drawing.Point(32, 360)
        Me.lblyo02.Name = "lblyo02"
        Me.lblyo02.Size = New System.Drawing.Size(56, 24)
        Me.lblyo02.TabIndex = 106
        Me.lblyo02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(88, 360)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(328, 24)
        Me.Label55.TabIndex = 96
        Me.Label55.Text = "母屋部分より、下家部分に壁が多い"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblyo04
        '
        Me.lblyo04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblyo04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblyo04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblyo04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblyo04.Location = New System.Drawing.Point(32, 408)
        Me.lblyo04.Name = "lblyo04"
        Me.lblyo04.Size = New System.Drawing.Size(56, 56)
        Me.lblyo04.TabIndex = 103
        Me.lblyo04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblyo03
        '
        Me.lblyo03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblyo03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblyo03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblyo03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblyo03.Location = New System.Drawing.Point(32, 384)
        Me.lblyo03.Name = "lblyo03"
        Me.lblyo03.Size = New System.Drawing.Size(56, 24)
        Me.lblyo03.TabIndex = 105
        Me.lblyo03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(24, 272)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(200, 24)
        Me.Label58.TabIndex = 92
        Me.Label58.Text = "④横架材接合部の外れ"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(88, 384)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(328, 24)
        Me.Label59.TabIndex = 94
        Me.Label59.Text = "羽子板ボルトなどの横架材接合部に補強金物がない"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtyoko
        '
        Me.txtyoko.Location = New System.Drawing.Point(88, 424)
        Me.txtyoko.Multiline = True
        Me.txtyoko.Name = "txtyoko"
        Me.txtyoko.Size = New System.Drawing.Size(328, 40)
        Me.txtyoko.TabIndex = 2
        Me.txtyoko.Text = ""
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(32, 304)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(424, 16)
        Me.Label60.TabIndex = 104
        Me.Label60.Text = "下表に該当するものがある場合には、「問題有り」とし、報告する"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(472, 304)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(432, 24)
        Me.Label44.TabIndex = 104
        Me.Label44.Text = "下表で、該当するものに○をつけ、「安全です」以外に該当するものは、「問題有り」とし、該当する損傷の可能性を報告する"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(464, 272)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(200, 24)
        Me.Label54.TabIndex = 92
        Me.Label54.Text = "⑤屋根葺き材の落下の可能性"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(472, 336)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 120)
        Me.Label52.TabIndex = 96
        Me.Label52.Text = "瓦等"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(552, 336)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(144, 24)
        Me.Label61.TabIndex = 96
        Me.Label61.Text = "補強棟"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(552, 360)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(144, 24)
        Me.Label62.TabIndex = 96
        Me.Label62.Text = "それ以外"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label63.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(552, 384)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(144, 24)
        Me.Label63.TabIndex = 96
        Me.Label63.Text = "全てを留めつけ"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label64.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(552, 408)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(144, 24)
        Me.Label64.TabIndex = 96
        Me.Label64.Text = "３～４段毎の留めつけ"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(552, 432)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(144, 24)
        Me.Label65.TabIndex = 96
        Me.Label65.Text = "留めつけなし"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label66.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(512, 336)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(40, 48)
        Me.Label66.TabIndex = 96
        Me.Label66.Text = "棟瓦"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label67.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.Location = New System.Drawing.Point(512, 384)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(40, 72)
        Me.Label67.TabIndex = 96
        Me.Label67.Text = "平瓦"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblya01
        '
        Me.lblya01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblya01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblya01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblya01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblya01.Location = New System.Drawing.Point(696, 336)
        Me.lblya01.Name = "lblya01"
        Me.lblya01.Size = New System.Drawing.Size(56, 24)
        Me.lblya01.TabIndex = 106
        Me.lblya01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblya02
        '
        Me.lblya02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblya02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblya02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblya02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblya02.Location = New System.Drawing.Point(696, 360)
        Me.lblya02.Name = "lblya02"
        Me.lblya02.Size = New System.Drawing.Size(56, 24)
        Me.lblya02.TabIndex = 106
        Me.lblya02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblya03
        '
        Me.lblya03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblya03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblya03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblya03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblya03.Location = New System.Drawing.Point(696, 384)
        Me.lblya03.Name = "lblya03"
        Me.lblya03.Size = New System.Drawing.Size(56, 24)
        Me.lblya03.TabIndex = 106
        Me.lblya03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblya04
        '
        Me.lblya04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblya04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblya04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblya04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblya04.Location = New System.Drawing.Point(696, 408)
        Me.lblya04.Name = "lblya04"
        Me.lblya04.Size = New System.Drawing.Size(56, 24)
        Me.lblya04.TabIndex = 106
        Me.lblya04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblya05
        '
        Me.lblya05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblya05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblya05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblya05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblya05.Location = New System.Drawing.Point(696, 432)
        Me.lblya05.Name = "lblya05"
        Me.lblya05.Size = New System.Drawing.Size(56, 24)
        Me.lblya05.TabIndex = 106
        Me.lblya05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label73.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.Location = New System.Drawing.Point(752, 336)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(144, 24)
        Me.Label73.TabIndex = 96
        Me.Label73.Text = "脱落の可能性は小さい"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label74.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.Location = New System.Drawing.Point(752, 360)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(144, 24)
        Me.Label74.TabIndex = 96
        Me.Label74.Text = "脱落の可能性が大きい"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(752, 384)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(144, 24)
        Me.Label75.TabIndex = 96
        Me.Label75.Text = "安全です"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label76.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.Location = New System.Drawing.Point(752, 408)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(144, 24)
        Me.Label76.TabIndex = 96
        Me.Label76.Text = "一応安全です"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(752, 432)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(144, 24)
        Me.Label77.TabIndex = 96
        Me.Label77.Text = "脱落の可能性がある"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(472, 456)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(224, 24)
        Me.Label78.TabIndex = 96
        Me.Label78.Text = "金属板葺き等"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(752, 456)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(144, 24)
        Me.Label79.TabIndex = 96
        Me.Label79.Text = "安全です"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblya06
        '
        Me.lblya06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblya06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblya06.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblya06.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblya06.Location = New System.Drawing.Point(696, 456)
        Me.lblya06.Name = "lblya06"
        Me.lblya06.Size = New System.Drawing.Size(56, 24)
        Me.lblya06.TabIndex = 106
        Me.lblya06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl
        '
        Me.lbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl.Location = New System.Drawing.Point(88, 336)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(328, 24)
        Me.lbl.TabIndex = 96
        Me.lbl.Text = "12畳以上の大きな部屋がある"
        Me.lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblyo01
        '
        Me.lblyo01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblyo01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblyo01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblyo01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblyo01.Location = New System.Drawing.Point(32, 336)
        Me.lblyo01.Name = "lblyo01"
        Me.lblyo01.Size = New System.Drawing.Size(56, 24)
        Me.lblyo01.TabIndex = 106
        Me.lblyo01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabP3
        '
        Me.TabP3.Controls.Add(Me.Label30)
        Me.TabP3.Controls.Add(Me.Label28)
        Me.TabP3.Controls.Add(Me.Label57)
        Me.TabP3.Controls.Add(Me.txtSonoTxt5)
        Me.TabP3.Controls.Add(Me.txtSonoTxt1)
        Me.TabP3.Controls.Add(Me.lblso03)
        Me.TabP3.Controls.Add(Me.txtSonoTxt3)
        Me.TabP3.Controls.Add(Me.Label69)
        Me.TabP3.Controls.Add(Me.Label70)
        Me.TabP3.Controls.Add(Me.Label71)
        Me.TabP3.Controls.Add(Me.lblso02)
        Me.TabP3.Controls.Add(Me.txtSonoTxt2)
        Me.TabP3.Controls.Add(Me.lblso06)
        Me.TabP3.Controls.Add(Me.txtSonoTxt6)
        Me.TabP3.Controls.Add(Me.Label81)
        Me.TabP3.Controls.Add(Me.Label82)
        Me.TabP3.Controls.Add(Me.lblso04)
        Me.TabP3.Controls.Add(Me.lblso01)
        Me.TabP3.Controls.Add(Me.lblso05)
        Me.TabP3.Controls.Add(Me.Label86)
        Me.TabP3.Controls.Add(Me.txtSonoTxt4)
        Me.TabP3.Location = New System.Drawing.Point(4, 21)
        Me.TabP3.Name = "TabP3"
        Me.TabP3.Size = New System.Drawing.Size(960, 543)
        Me.TabP3.TabIndex = 2
        Me.TabP3.Text = "その他"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(32, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(424, 16)
        Me.Label30.TabIndex = 110
        Me.Label30.Text = "下表のいずれかに該当するものは、「問題有り」とし、警告を加える"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(24, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(200, 24)
        Me.Label28.TabIndex = 109
        Me.Label28.Text = "⑥その他"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(88, 264)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(168, 48)
        Me.Label57.TabIndex = 107
        Me.Label57.Text = "⑤屋根葺き材の落下"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSonoTxt5
        '
        Me.txtSonoTxt5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSonoTxt5.Location = New System.Drawing.Point(256, 264)
        Me.txtSonoTxt5.Multiline = True
        Me.txtSonoTxt5.Name = "txtSonoTxt5"
        Me.txtSonoTxt5.Size = New System.Drawing.Size(616, 48)
        Me.txtSonoTxt5.TabIndex = 7
        Me.txtSonoTxt5.Text = ""
        '
        'txtSonoTxt1
        '
        Me.txtSonoTxt1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSonoTxt1.Location = New System.Drawing.Point(256, 72)
        Me.txtSonoTxt1.Multiline = True
        Me.txtSonoTxt1.Name = "txtSonoTxt1"
        Me.txtSonoTxt1.Size = New System.Drawing.Size(616, 48)
        Me.txtSonoTxt1.TabIndex = 3
        Me.txtSonoTxt1.Text = ""
        '
        'lblso03
        '
        Me.lblso03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblso03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblso03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblso03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblso03.Location = New System.Drawing.Point(32, 168)
        Me.lblso03.Name = "lblso03"
        Me.lblso03.Size = New System.Drawing.Size(56, 48)
        Me.lblso03.TabIndex = 108
        Me.lblso03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSonoTxt3
        '
        Me.txtSonoTxt3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSonoTxt3.Location = New System.Drawing.Point(256, 168)
        Me.txtSonoTxt3.Multiline = True
        Me.txtSonoTxt3.Name = "txtSonoTxt3"
        Me.txtSonoTxt3.Size = New System.Drawing.Size(616, 48)
        Me.txtSonoTxt3.TabIndex = 5
        Me.txtSonoTxt3.Text = ""
        '
        'Label69
        '
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label69.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(88, 168)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(168, 48)
        Me.Label69.TabIndex = 107
        Me.Label69.Text = "③水平構面　　　　　　　　　（床や屋根）の損傷"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(88, 72)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(168, 48)
        Me.Label70.TabIndex = 107
        Me.Label70.Text = "①地盤の崩壊等"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label71.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.Location = New System.Drawing.Point(88, 120)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(168, 48)
        Me.Label71.TabIndex = 107
        Me.Label71.Text = "②基礎の破損・亀裂等"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblso02
        '
        Me.lblso02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblso02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblso02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblso02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblso02.Location = New System.Drawing.Point(32, 120)
        Me.lblso02.Name = "lblso02"
        Me.lblso02.Size = New System.Drawing.Size(56, 48)
        Me.lblso02.TabIndex = 108
        Me.lblso02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSonoTxt2
        '
        Me.txtSonoTxt2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSonoTxt2.Location = New System.Drawing.Point(256, 120)
        Me.txtSonoTxt2.Multiline = True
        Me.txtSonoTxt2.Name = "txtSonoTxt2"
        Me.txtSonoTxt2.Size = New System.Drawing.Size(616, 48)
        Me.txtSonoTxt2.TabIndex = 4
        Me.txtSonoTxt2.Text = ""
        '
        'lblso06
        '
        Me.lblso06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblso06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblso06.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblso06.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblso06.Location = New System.Drawing.Point(32, 312)
        Me.lblso06.Name = "lblso06"
        Me.lblso06.Size = New System.Drawing.Size(56, 48)
        Me.lblso06.TabIndex = 108
        Me.lblso06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSonoTxt6
        '
        Me.txtSonoTxt6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSonoTxt6.Location = New System.Drawing.Point(256, 312)
        Me.txtSonoTxt6.Multiline = True
        Me.txtSonoTxt6.Name = "txtSonoTxt6"
        Me.txtSonoTxt6.Size = New System.Drawing.Size(616, 48)
        Me.txtSonoTxt6.TabIndex = 8
        Me.txtSonoTxt6.Text = ""
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(88, 312)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(168, 48)
        Me.Label81.TabIndex = 107
        Me.Label81.Text = "⑥柱の折損"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(32, 48)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(424, 16)
        Me.Label82.TabIndex = 110
        Me.Label82.Text = "下表のいずれかに該当するものは、「問題有り」とし、警告を加える"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblso04
        '
        Me.lblso04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblso04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblso04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblso04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblso04.Location = New System.Drawing.Point(32, 216)
        Me.lblso04.Name = "lblso04"
        Me.lblso04.Size = New System.Drawing.Size(56, 48)
        Me.lblso04.TabIndex = 108
        Me.lblso04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblso01
        '
        Me.lblso01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblso01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblso01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblso01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblso01.Location = New System.Drawing.Point(32, 72)
        Me.lblso01.Name = "lblso01"
        Me.lblso01.Size = New System.Drawing.Size(56, 48)
        Me.lblso01.TabIndex = 108
        Me.lblso01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblso05
        '
        Me.lblso05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblso05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblso05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblso05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblso05.Location = New System.Drawing.Point(32, 264)
        Me.lblso05.Name = "lblso05"
        Me.lblso05.Size = New System.Drawing.Size(56, 48)
        Me.lblso05.TabIndex = 108
        Me.lblso05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label86.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(88, 216)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(168, 48)
        Me.Label86.TabIndex = 107
        Me.Label86.Text = "④横架材接合部の外れ"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSonoTxt4
        '
        Me.txtSonoTxt4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSonoTxt4.Location = New System.Drawing.Point(256, 216)
        Me.txtSonoTxt4.Multiline = True
        Me.txtSonoTxt4.Name = "txtSonoTxt4"
        Me.txtSonoTxt4.Size = New System.Drawing.Size(616, 48)
        Me.txtSonoTxt4.TabIndex = 6
        Me.txtSonoTxt4.Text = ""
        '
        'SfrmKakubu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1000, 677)
        Me.Controls.Add(Me.TabC)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label34)
        Me.Name = "SfrmKakubu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "各部の検討"
        Me.TabC.ResumeLayout(False)
        Me.TabP1.ResumeLayout(False)
        Me.TabP2.ResumeLayout(False)
        Me.TabP3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


#End Region

End Class
