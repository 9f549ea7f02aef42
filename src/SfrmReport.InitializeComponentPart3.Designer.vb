Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.Label92.Size = New System.Drawing.Size(32, 32)
        Me.Label92.TabIndex = 302
        Me.Label92.Text = "方向"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.Location = New System.Drawing.Point(40, 536)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(32, 16)
        Me.Label93.TabIndex = 303
        Me.Label93.Text = "X"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.Location = New System.Drawing.Point(40, 584)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(32, 16)
        Me.Label94.TabIndex = 301
        Me.Label94.Text = "Y"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.Location = New System.Drawing.Point(40, 568)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(32, 16)
        Me.Label96.TabIndex = 299
        Me.Label96.Text = "X"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label97.Location = New System.Drawing.Point(40, 552)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(32, 16)
        Me.Label97.TabIndex = 300
        Me.Label97.Text = "Y"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label149.Location = New System.Drawing.Point(8, 480)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(120, 20)
        Me.Label149.TabIndex = 259
        Me.Label149.Text = "上部構造評点"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label112
        '
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label112.Location = New System.Drawing.Point(480, 504)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(104, 16)
        Me.Label112.TabIndex = 298
        Me.Label112.Text = "上部構造評点"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label118.Location = New System.Drawing.Point(480, 480)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(120, 20)
        Me.Label118.TabIndex = 261
        Me.Label118.Text = "総合評価"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJud01
        '
        Me.lblJud01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJud01.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJud01.Location = New System.Drawing.Point(752, 536)
        Me.lblJud01.Name = "lblJud01"
        Me.lblJud01.Size = New System.Drawing.Size(208, 16)
        Me.lblJud01.TabIndex = 285
        Me.lblJud01.Text = "　◎倒壊しない"
        Me.lblJud01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAllResult
        '
        Me.lblAllResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAllResult.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAllResult.Location = New System.Drawing.Point(480, 536)
        Me.lblAllResult.Name = "lblAllResult"
        Me.lblAllResult.Size = New System.Drawing.Size(104, 64)
        Me.lblAllResult.TabIndex = 305
        Me.lblAllResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label139
        '
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label139.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label139.Location = New System.Drawing.Point(480, 520)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(104, 16)
        Me.Label139.TabIndex = 278
        Me.Label139.Text = "最小値"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJud02
        '
        Me.lblJud02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJud02.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJud02.Location = New System.Drawing.Point(752, 552)
        Me.lblJud02.Name = "lblJud02"
        Me.lblJud02.Size = New System.Drawing.Size(208, 16)
        Me.lblJud02.TabIndex = 286
        Me.lblJud02.Text = "　○一応倒壊しない"
        Me.lblJud02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJud03
        '
        Me.lblJud03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJud03.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJud03.Location = New System.Drawing.Point(752, 568)
        Me.lblJud03.Name = "lblJud03"
        Me.lblJud03.Size = New System.Drawing.Size(208, 16)
        Me.lblJud03.TabIndex = 283
        Me.lblJud03.Text = "　△倒壊する可能性がある"
        Me.lblJud03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJud04
        '
        Me.lblJud04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJud04.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJud04.Location = New System.Drawing.Point(752, 584)
        Me.lblJud04.Name = "lblJud04"
        Me.lblJud04.Size = New System.Drawing.Size(208, 16)
        Me.lblJud04.TabIndex = 280
        Me.lblJud04.Text = "　×倒壊する可能性が高い"
        Me.lblJud04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHyou04
        '
        Me.lblHyou04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHyou04.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHyou04.Location = New System.Drawing.Point(584, 584)
        Me.lblHyou04.Name = "lblHyou04"
        Me.lblHyou04.Size = New System.Drawing.Size(168, 16)
        Me.lblHyou04.TabIndex = 284
        Me.lblHyou04.Text = "　0.7未満"
        Me.lblHyou04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHyou03
        '
        Me.lblHyou03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHyou03.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHyou03.Location = New System.Drawing.Point(584, 568)
        Me.lblHyou03.Name = "lblHyou03"
        Me.lblHyou03.Size = New System.Drawing.Size(168, 16)
        Me.lblHyou03.TabIndex = 281
        Me.lblHyou03.Text = "　0.7以上～1.0未満"
        Me.lblHyou03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHyou01
        '
        Me.lblHyou01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHyou01.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHyou01.Location = New System.Drawing.Point(584, 536)
        Me.lblHyou01.Name = "lblHyou01"
        Me.lblHyou01.Size = New System.Drawing.Size(168, 16)
        Me.lblHyou01.TabIndex = 282
        Me.lblHyou01.Text = "　1.5以上"
        Me.lblHyou01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHyou02
        '
        Me.lblHyou02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHyou02.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHyou02.Location = New System.Drawing.Point(584, 552)
        Me.lblHyou02.Name = "lblHyou02"
        Me.lblHyou02.Size = New System.Drawing.Size(168, 16)
        Me.lblHyou02.TabIndex = 289
        Me.lblHyou02.Text = "　1.0以上～1.5未満"
        Me.lblHyou02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label98.Location = New System.Drawing.Point(752, 504)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(208, 32)
        Me.Label98.TabIndex = 277
        Me.Label98.Text = "判定"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label99.Location = New System.Drawing.Point(584, 504)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(168, 32)
        Me.Label99.TabIndex = 296
        Me.Label99.Text = "評点"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label104
        '
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.Location = New System.Drawing.Point(144, 520)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(56, 16)
        Me.Label104.TabIndex = 306
        Me.Label104.Text = "Fs"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label107.Location = New System.Drawing.Point(336, 520)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(64, 16)
        Me.Label107.TabIndex = 291
        Me.Label107.Text = "Qr(kN)"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label108.Location = New System.Drawing.Point(272, 520)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(64, 16)
        Me.Label108.TabIndex = 312
        Me.Label108.Text = "edQu(kN)"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(200, 520)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(72, 16)
        Me.Label109.TabIndex = 318
        Me.Label109.Text = "Fe"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label111.Location = New System.Drawing.Point(72, 520)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(72, 16)
        Me.Label111.TabIndex = 316
        Me.Label111.Text = "Qw(kN)"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJty1
        '
        Me.lblJty1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJty1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJty1.Location = New System.Drawing.Point(400, 584)
        Me.lblJty1.Name = "lblJty1"
        Me.lblJty1.Size = New System.Drawing.Size(64, 16)
        Me.lblJty1.TabIndex = 267
        Me.lblJty1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJtx2
        '
        Me.lblJtx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJtx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJtx2.Location = New System.Drawing.Point(400, 536)
        Me.lblJtx2.Name = "lblJtx2"
        Me.lblJtx2.Size = New System.Drawing.Size(64, 16)
        Me.lblJtx2.TabIndex = 288
        Me.lblJtx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.Location = New System.Drawing.Point(400, 504)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(64, 16)
        Me.Label115.TabIndex = 293
        Me.Label115.Text = "上部構造"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJty2
        '
        Me.lblJty2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJty2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJty2.Location = New System.Drawing.Point(400, 552)
        Me.lblJty2.Name = "lblJty2"
        Me.lblJty2.Size = New System.Drawing.Size(64, 16)
        Me.lblJty2.TabIndex = 274
        Me.lblJty2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJtx1
        '
        Me.lblJtx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJtx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJtx1.Location = New System.Drawing.Point(400, 568)
        Me.lblJtx1.Name = "lblJtx1"
        Me.lblJtx1.Size = New System.Drawing.Size(64, 16)
        Me.lblJtx1.TabIndex = 295
        Me.lblJtx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label122.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label122.Location = New System.Drawing.Point(400, 520)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(64, 16)
        Me.Label122.TabIndex = 290
        Me.Label122.Text = "評点"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPreview
        '
        Me.btnPreview.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(768, 672)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(216, 32)
        Me.btnPreview.TabIndex = 263
        Me.btnPreview.Text = "印刷プレビュー ・ 印刷"
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(536, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 32)
        Me.Label23.TabIndex = 337
        Me.Label23.Text = "床面積"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(584, 152)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 32)
        Me.Label24.TabIndex = 338
        Me.Label24.Text = "必要耐力/床面積"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(648, 152)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 32)
        Me.Label25.TabIndex = 336
        Me.Label25.Text = "積雪用　　必要耐力"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(704, 152)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 32)
        Me.Label26.TabIndex = 334
        Me.Label26.Text = "地域係数Z"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(744, 152)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 32)
        Me.Label27.TabIndex = 335
        Me.Label27.Text = "軟弱地盤割増"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(792, 152)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 32)
        Me.Label28.TabIndex = 339
        Me.Label28.Text = "形状 割増"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(832, 152)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 32)
        Me.Label29.TabIndex = 343
        Me.Label29.Text = "混構造割増"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(880, 152)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 32)
        Me.Label31.TabIndex = 344
        Me.Label31.Text = "必要耐力Qr"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(488, 184)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 24)
        Me.Label34.TabIndex = 342
        Me.Label34.Text = "2F"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(488, 208)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 24)
        Me.Label35.TabIndex = 340
        Me.Label35.Text = "1F"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSnowVal
        '
        Me.lblSnowVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSnowVal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSnowVal.Location = New System.Drawing.Point(648, 184)
        Me.lblSnowVal.Name = "lblSnowVal"
        Me.lblSnowVal.Size = New System.Drawing.Size(56, 48)
        Me.lblSnowVal.TabIndex = 341
        Me.lblSnowVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltikei
        '
        Me.lbltikei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltikei.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltikei.Location = New System.Drawing.Point(704, 184)
        Me.lbltikei.Name = "lbltikei"
        Me.lbltikei.Size = New System.Drawing.Size(40, 48)
        Me.lbltikei.TabIndex = 326
        Me.lbltikei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJiban
        '
        Me.lblJiban.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJiban.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJiban.Location = New System.Drawing.Point(744, 184)
        Me.lblJiban.Name = "lblJiban"
        Me.lblJiban.Size = New System.Drawing.Size(48, 48)
        Me.lblJiban.TabIndex = 327
        Me.lblJiban.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKonStc
        '
        Me.lblKonStc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKonStc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKonStc.Location = New System.Drawing.Point(832, 184)
        Me.lblKonStc.Name = "lblKonStc"
        Me.lblKonStc.Size = New System.Drawing.Size(48, 48)
        Me.lblKonStc.TabIndex = 325
        Me.lblKonStc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSt2
        '
        Me.lblSt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSt2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSt2.Location = New System.Drawing.Point(584, 184)
        Me.lblSt2.Name = "lblSt2"
        Me.lblSt2.Size = New System.Drawing.Size(64, 24)
        Me.lblSt2.TabIndex = 323
        Me.lblSt2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblS2
        '
        Me.lblS2.BackColor = System.Drawing.SystemColors.Control
        Me.lblS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblS2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblS2.Location = New System.Drawing.Point(536, 184)
        Me.lblS2.Name = "lblS2"
        Me.lblS2.Size = New System.Drawing.Size(48, 24)
        Me.lblS2.TabIndex = 324
        Me.lblS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKeijou2
        '
        Me.lblKeijou2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKeijou2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKeijou2.Location = New System.Drawing.Point(792, 184)
        Me.lblKeijou2.Name = "lblKeijou2"
        Me.lblKeijou2.Size = New System.Drawing.Size(40, 24)
        Me.lblKeijou2.TabIndex = 328
        Me.lblKeijou2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQr2
        '
        Me.lblQr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQr2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQr2.Location = New System.Drawing.Point(880, 184)
        Me.lblQr2.Name = "lblQr2"
        Me.lblQr2.Size = New System.Drawing.Size(56, 24)
        Me.lblQr2.TabIndex = 332
        Me.lblQr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSt1
        '
        Me.lblSt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSt1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSt1.Location = New System.Drawing.Point(584, 208)
        Me.lblSt1.Name = "lblSt1"
        Me.lblSt1.Size = New System.Drawing.Size(64, 24)
        Me.lblSt1.TabIndex = 333
        Me.lblSt1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKeijou1
        '
        Me.lblKeijou1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKeijou1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKeijou1.Location = New System.Drawing.Point(792, 208)
        Me.lblKeijou1.Name = "lblKeijou1"
        Me.lblKeijou1.Size = New System.Drawing.Size(40, 24)
        Me.lblKeijou1.TabIndex = 331
        Me.lblKeijou1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQr1
        '
        Me.lblQr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQr1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQr1.Location = New System.Drawing.Point(880, 208)
        Me.lblQr1.Name = "lblQr1"
        Me.lblQr1.Size = New System.Drawing.Size(56, 24)
        Me.lblQr1.TabIndex = 329
        Me.lblQr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblS1
        '
        Me.lblS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblS1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblS1.Location = New System.Drawing.Point(536, 208)
        Me.lblS1.Name = "lblS1"
        Me.lblS1.Size = New System.Drawing.Size(48, 24)
        Me.lblS1.TabIndex = 330
        Me.lblS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(368, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 32)
        Me.Label7.TabIndex = 343
        Me.Label7.Text = "地盤　割増β"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(224, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 32)
        Me.Label11.TabIndex = 334
        Me.Label11.Text = "層せん断力分布係数Ai"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(168, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 32)
        Me.Label12.TabIndex = 336
        Me.Label12.Text = "振動特性係数Rt"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(104, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 32)
        Me.Label13.TabIndex = 338
        Me.Label13.Text = "地域係数Z"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(56, 152)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 32)
        Me.Label16.TabIndex = 337
        Me.Label16.Text = "支持　重量"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSijW1
        '
        Me.lblSijW1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSijW1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSijW1.Location = New System.Drawing.Point(56, 208)
        Me.lblSijW1.Name = "lblSijW1"
        Me.lblSijW1.Size = New System.Drawing.Size(48, 24)
        Me.lblSijW1.TabIndex = 330
        Me.lblSijW1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRt
        '
        Me.lblRt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRt.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRt.Location = New System.Drawing.Point(168, 184)
        Me.lblRt.Name = "lblRt"
        Me.lblRt.Size = New System.Drawing.Size(56, 48)
        Me.lblRt.TabIndex = 328
        Me.lblRt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSijW2
        '
        Me.lblSijW2.BackColor = System.Drawing.SystemColors.Control
        Me.lblSijW2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSijW2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSijW2.Location = New System.Drawing.Point(56, 184)
        Me.lblSijW2.Name = "lblSijW2"
        Me.lblSijW2.Size = New System.Drawing.Size(48, 24)
        Me.lblSijW2.TabIndex = 324
        Me.lblSijW2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZ
        '
        Me.lblZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZ.Location = New System.Drawing.Point(104, 184)
        Me.lblZ.Name = "lblZ"
        Me.lblZ.Size = New System.Drawing.Size(64, 48)
        Me.lblZ.TabIndex = 323
        Me.lblZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.Location = New System.Drawing.Point(8, 208)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(48, 24)
        Me.Label68.TabIndex = 340
        Me.Label68.Text = "1F"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(8, 184)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(48, 24)
        Me.Label69.TabIndex = 342
        Me.Label69.Text = "2F"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(296, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 32)
        Me.Label9.TabIndex = 334
        Me.Label9.Text = "標準せん断力係数Co"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(416, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 32)
        Me.Label10.TabIndex = 344
        Me.Label10.Text = "必要耐力Qr"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAi2
        '
        Me.lblAi2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAi2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAi2.Location = New System.Drawing.Point(224, 184)
        Me.lblAi2.Name = "lblAi2"
        Me.lblAi2.Size = New System.Drawing.Size(72, 24)
        Me.lblAi2.TabIndex = 328
        Me.lblAi2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAi1
        '
        Me.lblAi1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAi1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAi1.Location = New System.Drawing.Point(224, 208)
        Me.lblAi1.Name = "lblAi1"
        Me.lblAi1.Size = New System.Drawing.Size(72, 24)
        Me.lblAi1.TabIndex = 331
        Me.lblAi1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCo
        '
        Me.lblCo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCo.Location = New System.Drawing.Point(296, 184)
        Me.lblCo.Name = "lblCo"
        Me.lblCo.Size = New System.Drawing.Size(72, 48)
        Me.lblCo.TabIndex = 328
        Me.lblCo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJibanB
        '
        Me.lblJibanB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJibanB.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJibanB.Location = New System.Drawing.Point(368, 184)
        Me.lblJibanB.Name = "lblJibanB"
        Me.lblJibanB.Size = New System.Drawing.Size(48, 48)
        Me.lblJibanB.TabIndex = 328
        Me.lblJibanB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJQr1
        '
        Me.lblJQr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJQr1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQr1.Location = New System.Drawing.Point(416, 208)
        Me.lblJQr1.Name = "lblJQr1"
        Me.lblJQr1.Size = New System.Drawing.Size(56, 24)
        Me.lblJQr1.TabIndex = 331
        Me.lblJQr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJQr2
        '
        Me.lblJQr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJQr2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQr2.Location = New System.Drawing.Point(416, 184)
        Me.lblJQr2.Name = "lblJQr2"
        Me.lblJQr2.Size = New System.Drawing.Size(56, 24)
        Me.lblJQr2.TabIndex = 328
        Me.lblJQr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKijun
        '
        Me.lblKijun.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblKijun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKijun.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKijun.Location = New System.Drawing.Point(8, 152)
        Me.lblKijun.Name = "lblKijun"
        Me.lblKijun.Size = New System.Drawing.Size(48, 32)
        Me.lblKijun.TabIndex = 342
        Me.lblKijun.Text = "基準法準拠"
        Me.lblKijun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRyaku
        '
        Me.lblRyaku.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRyaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRyaku.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRyaku.Location = New System.Drawing.Point(488, 152)
        Me.lblRyaku.Name = "lblRyaku"
        Me.lblRyaku.Size = New System.Drawing.Size(48, 32)
        Me.lblRyaku.TabIndex = 342
        Me.lblRyaku.Text = "略算　方式"
        Me.lblRyaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 248)
        Me.Label6.Name = "Label6"
    End Sub

#End Region

End Class
