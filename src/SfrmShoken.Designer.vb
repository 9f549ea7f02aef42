Partial Public Class SfrmShoken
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

	'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Friend WithEvents grpData As System.Windows.Forms.GroupBox
	Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnSclear As System.Windows.Forms.Button
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents btnReturn As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents grpNew As System.Windows.Forms.GroupBox
	Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lblNo As System.Windows.Forms.Label
	Friend WithEvents btnSave As System.Windows.Forms.Button
	Friend WithEvents txtShoken_D As System.Windows.Forms.TextBox
    Friend WithEvents dgShoken As System.Windows.Forms.DataGrid
    Friend WithEvents txtContents As System.Windows.Forms.TextBox
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents cmbDelete As System.Windows.Forms.Button
	Friend WithEvents btnSelect As System.Windows.Forms.Button
	Friend WithEvents cmdOffRead As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPreview As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSort As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.grpData = New System.Windows.Forms.GroupBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.txtPreview = New System.Windows.Forms.TextBox
		Me.txtContents = New System.Windows.Forms.TextBox
		Me.btnEnd = New System.Windows.Forms.Button
		Me.btnSelect = New System.Windows.Forms.Button
		Me.cmdOffRead = New System.Windows.Forms.Button
		Me.cmbDelete = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.dgShoken = New System.Windows.Forms.DataGrid
		Me.btnSclear = New System.Windows.Forms.Button
		Me.btnCopy = New System.Windows.Forms.Button
		Me.btnSort = New System.Windows.Forms.Button
		Me.btnReturn = New System.Windows.Forms.Button
		Me.grpNew = New System.Windows.Forms.GroupBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.cmbCat = New System.Windows.Forms.ComboBox
		Me.lblNo = New System.Windows.Forms.Label
		Me.btnClear = New System.Windows.Forms.Button
		Me.btnSave = New System.Windows.Forms.Button
		Me.txtShoken_D = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.grpData.SuspendLayout()
		CType(Me.dgShoken, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpNew.SuspendLayout()
		Me.SuspendLayout()
		'
		'grpData
		'
		Me.grpData.Controls.Add(Me.Label5)
		Me.grpData.Controls.Add(Me.txtPreview)
		Me.grpData.Controls.Add(Me.txtContents)
		Me.grpData.Controls.Add(Me.btnEnd)
		Me.grpData.Controls.Add(Me.btnSelect)
		Me.grpData.Controls.Add(Me.cmdOffRead)
		Me.grpData.Controls.Add(Me.cmbDelete)
		Me.grpData.Controls.Add(Me.Label2)
		Me.grpData.Controls.Add(Me.dgShoken)
		Me.grpData.Controls.Add(Me.btnSclear)
		Me.grpData.Controls.Add(Me.btnCopy)
		Me.grpData.Controls.Add(Me.btnSort)
		Me.grpData.Controls.Add(Me.btnReturn)
		Me.grpData.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.grpData.Location = New System.Drawing.Point(8, 128)
		Me.grpData.Name = "grpData"
		Me.grpData.Size = New System.Drawing.Size(960, 344)
		Me.grpData.TabIndex = 373
		Me.grpData.TabStop = False
		Me.grpData.Text = "登録内容表示・選択"
		'
		'Label5
		'
		Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.Location = New System.Drawing.Point(16, 224)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(112, 16)
		Me.Label5.TabIndex = 375
		Me.Label5.Text = "所見欄プレビュー"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtPreview
		'
		Me.txtPreview.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPreview.Location = New System.Drawing.Point(16, 240)
		Me.txtPreview.Multiline = True
		Me.txtPreview.Name = "txtPreview"
		Me.txtPreview.ReadOnly = True
		Me.txtPreview.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.txtPreview.Size = New System.Drawing.Size(840, 96)
		Me.txtPreview.TabIndex = 374
		Me.txtPreview.TabStop = False
		Me.txtPreview.Text = ""
		'
		'txtContents
		'
		Me.txtContents.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtContents.Location = New System.Drawing.Point(608, 40)
		Me.txtContents.Multiline = True
		Me.txtContents.Name = "txtContents"
		Me.txtContents.ReadOnly = True
		Me.txtContents.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.txtContents.Size = New System.Drawing.Size(248, 176)
		Me.txtContents.TabIndex = 373
		Me.txtContents.TabStop = False
		Me.txtContents.Text = ""
		'
		'btnEnd
		'
		Me.btnEnd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnEnd.Location = New System.Drawing.Point(872, 312)
		Me.btnEnd.Name = "btnEnd"
		Me.btnEnd.Size = New System.Drawing.Size(80, 24)
		Me.btnEnd.TabIndex = 372
		Me.btnEnd.Text = "閉じる"
		'
		'btnSelect
		'
		Me.btnSelect.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSelect.Location = New System.Drawing.Point(872, 208)
		Me.btnSelect.Name = "btnSelect"
		Me.btnSelect.Size = New System.Drawing.Size(80, 40)
		Me.btnSelect.TabIndex = 370
		Me.btnSelect.Text = "所見欄に記載"
		'
		'cmdOffRead
		'
		Me.cmdOffRead.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOffRead.Location = New System.Drawing.Point(872, 16)
		Me.cmdOffRead.Name = "cmdOffRead"
		Me.cmdOffRead.Size = New System.Drawing.Size(80, 24)
		Me.cmdOffRead.TabIndex = 368
		Me.cmdOffRead.Text = "修正"
		'
		'cmbDelete
		'
		Me.cmbDelete.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmbDelete.Location = New System.Drawing.Point(872, 80)
		Me.cmbDelete.Name = "cmbDelete"
		Me.cmbDelete.Size = New System.Drawing.Size(80, 24)
		Me.cmbDelete.TabIndex = 366
		Me.cmbDelete.Text = "削除"
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.Location = New System.Drawing.Point(88, -32)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(376, 27)
		Me.Label2.TabIndex = 363
		Me.Label2.Text = "登録済データ"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'dgShoken
		'
		Me.dgShoken.AllowSorting = False
		Me.dgShoken.CaptionVisible = False
		Me.dgShoken.DataMember = ""
		Me.dgShoken.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.dgShoken.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.dgShoken.Location = New System.Drawing.Point(16, 40)
		Me.dgShoken.Name = "dgShoken"
		Me.dgShoken.PreferredRowHeight = 30
		Me.dgShoken.ReadOnly = True
		Me.dgShoken.RowHeadersVisible = False
		Me.dgShoken.Size = New System.Drawing.Size(584, 176)
		Me.dgShoken.TabIndex = 362
		'
		'btnSclear
		'
		Me.btnSclear.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSclear.Location = New System.Drawing.Point(872, 256)
		Me.btnSclear.Name = "btnSclear"
		Me.btnSclear.Size = New System.Drawing.Size(80, 40)
		Me.btnSclear.TabIndex = 370
		Me.btnSclear.Text = "所見欄をクリア"
		'
		'btnCopy
		'
		Me.btnCopy.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnCopy.Location = New System.Drawing.Point(872, 48)
		Me.btnCopy.Name = "btnCopy"
		Me.btnCopy.Size = New System.Drawing.Size(80, 24)
		Me.btnCopy.TabIndex = 366
		Me.btnCopy.Text = "コピー"
		'
		'btnSort
		'
		Me.btnSort.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSort.ForeColor = System.Drawing.Color.Blue
		Me.btnSort.Location = New System.Drawing.Point(16, 16)
		Me.btnSort.Name = "btnSort"
		Me.btnSort.Size = New System.Drawing.Size(112, 24)
		Me.btnSort.TabIndex = 368
		Me.btnSort.Text = "カテゴリで並替"
		'
		'btnReturn
		'
		Me.btnReturn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnReturn.Location = New System.Drawing.Point(872, 176)
		Me.btnReturn.Name = "btnReturn"
		Me.btnReturn.Size = New System.Drawing.Size(80, 24)
		Me.btnReturn.TabIndex = 366
		Me.btnReturn.Text = "改行"
		'
		'grpNew
		'
		Me.grpNew.Controls.Add(Me.Label1)
		Me.grpNew.Controls.Add(Me.cmbCat)
		Me.grpNew.Controls.Add(Me.lblNo)
		Me.grpNew.Controls.Add(Me.btnClear)
		Me.grpNew.Controls.Add(Me.btnSave)
		Me.grpNew.Controls.Add(Me.txtShoken_D)
		Me.grpNew.Controls.Add(Me.Label3)
		Me.grpNew.Controls.Add(Me.Label4)
		Me.grpNew.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.grpNew.Location = New System.Drawing.Point(8, 8)
		Me.grpNew.Name = "grpNew"
		Me.grpNew.Size = New System.Drawing.Size(960, 112)
		Me.grpNew.TabIndex = 372
		Me.grpNew.TabStop = False
		Me.grpNew.Text = "新規内容登録/既存データの更新"
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.Location = New System.Drawing.Point(16, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(40, 16)
		Me.Label1.TabIndex = 373
		Me.Label1.Text = "カテゴリ"
		'
		'cmbCat
		'
		Me.cmbCat.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmbCat.Location = New System.Drawing.Point(56, 24)
		Me.cmbCat.Name = "cmbCat"
		Me.cmbCat.Size = New System.Drawing.Size(312, 20)
		Me.cmbCat.TabIndex = 372
		'
		'lblNo
		'
		Me.lblNo.Location = New System.Drawing.Point(816, 24)
		Me.lblNo.Name = "lblNo"
		Me.lblNo.Size = New System.Drawing.Size(48, 16)
		Me.lblNo.TabIndex = 371
		Me.lblNo.Visible = False
		'
		'btnClear
		'
		Me.btnClear.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnClear.Location = New System.Drawing.Point(872, 64)
		Me.btnClear.Name = "btnClear"
		Me.btnClear.Size = New System.Drawing.Size(80, 32)
		Me.btnClear.TabIndex = 370
		Me.btnClear.Text = "クリア"
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSave.ForeColor = System.Drawing.Color.Black
		Me.btnSave.Location = New System.Drawing.Point(872, 24)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(80, 32)
		Me.btnSave.TabIndex = 368
		Me.btnSave.Text = "登録"
		'
		'txtShoken_D
		'
		Me.txtShoken_D.AcceptsReturn = True
		Me.txtShoken_D.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtShoken_D.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtShoken_D.Location = New System.Drawing.Point(56, 48)
		Me.txtShoken_D.Multiline = True
		Me.txtShoken_D.Name = "txtShoken_D"
		Me.txtShoken_D.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtShoken_D.Size = New System.Drawing.Size(800, 56)
		Me.txtShoken_D.TabIndex = 358
		Me.txtShoken_D.Text = ""
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.Location = New System.Drawing.Point(16, 64)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(40, 16)
		Me.Label3.TabIndex = 373
		Me.Label3.Text = "内容"
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.Location = New System.Drawing.Point(384, 24)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(416, 16)
		Me.Label4.TabIndex = 373
		Me.Label4.Text = "（新規で設定する場合には入力、既存のカテゴリを設定するには選択して下さい。）"
		'
		'SfrmShoken
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(976, 477)
		Me.Controls.Add(Me.grpData)
		Me.Controls.Add(Me.grpNew)
		Me.Name = "SfrmShoken"
		Me.Text = "所見・補強方法入力画面"
		Me.grpData.ResumeLayout(False)
		CType(Me.dgShoken, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpNew.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
