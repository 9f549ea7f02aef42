<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SfrmCDetail
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbCno As System.Windows.Forms.ComboBox
    Friend WithEvents txtCx As System.Windows.Forms.TextBox
    Friend WithEvents txtCy As System.Windows.Forms.TextBox
    Friend WithEvents cmbHashira As System.Windows.Forms.ComboBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents txtZai As System.Windows.Forms.TextBox
    Friend WithEvents txtKei As System.Windows.Forms.TextBox
    Friend WithEvents txtLeng As System.Windows.Forms.TextBox
    Friend WithEvents txtW_P As System.Windows.Forms.TextBox
    Friend WithEvents txtbaseP As System.Windows.Forms.TextBox
    Friend WithEvents txtbaseS As System.Windows.Forms.TextBox
    Friend WithEvents cmbHashiraRekka As System.Windows.Forms.ComboBox
    Friend WithEvents btnExec As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbCno = New System.Windows.Forms.ComboBox
        Me.txtCx = New System.Windows.Forms.TextBox
        Me.txtCy = New System.Windows.Forms.TextBox
        Me.cmbHashira = New System.Windows.Forms.ComboBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.txtZai = New System.Windows.Forms.TextBox
        Me.txtKei = New System.Windows.Forms.TextBox
        Me.txtLeng = New System.Windows.Forms.TextBox
        Me.txtW_P = New System.Windows.Forms.TextBox
        Me.txtbaseP = New System.Windows.Forms.TextBox
        Me.txtbaseS = New System.Windows.Forms.TextBox
        Me.cmbHashiraRekka = New System.Windows.Forms.ComboBox
        Me.btnExec = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "柱の位置と仕様を入力して下さい"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(424, 16)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "小数点以下第3位まで入力して下さい。省略した場合には「0」埋めして表示します。"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "柱No"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 16)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "X座標 (m)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Y座標 (m)"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 16)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "柱の仕様"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 16)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "コード"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "材種"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(24, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 16)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "柱の小径 (mm)"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(24, 260)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 16)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "垂壁負担幅 (m)"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(24, 288)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 16)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "垂壁基準耐力 (kN/m)"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 316)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 16)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "独立柱基準耐力 (kN)"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(24, 344)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 16)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "独立柱基準剛性 (kN/rad)"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(24, 372)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 16)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "劣化"
        '
        'cmbCno
        '
        Me.cmbCno.Location = New System.Drawing.Point(168, 60)
        Me.cmbCno.Name = "cmbCno"
        Me.cmbCno.Size = New System.Drawing.Size(64, 20)
        Me.cmbCno.TabIndex = 0
        '
        'txtCx
        '
        Me.txtCx.Location = New System.Drawing.Point(168, 88)
        Me.txtCx.Name = "txtCx"
        Me.txtCx.Size = New System.Drawing.Size(64, 19)
        Me.txtCx.TabIndex = 1
        Me.txtCx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCy
        '
        Me.txtCy.Location = New System.Drawing.Point(168, 116)
        Me.txtCy.Name = "txtCy"
        Me.txtCy.Size = New System.Drawing.Size(64, 19)
        Me.txtCy.TabIndex = 2
        Me.txtCy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbHashira
        '
        Me.cmbHashira.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHashira.Location = New System.Drawing.Point(168, 144)
        Me.cmbHashira.Name = "cmbHashira"
        Me.cmbHashira.Size = New System.Drawing.Size(240, 20)
        Me.cmbHashira.TabIndex = 3
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(168, 172)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(96, 19)
        Me.txtCode.TabIndex = 7
        '
        'txtZai
        '
        Me.txtZai.Location = New System.Drawing.Point(168, 200)
        Me.txtZai.Name = "txtZai"
        Me.txtZai.ReadOnly = True
        Me.txtZai.Size = New System.Drawing.Size(96, 19)
        Me.txtZai.TabIndex = 8
        '
        'txtKei
        '
        Me.txtKei.Location = New System.Drawing.Point(168, 228)
        Me.txtKei.Name = "txtKei"
        Me.txtKei.ReadOnly = True
        Me.txtKei.Size = New System.Drawing.Size(96, 19)
        Me.txtKei.TabIndex = 9
        '
        'txtLeng
        '
        Me.txtLeng.Location = New System.Drawing.Point(168, 256)
        Me.txtLeng.Name = "txtLeng"
        Me.txtLeng.ReadOnly = True
        Me.txtLeng.Size = New System.Drawing.Size(96, 19)
        Me.txtLeng.TabIndex = 10
        '
        'txtW_P
        '
        Me.txtW_P.Location = New System.Drawing.Point(168, 284)
        Me.txtW_P.Name = "txtW_P"
        Me.txtW_P.ReadOnly = True
        Me.txtW_P.Size = New System.Drawing.Size(96, 19)
        Me.txtW_P.TabIndex = 11
        '
        'txtbaseP
        '
        Me.txtbaseP.Location = New System.Drawing.Point(168, 312)
        Me.txtbaseP.Name = "txtbaseP"
        Me.txtbaseP.ReadOnly = True
        Me.txtbaseP.Size = New System.Drawing.Size(96, 19)
        Me.txtbaseP.TabIndex = 12
        '
        'txtbaseS
        '
        Me.txtbaseS.Location = New System.Drawing.Point(168, 340)
        Me.txtbaseS.Name = "txtbaseS"
        Me.txtbaseS.ReadOnly = True
        Me.txtbaseS.Size = New System.Drawing.Size(96, 19)
        Me.txtbaseS.TabIndex = 13
        '
        'cmbHashiraRekka
        '
        Me.cmbHashiraRekka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHashiraRekka.Items.AddRange(New Object() {"劣化なし", "劣化あり", "著しい劣化"})
        Me.cmbHashiraRekka.Location = New System.Drawing.Point(168, 368)
        Me.cmbHashiraRekka.Name = "cmbHashiraRekka"
        Me.cmbHashiraRekka.Size = New System.Drawing.Size(128, 20)
        Me.cmbHashiraRekka.TabIndex = 4
        '
        'btnExec
        '
        Me.btnExec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExec.Location = New System.Drawing.Point(64, 408)
        Me.btnExec.Name = "btnExec"
        Me.btnExec.Size = New System.Drawing.Size(176, 32)
        Me.btnExec.TabIndex = 5
        Me.btnExec.Text = "決　定"
        '
        'btnClear
        '
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClear.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClear.Location = New System.Drawing.Point(264, 408)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 32)
        Me.btnClear.TabIndex = 6
        Me.btnClear.Text = "データクリア"
        '
        'SfrmCDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(432, 453)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbCno)
        Me.Controls.Add(Me.txtCx)
        Me.Controls.Add(Me.txtCy)
        Me.Controls.Add(Me.cmbHashira)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.txtZai)
        Me.Controls.Add(Me.txtKei)
        Me.Controls.Add(Me.txtLeng)
        Me.Controls.Add(Me.txtW_P)
        Me.Controls.Add(Me.txtbaseP)
        Me.Controls.Add(Me.txtbaseS)
        Me.Controls.Add(Me.cmbHashiraRekka)
        Me.Controls.Add(Me.btnExec)
        Me.Controls.Add(Me.btnClear)
        Me.Name = "SfrmCDetail"
        Me.Text = "柱耐力詳細設定画面"
        Me.ResumeLayout(False)

    End Sub

End Class
