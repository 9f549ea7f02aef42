<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEntry
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

#Region "Windows フォーム デザイナで生成されたコード "
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEntryNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEntryName As System.Windows.Forms.TextBox
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents btnEntry As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEntryName2 As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnCheck = New System.Windows.Forms.Button
        Me.txtEntryNo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEntryName = New System.Windows.Forms.TextBox
        Me.txtEntryName2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnEntry = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnCheck)
        Me.GroupBox1.Controls.Add(Me.txtEntryNo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtEntryName)
        Me.GroupBox1.Controls.Add(Me.txtEntryName2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 144)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "診断者登録"
        '
        'btnCheck
        '
        Me.btnCheck.Location = New System.Drawing.Point(104, 96)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(160, 24)
        Me.btnCheck.TabIndex = 3
        Me.btnCheck.Text = "診断者情報チェック"
        '
        'txtEntryNo
        '
        Me.txtEntryNo.Location = New System.Drawing.Point(104, 32)
        Me.txtEntryNo.MaxLength = 7
        Me.txtEntryNo.Name = "txtEntryNo"
        Me.txtEntryNo.Size = New System.Drawing.Size(112, 19)
        Me.txtEntryNo.TabIndex = 0
        Me.txtEntryNo.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "登録No"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "診断者氏名"
        '
        'txtEntryName
        '
        Me.txtEntryName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtEntryName.Location = New System.Drawing.Point(104, 56)
        Me.txtEntryName.MaxLength = 10
        Me.txtEntryName.Name = "txtEntryName"
        Me.txtEntryName.Size = New System.Drawing.Size(80, 19)
        Me.txtEntryName.TabIndex = 1
        Me.txtEntryName.Text = ""
        '
        'txtEntryName2
        '
        Me.txtEntryName2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtEntryName2.Location = New System.Drawing.Point(224, 56)
        Me.txtEntryName2.MaxLength = 10
        Me.txtEntryName2.Name = "txtEntryName2"
        Me.txtEntryName2.Size = New System.Drawing.Size(80, 19)
        Me.txtEntryName2.TabIndex = 2
        Me.txtEntryName2.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(184, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "（姓）"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(312, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "（名）"
        '
        'btnEntry
        '
        Me.btnEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEntry.Location = New System.Drawing.Point(104, 176)
        Me.btnEntry.Name = "btnEntry"
        Me.btnEntry.Size = New System.Drawing.Size(160, 32)
        Me.btnEntry.TabIndex = 4
        Me.btnEntry.Text = "登録"
        Me.btnEntry.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(288, 176)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(112, 32)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "閉じる"
        '
        'FrmEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(416, 229)
        Me.Controls.Add(Me.btnEntry)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "FrmEntry"
        Me.Text = "診断者登録"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
