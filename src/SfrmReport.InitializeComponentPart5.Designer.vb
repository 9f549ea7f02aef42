Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'lblT
        '
        Me.lblT.Location = New System.Drawing.Point(296, 232)
        Me.lblT.Name = "lblT"
        Me.lblT.Size = New System.Drawing.Size(40, 24)
        Me.lblT.TabIndex = 331
        Me.lblT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblT.Visible = False
        '
        'lblh
        '
        Me.lblh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblh.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblh.Location = New System.Drawing.Point(336, 232)
        Me.lblh.Name = "lblh"
        Me.lblh.Size = New System.Drawing.Size(40, 24)
        Me.lblh.TabIndex = 331
        Me.lblh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblh.Visible = False
        '
        'lblAlfa
        '
        Me.lblAlfa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAlfa.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAlfa.Location = New System.Drawing.Point(376, 232)
        Me.lblAlfa.Name = "lblAlfa"
        Me.lblAlfa.Size = New System.Drawing.Size(40, 24)
        Me.lblAlfa.TabIndex = 331
        Me.lblAlfa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAlfa.Visible = False
        '
        'lblteisuu1
        '
        Me.lblteisuu1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblteisuu1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblteisuu1.Location = New System.Drawing.Point(744, 232)
        Me.lblteisuu1.Name = "lblteisuu1"
        Me.lblteisuu1.Size = New System.Drawing.Size(40, 24)
        Me.lblteisuu1.TabIndex = 331
        Me.lblteisuu1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblteisuu1.Visible = False
        '
        'lblteisuu2
        '
        Me.lblteisuu2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblteisuu2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblteisuu2.Location = New System.Drawing.Point(784, 232)
        Me.lblteisuu2.Name = "lblteisuu2"
        Me.lblteisuu2.Size = New System.Drawing.Size(40, 24)
        Me.lblteisuu2.TabIndex = 331
        Me.lblteisuu2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblteisuu2.Visible = False
        '
        'lblK1
        '
        Me.lblK1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblK1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK1.Location = New System.Drawing.Point(824, 232)
        Me.lblK1.Name = "lblK1"
        Me.lblK1.Size = New System.Drawing.Size(40, 24)
        Me.lblK1.TabIndex = 331
        Me.lblK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblK1.Visible = False
        '
        'lblK2
        '
        Me.lblK2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblK2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK2.Location = New System.Drawing.Point(864, 232)
        Me.lblK2.Name = "lblK2"
        Me.lblK2.Size = New System.Drawing.Size(40, 24)
        Me.lblK2.TabIndex = 331
        Me.lblK2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblK2.Visible = False
        '
        'lblRf1
        '
        Me.lblRf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRf1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRf1.Location = New System.Drawing.Point(904, 232)
        Me.lblRf1.Name = "lblRf1"
        Me.lblRf1.Size = New System.Drawing.Size(40, 24)
        Me.lblRf1.TabIndex = 331
        Me.lblRf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRf1.Visible = False
        '
        'lblXave
        '
        Me.lblXave.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblXave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblXave.Location = New System.Drawing.Point(264, 368)
        Me.lblXave.Name = "lblXave"
        Me.lblXave.Size = New System.Drawing.Size(48, 16)
        Me.lblXave.TabIndex = 331
        Me.lblXave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblXave.Visible = False
        '
        'lblYave
        '
        Me.lblYave.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYave.Location = New System.Drawing.Point(312, 368)
        Me.lblYave.Name = "lblYave"
        Me.lblYave.Size = New System.Drawing.Size(48, 16)
        Me.lblYave.TabIndex = 331
        Me.lblYave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblYave.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(208, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 145
        Me.Label3.Text = "伏図確認"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(208, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 32)
        Me.Label18.TabIndex = 159
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'linkDraw
        '
        Me.linkDraw.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkDraw.Location = New System.Drawing.Point(216, 88)
        Me.linkDraw.Name = "linkDraw"
        Me.linkDraw.Size = New System.Drawing.Size(32, 16)
        Me.linkDraw.TabIndex = 180
        Me.linkDraw.TabStop = True
        Me.linkDraw.Text = "伏図"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(248, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 16)
        Me.Label20.TabIndex = 337
        Me.Label20.Text = "倍率="
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtBairitu
        '
        Me.txtBairitu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBairitu.Location = New System.Drawing.Point(280, 88)
        Me.txtBairitu.MaxLength = 2
        Me.txtBairitu.Name = "txtBairitu"
        Me.txtBairitu.Size = New System.Drawing.Size(32, 19)
        Me.txtBairitu.TabIndex = 1
        Me.txtBairitu.TabStop = False
        Me.txtBairitu.Text = ""
        Me.txtBairitu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'linkShoken
        '
        Me.linkShoken.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linkShoken.Location = New System.Drawing.Point(256, 616)
        Me.linkShoken.Name = "linkShoken"
        Me.linkShoken.Size = New System.Drawing.Size(160, 16)
        Me.linkShoken.TabIndex = 356
        Me.linkShoken.TabStop = True
        Me.linkShoken.Text = "所見・補強方法入力"
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(544, 408)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(24, 16)
        Me.Label42.TabIndex = 205
        Me.Label42.Text = "Gx"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(544, 424)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(24, 16)
        Me.Label52.TabIndex = 205
        Me.Label52.Text = "Gy"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(544, 440)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 16)
        Me.Label60.TabIndex = 205
        Me.Label60.Text = "Gx"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(544, 456)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 16)
        Me.Label62.TabIndex = 205
        Me.Label62.Text = "Gy"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SfrmReport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1000, 709)
        Me.Controls.Add(Me.linkShoken)
        Me.Controls.Add(Me.linkDraw)
        Me.Controls.Add(Me.txtBairitu)
        Me.Controls.Add(Me.txtSonota)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.lblA2)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.lblAxi2)
        Me.Controls.Add(Me.Label119)
        Me.Controls.Add(Me.lblAyi2)
        Me.Controls.Add(Me.Label126)
        Me.Controls.Add(Me.lblA2_ex)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblSnowVal)
        Me.Controls.Add(Me.lbltikei)
        Me.Controls.Add(Me.lblJiban)
        Me.Controls.Add(Me.lblKonStc)
        Me.Controls.Add(Me.lblSt2)
        Me.Controls.Add(Me.lblS2)
        Me.Controls.Add(Me.lblKeijou2)
        Me.Controls.Add(Me.lblQr2)
        Me.Controls.Add(Me.lblSt1)
        Me.Controls.Add(Me.lblKeijou1)
        Me.Controls.Add(Me.lblQr1)
        Me.Controls.Add(Me.lblS1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblJPx2)
        Me.Controls.Add(Me.lblJPy2)
        Me.Controls.Add(Me.lblJPx1)
        Me.Controls.Add(Me.lblJPy1)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.lblJFy2)
        Me.Controls.Add(Me.lblJFx1)
        Me.Controls.Add(Me.lblJFy1)
        Me.Controls.Add(Me.lblJFx2)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.lblJEx2)
        Me.Controls.Add(Me.lblJEy1)
        Me.Controls.Add(Me.lblJEx1)
        Me.Controls.Add(Me.lblJEy2)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.lblJPdx1)
        Me.Controls.Add(Me.lblJPdy2)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.lblJPdx2)
        Me.Controls.Add(Me.lblJPdy1)
        Me.Controls.Add(Me.lblJQrx1)
        Me.Controls.Add(Me.lblJQry2)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.lblJQrx2)
        Me.Controls.Add(Me.lblJQry1)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label149)
        Me.Controls.Add(Me.Label112)
        Me.Controls.Add(Me.Label118)
        Me.Controls.Add(Me.lblJud01)
        Me.Controls.Add(Me.lblAllResult)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.lblJud02)
        Me.Controls.Add(Me.lblJud03)
        Me.Controls.Add(Me.lblJud04)
        Me.Controls.Add(Me.lblHyou04)
        Me.Controls.Add(Me.lblHyou03)
        Me.Controls.Add(Me.lblHyou01)
        Me.Controls.Add(Me.lblHyou02)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.Label107)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.Label111)
        Me.Controls.Add(Me.lblJty1)
        Me.Controls.Add(Me.lblJtx2)
        Me.Controls.Add(Me.Label115)
        Me.Controls.Add(Me.lblJty2)
        Me.Controls.Add(Me.lblJtx1)
        Me.Controls.Add(Me.Label122)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.lblGx2)
        Me.Controls.Add(Me.lblGy2)
        Me.Controls.Add(Me.lblGx1)
        Me.Controls.Add(Me.lblGy1)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.lblSy2)
        Me.Controls.Add(Me.lblSx1)
        Me.Controls.Add(Me.lblSy1)
        Me.Controls.Add(Me.lblSx2)
        Me.Controls.Add(Me.lblex2)
        Me.Controls.Add(Me.lbley2)
        Me.Controls.Add(Me.lblex1)
        Me.Controls.Add(Me.lbley1)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.lblky2)
        Me.Controls.Add(Me.lblkx1)
        Me.Controls.Add(Me.lblky1)
        Me.Controls.Add(Me.lblkx2)
        Me.Controls.Add(Me.lblrex2)
        Me.Controls.Add(Me.lblrey1)
        Me.Controls.Add(Me.lblrex1)
        Me.Controls.Add(Me.lblrey2)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.lblhenx1)
        Me.Controls.Add(Me.lblheny2)
        Me.Controls.Add(Me.Label110)
        Me.Controls.Add(Me.lblhenx2)
        Me.Controls.Add(Me.lblheny1)
        Me.Controls.Add(Me.Label131)
        Me.Controls.Add(Me.Label132)
        Me.Controls.Add(Me.Label133)
        Me.Controls.Add(Me.Label134)
        Me.Controls.Add(Me.Label135)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.linkInfo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.linkKakubu)
        Me.Controls.Add(Me.linkWall)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.linkC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.linkMenseki)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblneedT)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblSijW1)
        Me.Controls.Add(Me.lblRt)
        Me.Controls.Add(Me.lblSijW2)
        Me.Controls.Add(Me.lblZ)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblAi2)
        Me.Controls.Add(Me.lblAi1)
        Me.Controls.Add(Me.lblCo)
        Me.Controls.Add(Me.lblJibanB)
        Me.Controls.Add(Me.lblJQr1)
        Me.Controls.Add(Me.lblJQr2)
        Me.Controls.Add(Me.lblKijun)
        Me.Controls.Add(Me.lblRyaku)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.lblQrX2)
        Me.Controls.Add(Me.lblQrY2)
        Me.Controls.Add(Me.lblQrX1)
        Me.Controls.Add(Me.lblQrY1)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.Label114)
        Me.Controls.Add(Me.Label120)
        Me.Controls.Add(Me.Label123)
        Me.Controls.Add(Me.Label124)
        Me.Controls.Add(Me.lblSwX2)
        Me.Controls.Add(Me.lblSwY2)
        Me.Controls.Add(Me.lblSwX1)
        Me.Controls.Add(Me.lblSwY1)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.lblradX2)
        Me.Controls.Add(Me.lblradY2)
        Me.Controls.Add(Me.lblradX1)
        Me.Controls.Add(Me.lblradY1)
        Me.Controls.Add(Me.Label145)
        Me.Controls.Add(Me.Label146)
        Me.Controls.Add(Me.lblRsY1)
        Me.Controls.Add(Me.lblRsX1)
        Me.Controls.Add(Me.lblRsX2)
        Me.Controls.Add(Me.lblRsY2)
        Me.Controls.Add(Me.Label155)
        Me.Controls.Add(Me.lblGrX2)
        Me.Controls.Add(Me.lblGrY2)
        Me.Controls.Add(Me.lblGrX1)
        Me.Controls.Add(Me.lblGrY1)
        Me.Controls.Add(Me.lblFsX2)
        Me.Controls.Add(Me.lblFsY2)
        Me.Controls.Add(Me.lblFsX1)
        Me.Controls.Add(Me.lblFsY1)
        Me.Controls.Add(Me.Label164)
        Me.Controls.Add(Me.Label167)
        Me.Controls.Add(Me.lblFepX2)
        Me.Controls.Add(Me.lblFepY2)
        Me.Controls.Add(Me.lblFepX1)
        Me.Controls.Add(Me.lblFepY1)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.Label174)
        Me.Controls.Add(Me.Label175)
        Me.Controls.Add(Me.Label176)
        Me.Controls.Add(Me.Label177)
        Me.Controls.Add(Me.Label178)
        Me.Controls.Add(Me.lblFefX2)
        Me.Controls.Add(Me.lblFefY2)
        Me.Controls.Add(Me.lblFefX1)
        Me.Controls.Add(Me.lblFefY1)
        Me.Controls.Add(Me.Label181)
        Me.Controls.Add(Me.lblFeY1)
        Me.Controls.Add(Me.lblFeX1)
        Me.Controls.Add(Me.lblFeY2)
        Me.Controls.Add(Me.lblFeX2)
        Me.Controls.Add(Me.Label127)
        Me.Controls.Add(Me.Label129)
        Me.Controls.Add(Me.lblA1)
        Me.Controls.Add(Me.lblAxi1)
        Me.Controls.Add(Me.lblAyi1)
        Me.Controls.Add(Me.lblA1_ex)
        Me.Controls.Add(Me.Label187)
        Me.Controls.Add(Me.lblT)
        Me.Controls.Add(Me.lblh)
        Me.Controls.Add(Me.lblAlfa)
        Me.Controls.Add(Me.lblteisuu1)
        Me.Controls.Add(Me.lblteisuu2)
        Me.Controls.Add(Me.lblK1)
        Me.Controls.Add(Me.lblK2)
        Me.Controls.Add(Me.lblRf1)
        Me.Controls.Add(Me.lblXave)
        Me.Controls.Add(Me.lblYave)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label62)
        Me.Name = "SfrmReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "精密診断　診断結果"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
