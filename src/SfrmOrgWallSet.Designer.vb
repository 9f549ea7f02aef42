Partial Public Class SfrmOrgWallSet
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpNew As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbShubetu As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtKijunT As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtGousei As System.Windows.Forms.TextBox
    Friend WithEvents lblNo As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents dgBuzai As System.Windows.Forms.DataGrid
    Friend WithEvents cmdOffRead As System.Windows.Forms.Button
    Friend WithEvents cmbDelete As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grpNew = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbShubetu = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtKijunT = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtGousei = New System.Windows.Forms.TextBox
        Me.lblNo = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.grpData = New System.Windows.Forms.GroupBox
        Me.dgBuzai = New System.Windows.Forms.DataGrid
        Me.cmdOffRead = New System.Windows.Forms.Button
        Me.cmbDelete = New System.Windows.Forms.Button
        Me.btnEnd = New System.Windows.Forms.Button
        Me.grpNew.SuspendLayout()
        Me.grpData.SuspendLayout()
        CType(Me.dgBuzai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpNew
        '
        Me.grpNew.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtCode, Me.Label2, Me.cmbShubetu, Me.Label3, Me.txtName, Me.Label4, Me.txtKijunT, Me.Label5, Me.txtGousei, Me.lblNo, Me.btnSave, Me.btnClear})
        Me.grpNew.Location = New System.Drawing.Point(8, 8)
        Me.grpNew.Name = "grpNew"
        Me.grpNew.Size = New System.Drawing.Size(744, 88)
        Me.grpNew.TabIndex = 0
        Me.grpNew.Text = "新規登録/既存データの更新"
        '
        'Label1, txtCode
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.Text = "壁コード"
        Me.txtCode.Location = New System.Drawing.Point(72, 20)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(72, 19)
        Me.txtCode.TabIndex = 0
        '
        'Label2, cmbShubetu
        '
        Me.Label2.Location = New System.Drawing.Point(160, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.Text = "種別"
        Me.cmbShubetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShubetu.Items.AddRange(New Object() {"土塗壁", "軸組", "外壁", "内壁"})
        Me.cmbShubetu.Location = New System.Drawing.Point(192, 20)
        Me.cmbShubetu.Name = "cmbShubetu"
        Me.cmbShubetu.Size = New System.Drawing.Size(80, 20)
        Me.cmbShubetu.TabIndex = 1
        '
        'Label3, txtName
        '
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.Text = "箇所名/仕様"
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.Location = New System.Drawing.Point(88, 52)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(552, 19)
        Me.txtName.TabIndex = 4
        '
        'Label4, txtKijunT
        '
        Me.Label4.Location = New System.Drawing.Point(288, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.Text = "基準耐力(kN/m)"
        Me.txtKijunT.Location = New System.Drawing.Point(384, 20)
        Me.txtKijunT.Name = "txtKijunT"
        Me.txtKijunT.Size = New System.Drawing.Size(64, 19)
        Me.txtKijunT.TabIndex = 2
        Me.txtKijunT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5, txtGousei
        '
        Me.Label5.Location = New System.Drawing.Point(464, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.Text = "剛性(kN/rad/m)"
        Me.txtGousei.Location = New System.Drawing.Point(568, 20)
        Me.txtGousei.Name = "txtGousei"
        Me.txtGousei.Size = New System.Drawing.Size(72, 19)
        Me.txtGousei.TabIndex = 3
        Me.txtGousei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNo
        '
        Me.lblNo.Location = New System.Drawing.Point(600, 72)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.Size = New System.Drawing.Size(40, 12)
        Me.lblNo.Visible = False
        '
        'btnSave, btnClear
        '
        Me.btnSave.Location = New System.Drawing.Point(656, 16)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 28)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "登録"
        Me.btnClear.Location = New System.Drawing.Point(656, 50)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(80, 28)
        Me.btnClear.TabIndex = 6
        Me.btnClear.Text = "クリア"
        '
        'grpData
        '
        Me.grpData.Controls.AddRange(New System.Windows.Forms.Control() {Me.dgBuzai, Me.cmdOffRead, Me.cmbDelete, Me.btnEnd})
        Me.grpData.Location = New System.Drawing.Point(8, 104)
        Me.grpData.Name = "grpData"
        Me.grpData.Size = New System.Drawing.Size(744, 304)
        Me.grpData.TabIndex = 1
        Me.grpData.Text = "登録内容表示・選択"
        '
        'dgBuzai
        '
        Me.dgBuzai.AllowSorting = False
        Me.dgBuzai.CaptionVisible = False
        Me.dgBuzai.DataMember = ""
        Me.dgBuzai.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgBuzai.Location = New System.Drawing.Point(16, 24)
        Me.dgBuzai.Name = "dgBuzai"
        Me.dgBuzai.ReadOnly = True
        Me.dgBuzai.RowHeadersVisible = False
        Me.dgBuzai.Size = New System.Drawing.Size(624, 264)
        Me.dgBuzai.TabIndex = 0
        '
        'cmdOffRead, cmbDelete, btnEnd
        '
        Me.cmdOffRead.Location = New System.Drawing.Point(656, 24)
        Me.cmdOffRead.Name = "cmdOffRead"
        Me.cmdOffRead.Size = New System.Drawing.Size(80, 24)
        Me.cmdOffRead.TabIndex = 1
        Me.cmdOffRead.Text = "修正"
        Me.cmbDelete.Location = New System.Drawing.Point(656, 56)
        Me.cmbDelete.Name = "cmbDelete"
        Me.cmbDelete.Size = New System.Drawing.Size(80, 24)
        Me.cmbDelete.TabIndex = 2
        Me.cmbDelete.Text = "削除"
        Me.btnEnd.Location = New System.Drawing.Point(656, 264)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(80, 24)
        Me.btnEnd.TabIndex = 3
        Me.btnEnd.Text = "閉じる"
        '
        'SfrmOrgWallSet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(760, 416)
        Me.Controls.Add(Me.grpData)
        Me.Controls.Add(Me.grpNew)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "SfrmOrgWallSet"
        Me.Text = "部材設定"
        Me.grpNew.ResumeLayout(False)
        Me.grpData.ResumeLayout(False)
        CType(Me.dgBuzai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
