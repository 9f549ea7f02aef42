' Writes the required-strength and eccentricity/stiffness report sheets by copying values into
' fixed Excel cells through setDatatoCell. Figures come from the module-level tINFOS and
' needTINFO, label text from the SfrmReport passed in, and table rows from its Hdt01/Hdt02 tables
' and the flSINFO_1, flTRSINFO_1 and flTRSINFO_2 arrays, which must be filled before these writers
' run. Each writer fills the storey 2 cells only when tINFOS.FlCnt is above zero, so single-storey
' buildings leave those cells unwritten; storey 1 cells are always written. Some figures are
' computed here rather than read from the form: load times area, and triangle areas by Heron's
' formula with their first moments. Every writer catches any exception, logs it through
' C_Trace.LogOut and returns False, and cells written before the failure stay in place.
Partial Module M_Seimitsu

    '情報格納

    '********************************************************************************
    '   機能:   必要耐力書式データ出力
    '   引数:   (I )xlSheet  EXCELのWorkSheet
    '           (I )repFrm   populateの入った帳票作成本体クラス
    '   戻値:   成功/失敗フラグ  
    '   機能説明：必要耐力計算書の入力データをEXCELシートに出力する。
    '   備考:   
    '********************************************************************************
    Private Function outNeedT_Ken_Data( _
                            ByVal xlSheet As Excel.Worksheet, _
                            ByVal repFrm As SfrmReport) As Boolean

        ' needT2 is assigned only inside the If below, so it stays 0 when FlCnt is 0. needT1 then
        ' equals needTAll, and the storey 2 products are never written.
        Dim needT2 As Decimal

        Try

            ' The total area is the first-storey value plus its extra part, and storey 2's area is
            ' subtracted from it to get storey 1's own area. For example, S1 80, S1_ex 5, S2 40
            ' and S2_ex 0 give needTAll 85, needT2 40 and needT1 45.
            Dim needTAll As Decimal = needTINFO.S1 + needTINFO.S1_ex

            If tINFOS.FlCnt > 0 Then
                needT2 = needTINFO.S2 + needTINFO.S2_ex
            End If

            Dim needT1 As Decimal = needTAll - needT2

            '２階必要耐力
            If tINFOS.FlCnt > 0 Then
                ' Row 10 is storey 2 and row 11 is storey 1. Both rows show the same unit weights
                ' from tINFOS; FlCnt only decides whether row 10 is filled.
                Call setDatatoCell(xlSheet, 10, 5, CStr(tINFOS.YaneJ), False)
                Call setDatatoCell(xlSheet, 10, 8, CStr(tINFOS.GaihekiJ), False)
                Call setDatatoCell(xlSheet, 10, 11, CStr(tINFOS.NaihekiJ), False)
                Call setDatatoCell(xlSheet, 10, 14, CStr(tINFOS.YukaJ), False)
                Call setDatatoCell(xlSheet, 10, 17, CStr(tINFOS.SekisaiJ), False)

                ' Columns 24, 27 and 31 group the five weights into three: roof alone, exterior
                ' plus interior wall (GaihekiJ + NaihekiJ), and YukaJ plus SekisaiJ.
                Call setDatatoCell(xlSheet, 10, 24, CStr(tINFOS.YaneJ), False)
                Call setDatatoCell(xlSheet, 10, 27, CStr(tINFOS.GaihekiJ + tINFOS.NaihekiJ), False)
                Call setDatatoCell(xlSheet, 10, 31, CStr(tINFOS.YukaJ + tINFOS.SekisaiJ), False)
            End If
            '１階(全部)必要耐力
            Call setDatatoCell(xlSheet, 11, 5, CStr(tINFOS.YaneJ), False)
            Call setDatatoCell(xlSheet, 11, 8, CStr(tINFOS.GaihekiJ), False)
            Call setDatatoCell(xlSheet, 11, 11, CStr(tINFOS.NaihekiJ), False)
            Call setDatatoCell(xlSheet, 11, 14, CStr(tINFOS.YukaJ), False)
            Call setDatatoCell(xlSheet, 11, 17, CStr(tINFOS.SekisaiJ), False)

            Call setDatatoCell(xlSheet, 11, 24, CStr(tINFOS.YaneJ), False)
            Call setDatatoCell(xlSheet, 11, 27, CStr(tINFOS.GaihekiJ + tINFOS.NaihekiJ), False)
            Call setDatatoCell(xlSheet, 11, 31, CStr(tINFOS.YukaJ + tINFOS.SekisaiJ), False)

            '雪重量（2階用）     屋根重量   雪重量   床面積 面積×雪重量
            If tINFOS.FlCnt > 0 Then
                ' Column 20 is (roof weight + snow value) × storey 2 area. For example, YaneJ 0.9,
                ' SnowVal 0.6 and an area of 40 give 60.
                Call setDatatoCell(xlSheet, 26, 5, CStr(tINFOS.YaneJ), False)
                Call setDatatoCell(xlSheet, 26, 10, CStr(tINFOS.SnowVal), False)
                Call setDatatoCell(xlSheet, 26, 15, CStr(needT2), False)
                Call setDatatoCell(xlSheet, 26, 20, CStr((tINFOS.YaneJ + tINFOS.SnowVal) * needT2), False)

            End If
            '雪重量（1階部分）           屋根重量   雪重量   床面積 面積×雪重量
            Call setDatatoCell(xlSheet, 27, 5, CStr(tINFOS.YaneJ), False)
            Call setDatatoCell(xlSheet, 27, 10, CStr(tINFOS.SnowVal), False)
            Call setDatatoCell(xlSheet, 27, 15, CStr(needT1), False)
            Call setDatatoCell(xlSheet, 27, 20, CStr((tINFOS.YaneJ + tINFOS.SnowVal) * needT1), False)

            '係数 2階計算
            If tINFOS.FlCnt > 0 Then
                ' Rows 33 and 34 receive identical values, both using getKeijou(2). Column 21 is
                ' half the combined wall weight × the coefficient × the storey 2 area; for
                ' example, walls 1.2, coefficient 1.5 and area 40 give 0.6 × 1.5 × 40 = 36.
                Call setDatatoCell(xlSheet, 33, 5, CStr(tINFOS.GaihekiJ + tINFOS.NaihekiJ), False)
                Call setDatatoCell(xlSheet, 33, 11, CStr(getKeijou(2)), False)
                Call setDatatoCell(xlSheet, 33, 16, CStr(needT2), False)
                Call setDatatoCell(xlSheet, 33, 21, CStr(((tINFOS.GaihekiJ + tINFOS.NaihekiJ) / 2) * getKeijou(2) * needT2), False)

                Call setDatatoCell(xlSheet, 34, 5, CStr(tINFOS.GaihekiJ + tINFOS.NaihekiJ), False)
                Call setDatatoCell(xlSheet, 34, 11, CStr(getKeijou(2)), False)
                Call setDatatoCell(xlSheet, 34, 16, CStr(needT2), False)
                Call setDatatoCell(xlSheet, 34, 21, CStr(((tINFOS.GaihekiJ + tINFOS.NaihekiJ) / 2) * getKeijou(2) * needT2), False)

            End If
            '係数 1階計算
            Call setDatatoCell(xlSheet, 35, 5, CStr(tINFOS.GaihekiJ + tINFOS.NaihekiJ), False)
            Call setDatatoCell(xlSheet, 35, 11, CStr(getKeijou(1)), False)
            Call setDatatoCell(xlSheet, 35, 16, CStr(needTAll), False)
            Call setDatatoCell(xlSheet, 35, 21, CStr(((tINFOS.GaihekiJ + tINFOS.NaihekiJ) / 2) * getKeijou(1) * needTAll), False)

            '積雪重量 雪の重量（建物用）
            '積雪（２階用）
            If tINFOS.FlCnt > 0 Then
                ' Column 16 is YukaJ plus SekisaiJ multiplied by the storey 2 area. For example,
                ' 0.5 + 0.3 with an area of 40 gives 32.
                Call setDatatoCell(xlSheet, 41, 4, CStr(tINFOS.YukaJ + tINFOS.SekisaiJ), False)
                Call setDatatoCell(xlSheet, 41, 11, CStr(needT2), False)
                Call setDatatoCell(xlSheet, 41, 16, CStr((tINFOS.YukaJ + tINFOS.SekisaiJ) * needT2), False)
            End If

            '積雪（２階用）
            If tINFOS.FlCnt > 0 Then
                Call setDatatoCell(xlSheet, 46, 4, CStr(tINFOS.KaiH2), False)
            End If
            '積雪（１階用）
            Call setDatatoCell(xlSheet, 47, 4, CStr(tINFOS.KaiH1), False)

            ' h and T are copied as already-formatted label text from the form; they are not
            ' recalculated here.
            Call setDatatoCell(xlSheet, 46, 7, repFrm.lblh.Text, False)
            Call setDatatoCell(xlSheet, 46, 12, repFrm.lblT.Text, False)
            '地盤安全率fは場所によって異なる
            Select Case tINFOS.Jiban
                Case 0
                    Call setDatatoCell(xlSheet, 46, 15, "0.4", False)
                Case 1
                    Call setDatatoCell(xlSheet, 46, 15, "0.6", False)
                Case 2
                    Call setDatatoCell(xlSheet, 46, 15, "0.8", False)
            End Select

            '２階
            If tINFOS.FlCnt > 0 Then
                Call setDatatoCell(xlSheet, 46, 26, repFrm.lblSijW2.Text, False)
                Call setDatatoCell(xlSheet, 46, 30, repFrm.lblAlfa.Text, False)
                Call setDatatoCell(xlSheet, 46, 33, repFrm.lblAi2.Text, False)
            End If

            '１階
            Call setDatatoCell(xlSheet, 47, 26, repFrm.lblSijW1.Text, False)
            ' Storey 1 columns 30 and 33 are fixed at 1.0, while storey 2 takes its values from
            ' lblAlfa and lblAi2.
            Call setDatatoCell(xlSheet, 47, 30, "1.0", False)
            Call setDatatoCell(xlSheet, 47, 33, "1.0", False)


            '鉛直 2階
            If tINFOS.FlCnt > 0 Then '2階存在するとき
                Call setDatatoCell(xlSheet, 54, 4, repFrm.lblSijW2.Text, False)
                Call setDatatoCell(xlSheet, 54, 16, repFrm.lblAi2.Text, False)
                Call setDatatoCell(xlSheet, 54, 31, repFrm.lblJQr2.Text, False)
            End If

            '鉛直 1階
            Call setDatatoCell(xlSheet, 56, 4, repFrm.lblSijW1.Text, False)

            'Ｚ=
            Call setDatatoCell(xlSheet, 54, 8, repFrm.lblZ.Text, False)
            '最上階からの合計
            Call setDatatoCell(xlSheet, 54, 12, repFrm.lblRt.Text, False)
            ' Row 54 also carries values used by both storeys (Z, Rt, Co and lblJibanB), and row
            ' 56 is storey 1. These shared row 54 cells are written even when FlCnt is 0.
            Call setDatatoCell(xlSheet, 56, 16, repFrm.lblAi1.Text, False)
            'Ｃo=
            Call setDatatoCell(xlSheet, 54, 21, repFrm.lblCo.Text, False)
            '基礎Ｂo　標準震度
            Call setDatatoCell(xlSheet, 54, 27, repFrm.lblJibanB.Text, False)

            '鉛直 1階
            Call setDatatoCell(xlSheet, 56, 31, repFrm.lblJQr1.Text, False)

        Catch ex As Exception
            ' An exception from any write ends the method here. Cells already set stay filled, so
            ' a False result can come with a partly written sheet.
            C_Trace.LogOut("ER", "必要耐力出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True

    End Function

    '********************************************************************************
    '   機能:   必要耐力書式データ出力
    '   引数:   (I )xlSheet  EXCELのWorkSheet
    '           (I )repFrm   populateの入った帳票作成本体クラス
    '   戻値:   成功/失敗フラグ  
    '   機能説明：必要耐力計算書（略）の入力データをEXCELシートに出力する。
    '   備考:   
    '********************************************************************************
    Private Function outNeedT_Ryaku_Data( _
                            ByVal xlSheet As Excel.Worksheet, _
                            ByVal repFrm As SfrmReport) As Boolean

        Dim needT2 As Decimal

        Try

            ' Here needT1 is the full first-storey area S1 + S1_ex and is not reduced by needT2 as
            ' in outNeedT_Ken_Data. For a two-storey building the two reports therefore show
            ' different storey 1 areas.
            Dim needT1 As Decimal = needTINFO.S1 + needTINFO.S1_ex

            If tINFOS.FlCnt > 0 Then
                needT2 = needTINFO.S2 + needTINFO.S2_ex
            End If

            '面積
            If tINFOS.FlCnt > 0 Then
                ' Row 11 is storey 2 and row 12 is storey 1. Each row gets the area plus the
                ' constant, K and St labels in columns 15, 20 and 23.
                Call setDatatoCell(xlSheet, 11, 4, CStr(needT2), False)
                Call setDatatoCell(xlSheet, 11, 15, repFrm.lblteisuu2.Text, False)
                Call setDatatoCell(xlSheet, 11, 20, repFrm.lblK2.Text, False)
                Call setDatatoCell(xlSheet, 11, 23, repFrm.lblSt2.Text, False)

            End If
            Call setDatatoCell(xlSheet, 12, 4, CStr(needT1), False)
            Call setDatatoCell(xlSheet, 12, 15, repFrm.lblteisuu1.Text, False)
            Call setDatatoCell(xlSheet, 12, 20, repFrm.lblK1.Text, False)
            Call setDatatoCell(xlSheet, 12, 23, repFrm.lblSt1.Text, False)

            ' Siyou chooses the weight-class text, and values other than 0, 1 and 2 leave the cell
            ' unwritten. This cell sits in row 11 but is written whatever FlCnt is, as are columns
            ' 10 and 12 after it.
            If tINFOS.Siyou = 0 Then
                Call setDatatoCell(xlSheet, 11, 7, "軽い", False)
            ElseIf tINFOS.Siyou = 1 Then
                Call setDatatoCell(xlSheet, 11, 7, "重い", False)
            ElseIf tINFOS.Siyou = 2 Then
                Call setDatatoCell(xlSheet, 11, 7, "非常に重い", False)
            End If
            Call setDatatoCell(xlSheet, 11, 10, repFrm.lblRf1.Text, False)
            Call setDatatoCell(xlSheet, 11, 12, CStr(tINFOS.TiikiZ), False)

            '雪重量
            '２階
            If tINFOS.FlCnt > 0 Then
                ' Row 20 is storey 2 and row 22 is storey 1, with area, St, the Keijou label and
                ' Qr in columns 4, 8, 24 and 32.
                Call setDatatoCell(xlSheet, 20, 4, CStr(needT2), False)
                Call setDatatoCell(xlSheet, 20, 8, repFrm.lblSt2.Text, False)
                Call setDatatoCell(xlSheet, 20, 24, repFrm.lblKeijou2.Text, False)
                Call setDatatoCell(xlSheet, 20, 32, repFrm.lblQr2.Text, False)
            End If

            '１階
            Call setDatatoCell(xlSheet, 22, 4, CStr(needT1), False)
            Call setDatatoCell(xlSheet, 22, 8, repFrm.lblSt1.Text, False)
            Call setDatatoCell(xlSheet, 22, 24, repFrm.lblKeijou1.Text, False)
            Call setDatatoCell(xlSheet, 22, 32, repFrm.lblQr1.Text, False)

            '地震,風
            Call setDatatoCell(xlSheet, 20, 12, repFrm.lblSnowVal.Text, False)
            ' The snow, terrain, ground and lblKonStc labels go into row 20 whatever FlCnt is,
            ' sitting between the storey 2 cells of that row.
            Call setDatatoCell(xlSheet, 20, 16, repFrm.lbltikei.Text, False)
            Call setDatatoCell(xlSheet, 20, 20, repFrm.lblJiban.Text, False)
            Call setDatatoCell(xlSheet, 20, 28, repFrm.lblKonStc.Text, False)

        Catch ex As Exception
            C_Trace.LogOut("ER", "必要耐力出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True

    End Function

    '********************************************************************************
    '   機能:   偏心率・剛性率検討
    '   引数:   (I )xlSheet  EXCELのWorkSheet
    '           (I )repFrm   populateの入った帳票作成本体クラス
    '   戻値:   成功/失敗フラグ  
    '   機能説明：偏心率・剛性率検討書の入力データをEXCELシートに出力する。
    '   備考:   
    '********************************************************************************
    Private Function outHensin1_Data( _
                            ByVal xlSheet As Excel.Worksheet, _
                            ByVal repFrm As SfrmReport) As Boolean

        ''重心の配列を使い面積を出す
        Dim b, c, d, s, p As Decimal
        ' These scratch values are shared by the storey 1 and storey 2 triangle loops, and each
        ' iteration overwrites all of them before use.
        Dim x1, x2, x3, y1, y2, y3 As Decimal
        Dim i, rr1 As Integer

        Try

            ' Rows 7–8 hold storey 2 X and Y, and rows 9–10 hold storey 1, in the same columns: 6
            ' Qr, 11 Sw, 16 rad, 20 Rs, 24 Gr and 28 Fs.
            If tINFOS.FlCnt > 0 Then
                '剛性率検討
                '重心Qr,検討ブロック　2階
                Call setDatatoCell(xlSheet, 7, 6, repFrm.lblQrX2.Text, False)
                Call setDatatoCell(xlSheet, 8, 6, repFrm.lblQrY2.Text, False)

                '偏心率の検討
                Call setDatatoCell(xlSheet, 7, 11, repFrm.lblSwX2.Text, False)
                Call setDatatoCell(xlSheet, 8, 11, repFrm.lblSwY2.Text, False)

                Call setDatatoCell(xlSheet, 7, 16, repFrm.lblradX2.Text, False)
                Call setDatatoCell(xlSheet, 8, 16, repFrm.lblradY2.Text, False)

                '剛性R', 剛性Rに関する係数
                '  X  Y
                Call setDatatoCell(xlSheet, 7, 20, repFrm.lblRsX2.Text, False)
                Call setDatatoCell(xlSheet, 8, 20, repFrm.lblRsY2.Text, False)

                '剛性Rについて（柱剛性）
                Call setDatatoCell(xlSheet, 7, 24, repFrm.lblGrX2.Text, False)
                Call setDatatoCell(xlSheet, 8, 24, repFrm.lblGrY2.Text, False)

                '剛性Rについて（壁剛性）
                Call setDatatoCell(xlSheet, 7, 28, repFrm.lblFsX2.Text, False)
                Call setDatatoCell(xlSheet, 8, 28, repFrm.lblFsY2.Text, False)

            End If
            '重心Qr,検討ブロック　1
            Call setDatatoCell(xlSheet, 9, 6, repFrm.lblQrX1.Text, False)
            Call setDatatoCell(xlSheet, 10, 6, repFrm.lblQrY1.Text, False)

            'S2W2=
            Call setDatatoCell(xlSheet, 9, 11, repFrm.lblSwX1.Text, False)
            Call setDatatoCell(xlSheet, 10, 11, repFrm.lblSwY1.Text, False)

            'rex=
            Call setDatatoCell(xlSheet, 9, 16, repFrm.lblradX1.Text, False)
            Call setDatatoCell(xlSheet, 10, 16, repFrm.lblradY1.Text, False)

            '剛性率 1階
            'Ｗ1=
            Call setDatatoCell(xlSheet, 9, 20, repFrm.lblRsX1.Text, False)
            Call setDatatoCell(xlSheet, 10, 20, repFrm.lblRsY1.Text, False)

            Call setDatatoCell(xlSheet, 9, 24, repFrm.lblGrX1.Text, False)
            Call setDatatoCell(xlSheet, 10, 24, repFrm.lblGrY1.Text, False)

            Call setDatatoCell(xlSheet, 9, 28, repFrm.lblFsX1.Text, False)
            Call setDatatoCell(xlSheet, 10, 28, repFrm.lblFsY1.Text, False)

            ' The X and Y averages go into rows 11–12 of the Rs column and are written whatever
            ' FlCnt is.
            Call setDatatoCell(xlSheet, 11, 20, repFrm.lblXave.Text, False)
            Call setDatatoCell(xlSheet, 12, 20, repFrm.lblYave.Text, False)


            '耐力壁
            ' 間口(1階)
            rr1 = 19
            ' Each Hdt01 row becomes one sheet row, starting at row 19, with no upper limit.
            ' Column 10 takes item 7 and column 13 takes item 6, so the order differs from the
            ' item order, and items 2 and 3 are not written.
            For i = 0 To repFrm.Hdt01.Rows.Count - 1
                Call setDatatoCell(xlSheet, rr1, 2, repFrm.Hdt01.Rows(i).Item(0), False)
                Call setDatatoCell(xlSheet, rr1, 4, repFrm.Hdt01.Rows(i).Item(1), False)

                Call setDatatoCell(xlSheet, rr1, 6, repFrm.Hdt01.Rows(i).Item(4), False)
                Call setDatatoCell(xlSheet, rr1, 8, repFrm.Hdt01.Rows(i).Item(5), False)

                Call setDatatoCell(xlSheet, rr1, 10, repFrm.Hdt01.Rows(i).Item(7), False)

                Call setDatatoCell(xlSheet, rr1, 13, repFrm.Hdt01.Rows(i).Item(6), False)

                Call setDatatoCell(xlSheet, rr1, 15, repFrm.Hdt01.Rows(i).Item(8), False)
                ' flSINFO_1 is indexed with the same i as Hdt01, so it needs at least as many
                ' entries as the table has rows. Otherwise the out-of-range exception sends
                ' control to the Catch, and the method returns False.
                Call setDatatoCell(xlSheet, rr1, 17, flSINFO_1(i).bal, False)

                rr1 = rr1 + 1
            Next

            ' The storey 1 total goes to row 39, column 6, below the wall rows.
            Call setDatatoCell(xlSheet, 39, 6, repFrm.lblA1_ex.Text, False)

            ' 与えられた柱の配列を格納する
            If Not flTRSINFO_1 Is Nothing Then
                ' Triangle rows start at row 44 for each storey, side by side: storey 1 uses
                ' columns 2–16 and storey 2 uses columns 19–33.
                rr1 = 44
                For i = 0 To flTRSINFO_1.Length - 1
                    ' An la of 0 marks the end of the used entries, and nothing after it is read.
                    If flTRSINFO_1(i).la = 0 Then Exit For
                    x1 = flTRSINFO_1(i).x1
                    x2 = flTRSINFO_1(i).x2
                    x3 = flTRSINFO_1(i).x3
                    y1 = flTRSINFO_1(i).y1
                    y2 = flTRSINFO_1(i).y2
                    y3 = flTRSINFO_1(i).y3
                    b = flTRSINFO_1(i).la
                    c = flTRSINFO_1(i).lb
                    d = flTRSINFO_1(i).lc

                    ' By Heron's formula, s is half the perimeter and p is the area; sides 3, 4
                    ' and 5 give s 6 and p = √(6×3×2×1) = 6. Sides that cannot form a triangle
                    ' make the product negative, so Sqrt returns NaN, and converting that to the
                    ' Decimal p throws, ending in the Catch.
                    s = (b + c + d) / 2
                    p = System.Math.Sqrt(s * (s - b) * (s - c) * (s - d))

                    Call setDatatoCell(xlSheet, rr1, 2, CStr(flTRSINFO_1(i).la), False)
                    Call setDatatoCell(xlSheet, rr1, 4, CStr(flTRSINFO_1(i).lb), False)
                    Call setDatatoCell(xlSheet, rr1, 6, CStr(flTRSINFO_1(i).lc), False)
                    ' Only the area passes through ketaMake with 3. The side lengths, centroids
                    ' and moments are written as plain CStr text.
                    Call setDatatoCell(xlSheet, rr1, 8, ketaMake(CStr(p), 3), False)

                    ' The centroid coordinate is the mean of the three vertices, and the next
                    ' column holds its first moment, area × centroid. For example, x values 0, 3
                    ' and 0 give a centroid of 1, and with area 6 a moment of 6.
                    Call setDatatoCell(xlSheet, rr1, 10, CStr((x1 + x2 + x3) / 3), False)
                    Call setDatatoCell(xlSheet, rr1, 12, CStr(p * ((x1 + x2 + x3) / 3)), False)

                    Call setDatatoCell(xlSheet, rr1, 14, CStr((y1 + y2 + y3) / 3), False)
                    Call setDatatoCell(xlSheet, rr1, 16, CStr(p * ((y1 + y2 + y3) / 3)), False)

                    rr1 = rr1 + 1
                Next i
            End If

            If tINFOS.FlCnt > 0 Then
                ' 耐力壁
                ' 間口(2階)
                rr1 = 19
                ' Storey 2 walls fill the same rows from row 19 in columns 19–32. They use the
                ' same item-to-column mapping as storey 1 but have no bal column.
                For i = 0 To repFrm.Hdt02.Rows.Count - 1
                    Call setDatatoCell(xlSheet, rr1, 19, repFrm.Hdt02.Rows(i).Item(0), False)
                    Call setDatatoCell(xlSheet, rr1, 21, repFrm.Hdt02.Rows(i).Item(1), False)

                    Call setDatatoCell(xlSheet, rr1, 23, repFrm.Hdt02.Rows(i).Item(4), False)
                    Call setDatatoCell(xlSheet, rr1, 25, repFrm.Hdt02.Rows(i).Item(5), False)

                    Call setDatatoCell(xlSheet, rr1, 27, repFrm.Hdt02.Rows(i).Item(7), False)

                    Call setDatatoCell(xlSheet, rr1, 30, repFrm.Hdt02.Rows(i).Item(6), False)

                    Call setDatatoCell(xlSheet, rr1, 32, repFrm.Hdt02.Rows(i).Item(8), False)

                    rr1 = rr1 + 1
                Next

                '合計１
                Call setDatatoCell(xlSheet, 39, 23, repFrm.lblA2_ex.Text, False)
                ' rr1 is reset to 44 before the Nothing check, so the storey 2 triangles start on
                ' the same row as storey 1's.
                rr1 = 44
                ' 与えられた柱の配列を格納する
                If Not flTRSINFO_2 Is Nothing Then
                    For i = 0 To flTRSINFO_2.Length - 1
                        ' The storey 2 triangles end at the first entry whose la is 0, and nothing
                        ' after it is written, as on storey 1.
                        If flTRSINFO_2(i).la = 0 Then
                            Exit For
                        End If

                        x1 = flTRSINFO_2(i).x1
                        x2 = flTRSINFO_2(i).x2
                        x3 = flTRSINFO_2(i).x3
                        y1 = flTRSINFO_2(i).y1
                        y2 = flTRSINFO_2(i).y2
                        y3 = flTRSINFO_2(i).y3
                        b = flTRSINFO_2(i).la
                        c = flTRSINFO_2(i).lb
                        d = flTRSINFO_2(i).lc

                        ' This is the same Heron area and centroid-moment calculation as for
                        ' storey 1, written 17 columns further right.
                        s = (b + c + d) / 2
                        p = System.Math.Sqrt(s * (s - b) * (s - c) * (s - d))

                        Call setDatatoCell(xlSheet, rr1, 19, CStr(flTRSINFO_2(i).la), False)
                        Call setDatatoCell(xlSheet, rr1, 21, CStr(flTRSINFO_2(i).lb), False)
                        Call setDatatoCell(xlSheet, rr1, 23, CStr(flTRSINFO_2(i).lc), False)
                        Call setDatatoCell(xlSheet, rr1, 25, ketaMake(CStr(p), 3), False)

                        Call setDatatoCell(xlSheet, rr1, 27, CStr((x1 + x2 + x3) / 3), False)
                        Call setDatatoCell(xlSheet, rr1, 29, CStr(p * ((x1 + x2 + x3) / 3)), False)
                        Call setDatatoCell(xlSheet, rr1, 31, CStr((y1 + y2 + y3) / 3), False)
                        Call setDatatoCell(xlSheet, rr1, 33, CStr(p * ((y1 + y2 + y3) / 3)), False)
                        rr1 = rr1 + 1
                    Next
                End If
            End If


            '短期の場合
            If tINFOS.FlCnt > 0 Then
                ' Rows 59–60 hold the storey 2 X and Y Fe values, and rows 61–62 hold storey 1's,
                ' which are always written.
                rr1 = 59
                Call setDatatoCell(xlSheet, rr1, 6, repFrm.lblFeX2.Text, False)
                Call setDatatoCell(xlSheet, rr1 + 1, 6, repFrm.lblFeY2.Text, False)
            End If

            rr1 = 61
            Call setDatatoCell(xlSheet, rr1, 6, repFrm.lblFeX1.Text, False)
            Call setDatatoCell(xlSheet, rr1 + 1, 6, repFrm.lblFeY1.Text, False)

        Catch ex As Exception
            C_Trace.LogOut("ER", "剛性率・偏心率出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True

    End Function

End Module
