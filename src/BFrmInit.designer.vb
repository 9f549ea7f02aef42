Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class BFrmInit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtSindanAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents txtSindanName As System.Windows.Forms.TextBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents txtSindanCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents txtSindanNo As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSindanTel As System.Windows.Forms.TextBox
    Friend WithEvents txtSindanYuubin1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSindanYuubin2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbGenChouName As System.Windows.Forms.ComboBox
    Friend WithEvents txtGenchouNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSoudanNo1 As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtSindanAddress = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.txtSindanYuubin1 = New System.Windows.Forms.TextBox
        Me.txtSindanName = New System.Windows.Forms.TextBox
        Me.Label152 = New System.Windows.Forms.Label
        Me.txtSindanCompany = New System.Windows.Forms.TextBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.txtSindanNo = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSindanTel = New System.Windows.Forms.TextBox
        Me.txtSindanYuubin2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtGenchouNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbGenChouName = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSoudanNo1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtSindanAddress
        '
        Me.txtSindanAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanAddress.Location = New System.Drawing.Point(104, 112)
        Me.txtSindanAddress.Name = "txtSindanAddress"
        Me.txtSindanAddress.Size = New System.Drawing.Size(456, 19)
        Me.txtSindanAddress.TabIndex = 4
        Me.txtSindanAddress.Text = ""
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(24, 112)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 97
        Me.Label22.Text = "診断者住所"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label153
        '
        Me.Label153.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label153.Location = New System.Drawing.Point(24, 88)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(72, 16)
        Me.Label153.TabIndex = 96
        Me.Label153.Text = "診断者〒"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanYuubin1
        '
        Me.txtSindanYuubin1.Location = New System.Drawing.Point(104, 88)
        Me.txtSindanYuubin1.MaxLength = 3
        Me.txtSindanYuubin1.Name = "txtSindanYuubin1"
        Me.txtSindanYuubin1.Size = New System.Drawing.Size(40, 19)
        Me.txtSindanYuubin1.TabIndex = 2
        Me.txtSindanYuubin1.Text = ""
        '
        'txtSindanName
        '
        Me.txtSindanName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanName.Location = New System.Drawing.Point(104, 64)
        Me.txtSindanName.Name = "txtSindanName"
        Me.txtSindanName.ReadOnly = True
        Me.txtSindanName.Size = New System.Drawing.Size(168, 19)
        Me.txtSindanName.TabIndex = 1
        Me.txtSindanName.Text = ""
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label152.Location = New System.Drawing.Point(24, 64)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(72, 16)
        Me.Label152.TabIndex = 95
        Me.Label152.Text = "診断者氏名"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanCompany
        '
        Me.txtSindanCompany.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanCompany.Location = New System.Drawing.Point(104, 40)
        Me.txtSindanCompany.Name = "txtSindanCompany"
        Me.txtSindanCompany.Size = New System.Drawing.Size(272, 19)
        Me.txtSindanCompany.TabIndex = 0
        Me.txtSindanCompany.Text = ""
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label151.Location = New System.Drawing.Point(24, 40)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(72, 16)
        Me.Label151.TabIndex = 94
        Me.Label151.Text = "診断者会社"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.Location = New System.Drawing.Point(24, 160)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(72, 16)
        Me.Label101.TabIndex = 102
        Me.Label101.Text = "現場調査者"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanNo
        '
        Me.txtSindanNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSindanNo.Location = New System.Drawing.Point(344, 64)
        Me.txtSindanNo.Name = "txtSindanNo"
        Me.txtSindanNo.ReadOnly = True
        Me.txtSindanNo.Size = New System.Drawing.Size(72, 19)
        Me.txtSindanNo.TabIndex = 6
        Me.txtSindanNo.Text = ""
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label114.Location = New System.Drawing.Point(272, 64)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(64, 16)
        Me.Label114.TabIndex = 101
        Me.Label114.Text = "シリアルNo."
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(232, 16)
        Me.Label20.TabIndex = 105
        Me.Label20.Text = "初期設定情報"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(280, 200)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(152, 32)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "データを保存して終了"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(448, 200)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(104, 32)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "キャンセル"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "電話番号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSindanTel
        '
        Me.txtSindanTel.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSindanTel.Location = New System.Drawing.Point(104, 136)
        Me.txtSindanTel.Name = "txtSindanTel"
        Me.txtSindanTel.Size = New System.Drawing.Size(136, 19)
        Me.txtSindanTel.TabIndex = 5
        Me.txtSindanTel.Text = ""
        '
        'txtSindanYuubin2
        '
        Me.txtSindanYuubin2.Location = New System.Drawing.Point(168, 88)
        Me.txtSindanYuubin2.MaxLength = 4
        Me.txtSindanYuubin2.Name = "txtSindanYuubin2"
        Me.txtSindanYuubin2.Size = New System.Drawing.Size(48, 19)
        Me.txtSindanYuubin2.TabIndex = 3
        Me.txtSindanYuubin2.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(144, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 16)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "-"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGenchouNo
        '
        Me.txtGenchouNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGenchouNo.Location = New System.Drawing.Point(472, 160)
        Me.txtGenchouNo.Name = "txtGenchouNo"
        Me.txtGenchouNo.Size = New System.Drawing.Size(104, 19)
        Me.txtGenchouNo.TabIndex = 106
        Me.txtGenchouNo.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(400, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "相談士番号"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGenChouName
        '
        Me.cmbGenChouName.Location = New System.Drawing.Point(104, 160)
        Me.cmbGenChouName.Name = "cmbGenChouName"
        Me.cmbGenChouName.Size = New System.Drawing.Size(272, 20)
        Me.cmbGenChouName.TabIndex = 108
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(416, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "相談士番号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSoudanNo1
        '
        Me.txtSoudanNo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSoudanNo1.Location = New System.Drawing.Point(488, 64)
        Me.txtSoudanNo1.Name = "txtSoudanNo1"
        Me.txtSoudanNo1.Size = New System.Drawing.Size(88, 19)
        Me.txtSoudanNo1.TabIndex = 109
        Me.txtSoudanNo1.Text = ""
        '
        'BFrmInit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(584, 253)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSoudanNo1)
        Me.Controls.Add(Me.cmbGenChouName)
        Me.Controls.Add(Me.txtGenchouNo)
        Me.Controls.Add(Me.txtSindanNo)
        Me.Controls.Add(Me.txtSindanAddress)
        Me.Controls.Add(Me.txtSindanYuubin1)
        Me.Controls.Add(Me.txtSindanName)
        Me.Controls.Add(Me.txtSindanCompany)
        Me.Controls.Add(Me.txtSindanTel)
        Me.Controls.Add(Me.txtSindanYuubin2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label114)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label153)
        Me.Controls.Add(Me.Label152)
        Me.Controls.Add(Me.Label151)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "BFrmInit"
        Me.Text = "初期情報設定画面"
        Me.ResumeLayout(False)

    End Sub
End Class
