Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Object

Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナによって生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'Label79
        '
        Me.Label79.Size = New System.Drawing.Size(88, 32)
        Me.Label79.TabIndex = 244
        Me.Label79.Text = "剛心位置"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSy2
        '
        Me.lblSy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSy2.Location = New System.Drawing.Point(640, 424)
        Me.lblSy2.Name = "lblSy2"
        Me.lblSy2.Size = New System.Drawing.Size(64, 16)
        Me.lblSy2.TabIndex = 204
        Me.lblSy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSx1
        '
        Me.lblSx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSx1.Location = New System.Drawing.Point(640, 440)
        Me.lblSx1.Name = "lblSx1"
        Me.lblSx1.Size = New System.Drawing.Size(64, 16)
        Me.lblSx1.TabIndex = 243
        Me.lblSx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSy1
        '
        Me.lblSy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSy1.Location = New System.Drawing.Point(640, 456)
        Me.lblSy1.Name = "lblSy1"
        Me.lblSy1.Size = New System.Drawing.Size(64, 16)
        Me.lblSy1.TabIndex = 201
        Me.lblSy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSx2
        '
        Me.lblSx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSx2.Location = New System.Drawing.Point(640, 408)
        Me.lblSx2.Name = "lblSx2"
        Me.lblSx2.Size = New System.Drawing.Size(64, 16)
        Me.lblSx2.TabIndex = 242
        Me.lblSx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblex2
        '
        Me.lblex2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblex2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblex2.Location = New System.Drawing.Point(728, 408)
        Me.lblex2.Name = "lblex2"
        Me.lblex2.Size = New System.Drawing.Size(48, 16)
        Me.lblex2.TabIndex = 233
        Me.lblex2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbley2
        '
        Me.lbley2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbley2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbley2.Location = New System.Drawing.Point(728, 424)
        Me.lbley2.Name = "lbley2"
        Me.lbley2.Size = New System.Drawing.Size(48, 16)
        Me.lbley2.TabIndex = 192
        Me.lbley2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblex1
        '
        Me.lblex1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblex1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblex1.Location = New System.Drawing.Point(728, 440)
        Me.lblex1.Name = "lblex1"
        Me.lblex1.Size = New System.Drawing.Size(48, 16)
        Me.lblex1.TabIndex = 232
        Me.lblex1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbley1
        '
        Me.lbley1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbley1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbley1.Location = New System.Drawing.Point(728, 456)
        Me.lbley1.Name = "lbley1"
        Me.lbley1.Size = New System.Drawing.Size(48, 16)
        Me.lbley1.TabIndex = 193
        Me.lbley1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.Location = New System.Drawing.Point(704, 376)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(72, 32)
        Me.Label89.TabIndex = 237
        Me.Label89.Text = "偏心距離"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(776, 376)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(72, 32)
        Me.Label90.TabIndex = 236
        Me.Label90.Text = "ねじれ剛性"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblky2
        '
        Me.lblky2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblky2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblky2.Location = New System.Drawing.Point(800, 424)
        Me.lblky2.Name = "lblky2"
        Me.lblky2.Size = New System.Drawing.Size(48, 16)
        Me.lblky2.TabIndex = 194
        Me.lblky2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblkx1
        '
        Me.lblkx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblkx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkx1.Location = New System.Drawing.Point(800, 440)
        Me.lblkx1.Name = "lblkx1"
        Me.lblkx1.Size = New System.Drawing.Size(48, 16)
        Me.lblkx1.TabIndex = 235
        Me.lblkx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblky1
        '
        Me.lblky1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblky1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblky1.Location = New System.Drawing.Point(800, 456)
        Me.lblky1.Name = "lblky1"
        Me.lblky1.Size = New System.Drawing.Size(48, 16)
        Me.lblky1.TabIndex = 191
        Me.lblky1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblkx2
        '
        Me.lblkx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblkx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkx2.Location = New System.Drawing.Point(800, 408)
        Me.lblkx2.Name = "lblkx2"
        Me.lblkx2.Size = New System.Drawing.Size(48, 16)
        Me.lblkx2.TabIndex = 254
        Me.lblkx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblrex2
        '
        Me.lblrex2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblrex2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblrex2.Location = New System.Drawing.Point(872, 408)
        Me.lblrex2.Name = "lblrex2"
        Me.lblrex2.Size = New System.Drawing.Size(48, 16)
        Me.lblrex2.TabIndex = 253
        Me.lblrex2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblrey1
        '
        Me.lblrey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblrey1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblrey1.Location = New System.Drawing.Point(872, 456)
        Me.lblrey1.Name = "lblrey1"
        Me.lblrey1.Size = New System.Drawing.Size(48, 16)
        Me.lblrey1.TabIndex = 198
        Me.lblrey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblrex1
        '
        Me.lblrex1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblrex1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblrex1.Location = New System.Drawing.Point(872, 440)
        Me.lblrex1.Name = "lblrex1"
        Me.lblrex1.Size = New System.Drawing.Size(48, 16)
        Me.lblrex1.TabIndex = 252
        Me.lblrex1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblrey2
        '
        Me.lblrey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblrey2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblrey2.Location = New System.Drawing.Point(872, 424)
        Me.lblrey2.Name = "lblrey2"
        Me.lblrey2.Size = New System.Drawing.Size(48, 16)
        Me.lblrey2.TabIndex = 199
        Me.lblrey2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.Location = New System.Drawing.Point(848, 376)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(72, 32)
        Me.Label105.TabIndex = 257
        Me.Label105.Text = "弾力半径"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblhenx1
        '
        Me.lblhenx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblhenx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblhenx1.Location = New System.Drawing.Point(944, 440)
        Me.lblhenx1.Name = "lblhenx1"
        Me.lblhenx1.Size = New System.Drawing.Size(48, 16)
        Me.lblhenx1.TabIndex = 256
        Me.lblhenx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblheny2
        '
        Me.lblheny2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblheny2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblheny2.Location = New System.Drawing.Point(944, 424)
        Me.lblheny2.Name = "lblheny2"
        Me.lblheny2.Size = New System.Drawing.Size(48, 16)
        Me.lblheny2.TabIndex = 200
        Me.lblheny2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label110.Location = New System.Drawing.Point(920, 376)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(72, 32)
        Me.Label110.TabIndex = 255
        Me.Label110.Text = "偏心率"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblhenx2
        '
        Me.lblhenx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblhenx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblhenx2.Location = New System.Drawing.Point(944, 408)
        Me.lblhenx2.Name = "lblhenx2"
        Me.lblhenx2.Size = New System.Drawing.Size(48, 16)
        Me.lblhenx2.TabIndex = 251
        Me.lblhenx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblheny1
        '
        Me.lblheny1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblheny1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblheny1.Location = New System.Drawing.Point(944, 456)
        Me.lblheny1.Name = "lblheny1"
        Me.lblheny1.Size = New System.Drawing.Size(48, 16)
        Me.lblheny1.TabIndex = 195
        Me.lblheny1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label131
        '
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label131.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label131.Location = New System.Drawing.Point(512, 376)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(32, 32)
        Me.Label131.TabIndex = 250
        Me.Label131.Text = "方向"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label132.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label132.Location = New System.Drawing.Point(512, 408)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(32, 16)
        Me.Label132.TabIndex = 249
        Me.Label132.Text = "X"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label133
        '
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label133.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label133.Location = New System.Drawing.Point(512, 424)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(32, 16)
        Me.Label133.TabIndex = 248
        Me.Label133.Text = "Y"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label134.Location = New System.Drawing.Point(512, 440)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(32, 16)
        Me.Label134.TabIndex = 231
        Me.Label134.Text = "X"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label135.Location = New System.Drawing.Point(512, 456)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(32, 16)
        Me.Label135.TabIndex = 210
        Me.Label135.Text = "Y"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(616, 456)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(24, 16)
        Me.Label41.TabIndex = 207
        Me.Label41.Text = "Sy"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(616, 408)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(24, 16)
        Me.Label43.TabIndex = 205
        Me.Label43.Text = "Sx"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(704, 408)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 16)
        Me.Label51.TabIndex = 209
        Me.Label51.Text = "lex"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(704, 424)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(24, 16)
        Me.Label53.TabIndex = 208
        Me.Label53.Text = "ley"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(776, 424)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(24, 16)
        Me.Label57.TabIndex = 225
        Me.Label57.Text = "Ky"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(776, 408)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 16)
        Me.Label58.TabIndex = 227
        Me.Label58.Text = "Kx"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(848, 424)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(24, 16)
        Me.Label78.TabIndex = 230
        Me.Label78.Text = "rey"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(848, 408)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(24, 16)
        Me.Label80.TabIndex = 228
        Me.Label80.Text = "rex"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(704, 440)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(24, 16)
        Me.Label54.TabIndex = 219
        Me.Label54.Text = "lex"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(704, 456)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 16)
        Me.Label55.TabIndex = 218
        Me.Label55.Text = "ley"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(920, 424)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(24, 16)
        Me.Label84.TabIndex = 223
        Me.Label84.Text = "Rey"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(920, 408)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(24, 16)
        Me.Label85.TabIndex = 221
        Me.Label85.Text = "Rex"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(616, 424)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(24, 16)
        Me.Label44.TabIndex = 222
        Me.Label44.Text = "Sy"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(616, 440)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(24, 16)
        Me.Label45.TabIndex = 220
        Me.Label45.Text = "Sx"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(776, 456)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(24, 16)
        Me.Label59.TabIndex = 217
        Me.Label59.Text = "Ky"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(776, 440)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(24, 16)
        Me.Label61.TabIndex = 229
        Me.Label61.Text = "Kx"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(848, 456)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(24, 16)
        Me.Label82.TabIndex = 224
        Me.Label82.Text = "rey"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(848, 440)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(24, 16)
        Me.Label83.TabIndex = 226
        Me.Label83.Text = "rex"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(920, 456)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(24, 16)
        Me.Label87.TabIndex = 214
        Me.Label87.Text = "Rey"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.Location = New System.Drawing.Point(920, 440)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(24, 16)
        Me.Label91.TabIndex = 211
        Me.Label91.Text = "Rex"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPx2
        '
        Me.lblJPx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJPx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPx2.Location = New System.Drawing.Point(72, 536)
        Me.lblJPx2.Name = "lblJPx2"
        Me.lblJPx2.Size = New System.Drawing.Size(72, 16)
        Me.lblJPx2.TabIndex = 297
        Me.lblJPx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPy2
        '
        Me.lblJPy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJPy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPy2.Location = New System.Drawing.Point(72, 552)
        Me.lblJPy2.Name = "lblJPy2"
        Me.lblJPy2.Size = New System.Drawing.Size(72, 16)
        Me.lblJPy2.TabIndex = 279
        Me.lblJPy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPx1
        '
        Me.lblJPx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJPx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPx1.Location = New System.Drawing.Point(72, 568)
        Me.lblJPx1.Name = "lblJPx1"
        Me.lblJPx1.Size = New System.Drawing.Size(72, 16)
        Me.lblJPx1.TabIndex = 304
        Me.lblJPx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPy1
        '
        Me.lblJPy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJPy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPy1.Location = New System.Drawing.Point(72, 584)
        Me.lblJPy1.Name = "lblJPy1"
        Me.lblJPy1.Size = New System.Drawing.Size(72, 16)
        Me.lblJPy1.TabIndex = 276
        Me.lblJPy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(8, 568)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(32, 32)
        Me.Label46.TabIndex = 264
        Me.Label46.Text = "1F"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(72, 504)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(72, 16)
        Me.Label48.TabIndex = 317
        Me.Label48.Text = "壁・柱耐力計"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(144, 504)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 16)
        Me.Label49.TabIndex = 307
        Me.Label49.Text = "剛性率"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJFy2
        '
        Me.lblJFy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJFy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJFy2.Location = New System.Drawing.Point(144, 552)
        Me.lblJFy2.Name = "lblJFy2"
        Me.lblJFy2.Size = New System.Drawing.Size(56, 16)
        Me.lblJFy2.TabIndex = 275
        Me.lblJFy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJFx1
        '
        Me.lblJFx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJFx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJFx1.Location = New System.Drawing.Point(144, 568)
        Me.lblJFx1.Name = "lblJFx1"
        Me.lblJFx1.Size = New System.Drawing.Size(56, 16)
        Me.lblJFx1.TabIndex = 310
        Me.lblJFx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJFy1
        '
        Me.lblJFy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJFy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJFy1.Location = New System.Drawing.Point(144, 584)
        Me.lblJFy1.Name = "lblJFy1"
        Me.lblJFy1.Size = New System.Drawing.Size(56, 16)
        Me.lblJFy1.TabIndex = 269
        Me.lblJFy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJFx2
        '
        Me.lblJFx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJFx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJFx2.Location = New System.Drawing.Point(144, 536)
        Me.lblJFx2.Name = "lblJFx2"
        Me.lblJFx2.Size = New System.Drawing.Size(56, 16)
        Me.lblJFx2.TabIndex = 311
        Me.lblJFx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(8, 536)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(32, 32)
        Me.Label56.TabIndex = 265
        Me.Label56.Text = "2F"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJEx2
        '
        Me.lblJEx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJEx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJEx2.Location = New System.Drawing.Point(200, 536)
        Me.lblJEx2.Name = "lblJEx2"
        Me.lblJEx2.Size = New System.Drawing.Size(72, 16)
        Me.lblJEx2.TabIndex = 309
        Me.lblJEx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJEy1
        '
        Me.lblJEy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJEy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJEy1.Location = New System.Drawing.Point(200, 584)
        Me.lblJEy1.Name = "lblJEy1"
        Me.lblJEy1.Size = New System.Drawing.Size(72, 16)
        Me.lblJEy1.TabIndex = 266
        Me.lblJEy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJEx1
        '
        Me.lblJEx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJEx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJEx1.Location = New System.Drawing.Point(200, 568)
        Me.lblJEx1.Name = "lblJEx1"
        Me.lblJEx1.Size = New System.Drawing.Size(72, 16)
        Me.lblJEx1.TabIndex = 308
        Me.lblJEx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJEy2
        '
        Me.lblJEy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJEy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJEy2.Location = New System.Drawing.Point(200, 552)
        Me.lblJEy2.Name = "lblJEy2"
        Me.lblJEy2.Size = New System.Drawing.Size(72, 16)
        Me.lblJEy2.TabIndex = 270
        Me.lblJEy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(200, 504)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(72, 16)
        Me.Label77.TabIndex = 319
        Me.Label77.Text = "低減係数"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPdx1
        '
        Me.lblJPdx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJPdx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPdx1.Location = New System.Drawing.Point(272, 568)
        Me.lblJPdx1.Name = "lblJPdx1"
        Me.lblJPdx1.Size = New System.Drawing.Size(64, 16)
        Me.lblJPdx1.TabIndex = 315
        Me.lblJPdx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPdy2
        '
        Me.lblJPdy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJPdy2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPdy2.Location = New System.Drawing.Point(272, 552)
        Me.lblJPdy2.Name = "lblJPdy2"
        Me.lblJPdy2.Size = New System.Drawing.Size(64, 16)
        Me.lblJPdy2.TabIndex = 272
        Me.lblJPdy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(272, 504)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(64, 16)
        Me.Label81.TabIndex = 313
        Me.Label81.Text = "保有耐力"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPdx2
        '
        Me.lblJPdx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJPdx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPdx2.Location = New System.Drawing.Point(272, 536)
        Me.lblJPdx2.Name = "lblJPdx2"
        Me.lblJPdx2.Size = New System.Drawing.Size(64, 16)
        Me.lblJPdx2.TabIndex = 314
        Me.lblJPdx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJPdy1
        '
        Me.lblJPdy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJPdy1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJPdy1.Location = New System.Drawing.Point(272, 584)
        Me.lblJPdy1.Name = "lblJPdy1"
        Me.lblJPdy1.Size = New System.Drawing.Size(64, 16)
        Me.lblJPdy1.TabIndex = 271
        Me.lblJPdy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQrx1
        '
        Me.lblJQrx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJQrx1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQrx1.Location = New System.Drawing.Point(336, 568)
        Me.lblJQrx1.Name = "lblJQrx1"
        Me.lblJQrx1.Size = New System.Drawing.Size(64, 16)
        Me.lblJQrx1.TabIndex = 294
        Me.lblJQrx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQry2
        '
        Me.lblJQry2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJQry2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQry2.Location = New System.Drawing.Point(336, 552)
        Me.lblJQry2.Name = "lblJQry2"
        Me.lblJQry2.Size = New System.Drawing.Size(64, 16)
        Me.lblJQry2.TabIndex = 273
        Me.lblJQry2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(336, 504)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(64, 16)
        Me.Label86.TabIndex = 292
        Me.Label86.Text = "必要耐力"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQrx2
        '
        Me.lblJQrx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJQrx2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQrx2.Location = New System.Drawing.Point(336, 536)
        Me.lblJQrx2.Name = "lblJQrx2"
        Me.lblJQrx2.Size = New System.Drawing.Size(64, 16)
        Me.lblJQrx2.TabIndex = 287
        Me.lblJQrx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJQry1
        '
        Me.lblJQry1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJQry1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJQry1.Location = New System.Drawing.Point(336, 584)
        Me.lblJQry1.Name = "lblJQry1"
        Me.lblJQry1.Size = New System.Drawing.Size(64, 16)
        Me.lblJQry1.TabIndex = 268
        Me.lblJQry1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(40, 504)
        Me.Label92.Name = "Label92"
    End Sub

#End Region

End Class
