Partial Class SfrmWallDetail
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New GroupBox
        Me.grpKouhou1 = New GroupBox
        Me.grpKouhou2 = New GroupBox
        Me.grpCopy = New GroupBox
        Me.Label1 = New Label
        Me.Label2 = New Label
        Me.Label3 = New Label
        Me.Label4 = New Label
        Me.Label5 = New Label
        Me.Label6 = New Label
        Me.Label7 = New Label
        Me.Label8 = New Label
        Me.Label9 = New Label
        Me.Label10 = New Label
        Me.Label11 = New Label
        Me.Label12 = New Label
        Me.Label13 = New Label
        Me.Label14 = New Label
        Me.Label15 = New Label
        Me.Label16 = New Label
        Me.Label17 = New Label
        Me.Label18 = New Label
        Me.Label19 = New Label
        Me.Label20 = New Label
        Me.Label21 = New Label
        Me.Label22 = New Label
        Me.Label23 = New Label
        Me.Label24 = New Label
        Me.Label26 = New Label
        Me.Label27 = New Label
        Me.Label28 = New Label
        Me.cmbWname = New ComboBox
        Me.cmbKaikou = New ComboBox
        Me.cmbKiso = New ComboBox
        Me.cmbSetsugo = New ComboBox
        Me.cmbKabeRekka = New ComboBox
        Me.cmbCopyWno = New ComboBox
        Me.txtWx = New TextBox
        Me.txtWy = New TextBox
        Me.txtWlen = New TextBox
        Me.txtWall1Code = New TextBox
        Me.txtWall1Name = New TextBox
        Me.txtWall1 = New TextBox
        Me.txtWall1Sw = New TextBox
        Me.txtJikuCode = New TextBox
        Me.txtJikuName = New TextBox
        Me.txtJiku = New TextBox
        Me.txtJikuSw = New TextBox
        Me.txtJikuf = New TextBox
        Me.txtJikuCode2 = New TextBox
        Me.txtJikuName2 = New TextBox
        Me.txtJiku2 = New TextBox
        Me.txtJikuSw2 = New TextBox
        Me.txtJikuf2 = New TextBox
        Me.txtDokabeCode = New TextBox
        Me.txtDokabeName = New TextBox
        Me.txtDokabe = New TextBox
        Me.txtDokabeSw = New TextBox
        Me.txtWall2Code = New TextBox
        Me.txtWall2Name = New TextBox
        Me.txtWall2 = New TextBox
        Me.txtWall2Sw = New TextBox
        Me.txtJL1 = New TextBox
        Me.txtJHo1 = New TextBox
        Me.txtJLd1 = New TextBox
        Me.txtJD1 = New TextBox
        Me.txtJL2 = New TextBox
        Me.txtJHo2 = New TextBox
        Me.txtJLd2 = New TextBox
        Me.txtJD2 = New TextBox
        Me.txtWakuWall1Code = New TextBox
        Me.txtWakuWall1Name = New TextBox
        Me.txtWakuWall1 = New TextBox
        Me.txtWakuWall1Sw = New TextBox
        Me.txtWakuJikuCode = New TextBox
        Me.txtWakuJikuName = New TextBox
        Me.txtWakuJiku = New TextBox
        Me.txtWakuJikuSw = New TextBox
        Me.txtWakuWall2Code = New TextBox
        Me.txtWakuWall2Name = New TextBox
        Me.txtWakuWall2 = New TextBox
        Me.txtWakuWall2Sw = New TextBox
        Me.txtKaikou = New TextBox
        Me.txtKo = New TextBox
        Me.txtKiso = New TextBox
        Me.txtSetsugo = New TextBox
        Me.wCopy = New Button
        Me.btnExec = New Button
        Me.btnClear = New Button
        Me.GroupBox1.SuspendLayout()
        Me.grpKouhou1.SuspendLayout()
        Me.grpKouhou2.SuspendLayout()
        Me.grpCopy.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1（壁No・位置・壁長）
        '
        With Me.GroupBox1
            .Name = "GroupBox1"
            .SetBounds(8, 8, 696, 48)
            .TabIndex = 0
            .Text = "壁の位置"
        End With
        With Me.Label1
            .Name = "Label1"
            .SetBounds(16, 22, 40, 16)
            .Text = "壁No"
        End With
        With Me.cmbWname
            .Name = "cmbWname"
            .SetBounds(56, 18, 72, 20)
            .TabIndex = 0
        End With
        With Me.Label2
            .Name = "Label2"
            .SetBounds(144, 22, 64, 16)
            .Text = "座標 X, Y"
        End With
        With Me.txtWx
            .Name = "txtWx"
            .SetBounds(208, 18, 64, 19)
            .TabIndex = 1
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtWy
            .Name = "txtWy"
            .SetBounds(280, 18, 64, 19)
            .TabIndex = 2
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label3
            .Name = "Label3"
            .SetBounds(360, 22, 56, 16)
            .Text = "壁長(m)"
        End With
        With Me.txtWlen
            .Name = "txtWlen"
            .SetBounds(416, 18, 64, 19)
            .TabIndex = 3
            .TextAlign = HorizontalAlignment.Right
        End With
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label1, Me.cmbWname, Me.Label2, Me.txtWx, Me.txtWy, Me.Label3, Me.txtWlen})
        '
        '見出し
        '
        With Me.Label5
            .Name = "Label5"
            .SetBounds(88, 64, 56, 16)
            .Text = "コード"
        End With
        With Me.Label6
            .Name = "Label6"
            .SetBounds(148, 64, 120, 16)
            .Text = "名称"
        End With
        With Me.Label7
            .Name = "Label7"
            .SetBounds(388, 64, 64, 16)
            .Text = "耐力(kN/m)"
        End With
        With Me.Label8
            .Name = "Label8"
            .SetBounds(456, 64, 88, 16)
            .Text = "剛性(kN/rad/m)"
        End With
        With Me.Label9
            .Name = "Label9"
            .SetBounds(532, 64, 40, 16)
            .Text = "f"
        End With
        '
        'grpKouhou1（在来構法・伝統構法）
        '
        With Me.grpKouhou1
            .Name = "grpKouhou1"
            .SetBounds(8, 80, 696, 224)
            .TabIndex = 1
            .Text = "在来構法・伝統構法"
        End With
        With Me.Label10
            .Name = "Label10"
            .SetBounds(8, 24, 72, 16)
            .Text = "仕上げ1"
        End With
        With Me.txtWall1Code
            .Name = "txtWall1Code"
            .SetBounds(80, 20, 56, 19)
            .TabIndex = 0
        End With
        With Me.txtWall1Name
            .Name = "txtWall1Name"
            .SetBounds(140, 20, 236, 19)
            .TabIndex = 1
        End With
        With Me.txtWall1
            .Name = "txtWall1"
            .SetBounds(380, 20, 64, 19)
            .TabIndex = 2
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtWall1Sw
            .Name = "txtWall1Sw"
            .SetBounds(448, 20, 72, 19)
            .TabIndex = 3
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label11
            .Name = "Label11"
            .SetBounds(8, 48, 72, 16)
            .Text = "軸組1"
        End With
        With Me.txtJikuCode
            .Name = "txtJikuCode"
            .SetBounds(80, 44, 56, 19)
            .TabIndex = 4
        End With
        With Me.txtJikuName
            .Name = "txtJikuName"
            .SetBounds(140, 44, 236, 19)
            .TabIndex = 5
        End With
        With Me.txtJiku
            .Name = "txtJiku"
            .SetBounds(380, 44, 64, 19)
            .TabIndex = 6
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJikuSw
            .Name = "txtJikuSw"
            .SetBounds(448, 44, 72, 19)
            .TabIndex = 7
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJikuf
            .Name = "txtJikuf"
            .SetBounds(524, 44, 56, 19)
            .TabIndex = 8
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label12
            .Name = "Label12"
            .SetBounds(8, 72, 72, 16)
            .Text = "軸組2"
        End With
        With Me.txtJikuCode2
            .Name = "txtJikuCode2"
            .SetBounds(80, 68, 56, 19)
            .TabIndex = 9
        End With
        With Me.txtJikuName2
            .Name = "txtJikuName2"
            .SetBounds(140, 68, 236, 19)
            .TabIndex = 10
        End With
        With Me.txtJiku2
            .Name = "txtJiku2"
            .SetBounds(380, 68, 64, 19)
            .TabIndex = 11
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJikuSw2
            .Name = "txtJikuSw2"
            .SetBounds(448, 68, 72, 19)
            .TabIndex = 12
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJikuf2
            .Name = "txtJikuf2"
            .SetBounds(524, 68, 56, 19)
            .TabIndex = 13
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label13
            .Name = "Label13"
            .SetBounds(8, 96, 72, 16)
            .Text = "土塗壁"
        End With
        With Me.txtDokabeCode
            .Name = "txtDokabeCode"
            .SetBounds(80, 92, 56, 19)
            .TabIndex = 14
        End With
        With Me.txtDokabeName
            .Name = "txtDokabeName"
            .SetBounds(140, 92, 236, 19)
            .TabIndex = 15
        End With
        With Me.txtDokabe
            .Name = "txtDokabe"
            .SetBounds(380, 92, 64, 19)
            .TabIndex = 16
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtDokabeSw
            .Name = "txtDokabeSw"
            .SetBounds(448, 92, 72, 19)
            .TabIndex = 17
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label14
            .Name = "Label14"
            .SetBounds(8, 120, 72, 16)
            .Text = "仕上げ2"
        End With
        With Me.txtWall2Code
            .Name = "txtWall2Code"
            .SetBounds(80, 116, 56, 19)
            .TabIndex = 18
        End With
        With Me.txtWall2Name
            .Name = "txtWall2Name"
            .SetBounds(140, 116, 236, 19)
            .TabIndex = 19
        End With
        With Me.txtWall2
            .Name = "txtWall2"
            .SetBounds(380, 116, 64, 19)
            .TabIndex = 20
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtWall2Sw
            .Name = "txtWall2Sw"
            .SetBounds(448, 116, 72, 19)
            .TabIndex = 21
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label17
            .Name = "Label17"
            .SetBounds(80, 152, 64, 16)
            .Text = "L(m)"
        End With
        With Me.Label18
            .Name = "Label18"
            .SetBounds(148, 152, 64, 16)
            .Text = "高さHo(mm)"
        End With
        With Me.Label19
            .Name = "Label19"
            .SetBounds(216, 152, 64, 16)
            .Text = "幅Ld(mm)"
        End With
        With Me.Label20
            .Name = "Label20"
            .SetBounds(284, 152, 64, 16)
            .Text = "Ho/Ld"
        End With
        With Me.Label15
            .Name = "Label15"
            .SetBounds(8, 172, 72, 16)
            .Text = "筋かい1"
        End With
        With Me.txtJL1
            .Name = "txtJL1"
            .SetBounds(80, 168, 64, 19)
            .TabIndex = 22
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJHo1
            .Name = "txtJHo1"
            .SetBounds(148, 168, 64, 19)
            .TabIndex = 23
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJLd1
            .Name = "txtJLd1"
            .SetBounds(216, 168, 64, 19)
            .TabIndex = 24
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJD1
            .Name = "txtJD1"
            .SetBounds(284, 168, 64, 19)
            .ReadOnly = True
            .TabStop = False
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label16
            .Name = "Label16"
            .SetBounds(8, 196, 72, 16)
            .Text = "筋かい2"
        End With
        With Me.txtJL2
            .Name = "txtJL2"
            .SetBounds(80, 192, 64, 19)
            .TabIndex = 25
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJHo2
            .Name = "txtJHo2"
            .SetBounds(148, 192, 64, 19)
            .TabIndex = 26
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJLd2
            .Name = "txtJLd2"
            .SetBounds(216, 192, 64, 19)
            .TabIndex = 27
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtJD2
            .Name = "txtJD2"
            .SetBounds(284, 192, 64, 19)
            .ReadOnly = True
            .TabStop = False
            .TextAlign = HorizontalAlignment.Right
        End With
        Me.grpKouhou1.Controls.AddRange(New Control() {Me.Label10, Me.txtWall1Code, Me.txtWall1Name, Me.txtWall1, Me.txtWall1Sw, _
            Me.Label11, Me.txtJikuCode, Me.txtJikuName, Me.txtJiku, Me.txtJikuSw, Me.txtJikuf, _
            Me.Label12, Me.txtJikuCode2, Me.txtJikuName2, Me.txtJiku2, Me.txtJikuSw2, Me.txtJikuf2, _
            Me.Label13, Me.txtDokabeCode, Me.txtDokabeName, Me.txtDokabe, Me.txtDokabeSw, _
            Me.Label14, Me.txtWall2Code, Me.txtWall2Name, Me.txtWall2, Me.txtWall2Sw, _
            Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label15, Me.txtJL1, Me.txtJHo1, Me.txtJLd1, Me.txtJD1, _
            Me.Label16, Me.txtJL2, Me.txtJHo2, Me.txtJLd2, Me.txtJD2})
        '
        'grpKouhou2（枠組壁構法）
        '
        With Me.grpKouhou2
            .Name = "grpKouhou2"
            .SetBounds(8, 80, 696, 224)
            .TabIndex = 2
            .Text = "枠組壁構法"
            .Visible = False
        End With
        With Me.Label21
            .Name = "Label21"
            .SetBounds(8, 24, 72, 16)
            .Text = "仕上げ1"
        End With
        With Me.txtWakuWall1Code
            .Name = "txtWakuWall1Code"
            .SetBounds(80, 20, 56, 19)
            .TabIndex = 0
        End With
        With Me.txtWakuWall1Name
            .Name = "txtWakuWall1Name"
            .SetBounds(140, 20, 236, 19)
            .TabIndex = 1
        End With
        With Me.txtWakuWall1
            .Name = "txtWakuWall1"
            .SetBounds(380, 20, 64, 19)
            .TabIndex = 2
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtWakuWall1Sw
            .Name = "txtWakuWall1Sw"
            .SetBounds(448, 20, 72, 19)
            .TabIndex = 3
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label22
            .Name = "Label22"
            .SetBounds(8, 48, 72, 16)
            .Text = "軸組"
        End With
        With Me.txtWakuJikuCode
            .Name = "txtWakuJikuCode"
            .SetBounds(80, 44, 56, 19)
            .TabIndex = 4
        End With
        With Me.txtWakuJikuName
            .Name = "txtWakuJikuName"
            .SetBounds(140, 44, 236, 19)
            .TabIndex = 5
        End With
        With Me.txtWakuJiku
            .Name = "txtWakuJiku"
            .SetBounds(380, 44, 64, 19)
            .TabIndex = 6
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtWakuJikuSw
            .Name = "txtWakuJikuSw"
            .SetBounds(448, 44, 72, 19)
            .TabIndex = 7
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label23
            .Name = "Label23"
            .SetBounds(8, 72, 72, 16)
            .Text = "仕上げ2"
        End With
        With Me.txtWakuWall2Code
            .Name = "txtWakuWall2Code"
            .SetBounds(80, 68, 56, 19)
            .TabIndex = 8
        End With
        With Me.txtWakuWall2Name
            .Name = "txtWakuWall2Name"
            .SetBounds(140, 68, 236, 19)
            .TabIndex = 9
        End With
        With Me.txtWakuWall2
            .Name = "txtWakuWall2"
            .SetBounds(380, 68, 64, 19)
            .TabIndex = 10
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.txtWakuWall2Sw
            .Name = "txtWakuWall2Sw"
            .SetBounds(448, 68, 72, 19)
            .TabIndex = 11
            .TextAlign = HorizontalAlignment.Right
        End With
        Me.grpKouhou2.Controls.AddRange(New Control() {Me.Label21, Me.txtWakuWall1Code, Me.txtWakuWall1Name, Me.txtWakuWall1, Me.txtWakuWall1Sw, _
            Me.Label22, Me.txtWakuJikuCode, Me.txtWakuJikuName, Me.txtWakuJiku, Me.txtWakuJikuSw, _
            Me.Label23, Me.txtWakuWall2Code, Me.txtWakuWall2Name, Me.txtWakuWall2, Me.txtWakuWall2Sw})
        '
        '開口・壁の数・基礎・接合部・劣化
        '
        With Me.Label26
            .Name = "Label26"
            .SetBounds(16, 316, 40, 16)
            .Text = "開口"
        End With
        With Me.cmbKaikou
            .Name = "cmbKaikou"
            .SetBounds(64, 312, 120, 20)
            .TabIndex = 3
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With
        Me.cmbKaikou.Items.AddRange(New Object() {"開口なし", "窓型", "掃出し型"})
        With Me.txtKaikou
            .Name = "txtKaikou"
            .SetBounds(192, 312, 64, 19)
            .TabIndex = 4
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label27
            .Name = "Label27"
            .SetBounds(272, 316, 48, 16)
            .Text = "壁の数"
        End With
        With Me.txtKo
            .Name = "txtKo"
            .SetBounds(328, 312, 48, 19)
            .TabIndex = 5
            .TextAlign = HorizontalAlignment.Right
        End With
        With Me.Label28
            .Name = "Label28"
            .SetBounds(16, 340, 40, 16)
            .Text = "基礎"
        End With
        With Me.cmbKiso
            .Name = "cmbKiso"
            .SetBounds(64, 336, 600, 20)
            .TabIndex = 6
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With
        Me.cmbKiso.Items.AddRange(tInfo_KisoStr)
        With Me.txtKiso
            .Name = "txtKiso"
            .SetBounds(672, 336, 32, 19)
            .ReadOnly = True
            .TabStop = False
        End With
        With Me.Label4
            .Name = "Label4"
            .SetBounds(16, 364, 48, 16)
            .Text = "接合部"
        End With
        With Me.cmbSetsugo
            .Name = "cmbSetsugo"
            .SetBounds(64, 360, 600, 20)
            .TabIndex = 7
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With
        Me.cmbSetsugo.Items.AddRange(tInfo_SetsugoStr)
        With Me.txtSetsugo
            .Name = "txtSetsugo"
            .SetBounds(672, 360, 32, 19)
            .ReadOnly = True
            .TabStop = False
        End With
        With Me.Label24
            .Name = "Label24"
            .SetBounds(16, 388, 40, 16)
            .Text = "劣化"
        End With
        With Me.cmbKabeRekka
            .Name = "cmbKabeRekka"
            .SetBounds(64, 384, 120, 20)
            .TabIndex = 8
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With
        Me.cmbKabeRekka.Items.AddRange(New Object() {"劣化なし", "劣化あり", "著しい劣化"})
        '
        'grpCopy（コピー元）
        '
        With Me.grpCopy
            .Name = "grpCopy"
            .SetBounds(408, 380, 296, 48)
            .TabIndex = 9
            .Text = "コピー元の壁No"
        End With
        With Me.cmbCopyWno
            .Name = "cmbCopyWno"
            .SetBounds(16, 18, 80, 20)
            .TabIndex = 0
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With
        With Me.wCopy
            .Name = "wCopy"
            .SetBounds(112, 16, 120, 24)
            .TabIndex = 1
            .Text = "データコピー"
        End With
        Me.grpCopy.Controls.AddRange(New Control() {Me.cmbCopyWno, Me.wCopy})
        '
        'btnExec, btnClear
        '
        With Me.btnExec
            .Name = "btnExec"
            .SetBounds(176, 440, 176, 32)
            .TabIndex = 10
            .Text = "決　定"
        End With
        Me.btnExec.Font = New Font("MS UI Gothic", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        With Me.btnClear
            .Name = "btnClear"
            .SetBounds(384, 440, 104, 32)
            .TabIndex = 11
            .Text = "データクリア"
        End With
        Me.btnClear.FlatStyle = FlatStyle.Popup
        '
        'SfrmWallDetail
        '
        Me.AutoScaleBaseSize = New Size(5, 12)
        Me.ClientSize = New Size(712, 484)
        Me.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.Controls.AddRange(New Control() {Me.GroupBox1, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.grpKouhou1, Me.grpKouhou2, _
            Me.Label26, Me.cmbKaikou, Me.txtKaikou, Me.Label27, Me.txtKo, Me.Label28, Me.cmbKiso, Me.txtKiso, Me.Label4, Me.cmbSetsugo, Me.txtSetsugo, _
            Me.Label24, Me.cmbKabeRekka, Me.grpCopy, Me.btnExec, Me.btnClear})
        Me.Name = "SfrmWallDetail"
        Me.Text = "壁耐力詳細入力画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.grpKouhou1.ResumeLayout(False)
        Me.grpKouhou2.ResumeLayout(False)
        Me.grpCopy.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
