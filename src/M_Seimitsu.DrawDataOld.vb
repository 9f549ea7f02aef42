' Draws a plan of the main and secondary structures onto an Excel worksheet as shapes. Geometry
' comes from the shared tINFOS record, the flSINFO_1, flSINFO_2 and flTRSINFO_1 arrays, and the
' SWdt_ tables. Two origins are taken from the positions of cells (20,3) and (42,3). Every
' main-structure shape is placed against the lower origin and every secondary-structure shape
' against the upper one. Input lengths are multiplied by tINFOS.Bairitu to get points, and
' dimension labels divide that back out and multiply by 1000. Any exception is logged through
' C_Trace and turns the result into False.
Imports Microsoft.Office.Core

Partial Module M_Seimitsu


    '--------------------------------------------------------------------------------
    '   図形データ設定 （ 復元 ）
    '   [Ret]   : 
    '       False   : エラー
    '--------------------------------------------------------------------------------
    Function outDrawData_OLD(ByVal xlSheet As Excel.Worksheet) As Boolean

        Dim i As Integer
        Dim row As DataRow
        Dim dt As DataTable


        Dim wF_CODE As String
        Dim wBUI_CODE As String

        '--------------------------------------------------
        '２．図形データを設定
        '--------------------------------------------------
        Try
            '船名、船番設定
            wF_CODE = tINFOS.Name
            wBUI_CODE = tINFOS.Place2

            'モデル名設定
            M_Common.setDatatoCell(xlSheet, 2, 2, wF_CODE, False)

            '倍率
            M_Common.setDatatoCell(xlSheet, 1, 13, tINFOS.Bairitu, False)

            ' Scaled sizes (WX/WY) and offsets (WXK/WYK) of the rectangles hold indices 0 to 15,
            ' so an flSINFO list longer than 16 entries raises an exception that ends in the Catch
            ' and a False return.
            Dim WX1(15), WY1(15), WX2(15), WY2(15) As Double
            Dim WXK1(15), WYK1(15), WXK2(15), WYK2(15) As Double

            ' These scratch arrays are shared by all six table loops and indexed by row number
            ' with indices 0 to 100; each loop writes a row's values before reading them, so
            ' nothing carries over between tables.
            Dim Rno(100) As Integer
            Dim Xs(100), Ys(100), Wlen(100), Xe(100), YE(100) As Double
            Dim DNO As Byte
            Dim x1, y1, x2, y2 As Double
            ' Tick positions are kept as Single, the type every shape call here takes.
            Dim xx1 As Single
            Dim yy1 As Single
            Dim xx2 As Single
            Dim yy2 As Single

            Dim SX1, SY1 As Double, SX2, SY2 As Double
            Dim tMojiSize As Double
            Dim LNH As Double

            ' Cell Left and Top are in points, the same unit the shape calls use, so cell corners
            ' serve as drawing origins: cell (20,3) for the upper drawing and cell (42,3) for the
            ' lower one.
            With xlSheet.Cells(20, 3)
                SX1 = .Left : SY1 = .Top
            End With
            With xlSheet.Cells(42, 3)
                SX2 = .Left : SY2 = .Top
            End With

            ' tMojiSize is the drawn length of each X axis and LNH that of each Y axis, in points.
            tMojiSize = 420 : LNH = 280

            ' 下段
            xlSheet.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, CType(SX2 - 4, Single), CType(SY2 - 4, Single), 8, 8)
            ' The 8 by 8 oval above starts 4 points up and left of the origin so that it is
            ' centred on it; this label sits below and to the left.
            M_DrawData.AddTextBOX(xlSheet, CType(SX2 - 36, Single), CType(SY2 + 4, Single), 36, 16, "原点", "X")

            ' Sheet Y grows downward, so the X axis runs right by tMojiSize from the origin and
            ' the Y axis runs up to SY2 - LNH.
            M_DrawData.AddLINES(xlSheet, CType(SX2, Single), CType(SY2, Single), CType(SX2 + tMojiSize, Single), CType(SY2, Single), 17, "X")

            M_DrawData.AddLINES(xlSheet, CType(SX2, Single), CType(SY2 - LNH, Single), CType(SX2, Single), CType(SY2, Single), 17, "X")

            ' X軸
            M_DrawData.AddTextBOX(xlSheet, CType(SX2 + tMojiSize, Single), CType(SY2 - 8, Single), 16, 16, "X", "X")

            ' Ｙ軸
            M_DrawData.AddTextBOX(xlSheet, CType(SX2 - 7, Single), CType(SY2 - LNH - 16, Single), 16, 16, "Y", "X")

            ' 上段
            xlSheet.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, CType(SX1 - 4, Single), CType(SY1 - 4, Single), 8, 8)
            ' The upper origin, axes and labels repeat the lower set exactly, shifted to SX1, SY1.
            M_DrawData.AddTextBOX(xlSheet, CType(SX1 - 36, Single), CType(SY1 + 4, Single), 36, 16, "原点", "X")

            M_DrawData.AddLINES(xlSheet, CType(SX1, Single), CType(SY1, Single), CType(SX1 + tMojiSize, Single), CType(SY1, Single), 17, "X")

            M_DrawData.AddLINES(xlSheet, CType(SX1, Single), CType(SY1 - LNH, Single), CType(SX1, Single), CType(SY1, Single), 17, "X")

            ' X軸
            M_DrawData.AddTextBOX(xlSheet, CType(SX1 + tMojiSize, Single), CType(SY1 - 8, Single), 16, 16, "X", "X")

            ' Ｙ軸
            M_DrawData.AddTextBOX(xlSheet, CType(SX1 - 7, Single), CType(SY1 - LNH - 16, Single), 16, 16, "Y", "X")

            Dim X, Y As Double

            ' DNO is the side of the small square drawn at each end of a line member; offsets of
            ' DNO / 2 (3 points) centre the square on the end point.
            DNO = 6

            ' 主構造物 下段
            For i = 0 To flSINFO_1.Length - 1
                ' Sizes and offsets are scaled from input units to points; with Bairitu 2 and la
                ' 10, WX1 is 20 points.
                WX1(i) = flSINFO_1(i).la * tINFOS.Bairitu
                WY1(i) = flSINFO_1(i).lb * tINFOS.Bairitu
                WXK1(i) = flSINFO_1(i).lx * tINFOS.Bairitu
                WYK1(i) = flSINFO_1(i).ly * tINFOS.Bairitu
                ' A zero width marks an unused entry, and nothing is drawn for it.
                If WX1(i) <> 0 Then

                    ' AddRect gets the top-left corner, and Y is flipped, so the top is the origin
                    ' minus offset minus height; with SY2 = 600, WYK1 = 10 and WY1 = 20 the
                    ' rectangle spans 570 to 590.
                    M_DrawData.AddRect(xlSheet, CType(SX2 + WXK1(i), Single), CType(SY2 - WYK1(i) - WY1(i), Single), CType(WX1(i), Single), CType(WY1(i), Single), False)

                    xx2 = CType(SX2 + WXK1(i) + WX1(i), Single)

                    ' Ｘ座標
                    yy2 = CType(SY2 + 6, Single)

                    ' X ticks are 8-point marks starting 6 points below the axis, one at the left
                    ' edge and one at the right edge (xx2). Each is labelled with the unscaled
                    ' coordinate times 1000; with Bairitu 2 and WXK1 = 20 the label reads 10000.
                    xlSheet.Shapes.AddLine(CType(SX2 + WXK1(i), Single), yy2, CType(SX2 + WXK1(i), Single), CType(yy2 + 8, Single))
                    M_DrawData.AddTextBOX(xlSheet, CType(SX2 + WXK1(i) - 10, Single), CType(yy2 + 8, Single), 18, 40, CType(WXK1(i) / tINFOS.Bairitu * 1000, String), "Y")

                    xlSheet.Shapes.AddLine(xx2, yy2, CType(xx2, Single), CType(yy2 + 8, Single))
                    M_DrawData.AddTextBOX(xlSheet, CType(xx2 - 10, Single), CType(yy2 + 8, Single), 18, 40, CType((WX1(i) + WXK1(i)) / tINFOS.Bairitu * 1000, String), "Y")

                    ' Y ticks run from 14 to 6 points left of the Y axis, one at the rectangle's
                    ' top edge and one at its bottom edge.
                    xx1 = CType(SX2 - 6, Single)
                    yy1 = CType(SY2 - WYK1(i) - WY1(i), Single)
                    xlSheet.Shapes.AddLine(CType(xx1 - 8, Single), CType(yy1, Single), CType(xx1, Single), CType(yy1, Single))
                    ' The tick just drawn marks the top edge, but this label carries the
                    ' bottom-edge value WYK1 and sits beside SY2 - WYK1; the next tick and label
                    ' complete the pair the other way round.
                    M_DrawData.AddTextBOX(xlSheet, CType(xx1 - 45, Single), CType(SY2 - WYK1(i) - 10, Single), 40, 18, CType(WYK1(i) / tINFOS.Bairitu * 1000, String), "X")

                    xlSheet.Shapes.AddLine(CType(xx1 - 8, Single), CType(SY2 - WYK1(i), Single), CType(xx1, Single), CType(SY2 - WYK1(i), Single))
                    M_DrawData.AddTextBOX(xlSheet, CType(xx1 - 45, Single), CType(yy1 - 10, Single), 40, 18, CType((WY1(i) + WYK1(i)) / tINFOS.Bairitu * 1000, String), "X")

                End If

            Next

            ' 主構造物  梁幅入力 X,Y
            For i = 0 To flTRSINFO_1.Length - 1

                ' Each flTRSINFO_1 entry is a triangle given by three scaled vertices (x1,y1),
                ' (x2,y2) and (x3,y3), with the third held in X and Y.
                x1 = flTRSINFO_1(i).x1 * tINFOS.Bairitu
                y1 = flTRSINFO_1(i).y1 * tINFOS.Bairitu
                x2 = flTRSINFO_1(i).x2 * tINFOS.Bairitu
                y2 = flTRSINFO_1(i).y2 * tINFOS.Bairitu
                X = flTRSINFO_1(i).x3 * tINFOS.Bairitu
                Y = flTRSINFO_1(i).y3 * tINFOS.Bairitu

                ' The three sides are drawn as separate lines, each with Y flipped against the
                ' lower origin.
                xlSheet.Shapes.AddLine(CType(SX2 + x1, Single), CType(SY2 - y1, Single), CType(SX2 + X, Single), CType(SY2 - Y, Single))
                xlSheet.Shapes.AddLine(CType(SX2 + x1, Single), CType(SY2 - y1, Single), CType(SX2 + x2, Single), CType(SY2 - y2, Single))
                xlSheet.Shapes.AddLine(CType(SX2 + x2, Single), CType(SY2 - y2, Single), CType(SX2 + X, Single), CType(SY2 - Y, Single))

                xx2 = CType(SX2 + WXK1(i) + WX1(i), Single)
                yy2 = CType(SY2 + 6, Single)
                ' Every vertex gets an X tick below the axis and a Y tick left of it, labelled in
                ' the same way as the rectangle ticks.
                xlSheet.Shapes.AddLine(CType(SX2 + x1, Single), yy2, CType(SX2 + x1, Single), CType(yy2 + 8, Single))
                M_DrawData.AddTextBOX(xlSheet, CType(SX2 + x1 - 10, Single), CType(yy2 + 8, Single), 18, 40, CType(x1 / tINFOS.Bairitu * 1000, String), "Y")

                xlSheet.Shapes.AddLine(CType(SX2 + X, Single), yy2, CType(SX2 + X, Single), CType(yy2 + 8, Single))
                M_DrawData.AddTextBOX(xlSheet, CType(SX2 + X - 10, Single), CType(yy2 + 8, Single), 18, 40, CType(X / tINFOS.Bairitu * 1000, String), "Y")

                xlSheet.Shapes.AddLine(CType(SX2 + x2, Single), yy2, CType(SX2 + x2, Single), CType(yy2 + 8, Single))
                M_DrawData.AddTextBOX(xlSheet, CType(SX2 + x2 - 10, Single), CType(yy2 + 8, Single), 18, 40, CType(x2 / tINFOS.Bairitu * 1000, String), "Y")

                xx1 = CType(SX2 - 6, Single)
                yy1 = CType(SY2 - y1, Single)
                xlSheet.Shapes.AddLine(CType(xx1 - 8, Single), CType(yy1, Single), CType(xx1, Single), CType(yy1, Single))
                M_DrawData.AddTextBOX(xlSheet, CType(xx1 - 45, Single), CType(yy1 - 10, Single), 40, 18, CType(y1 / tINFOS.Bairitu * 1000, String), "X")

                yy1 = CType(SY2 - Y, Single)
                xlSheet.Shapes.AddLine(CType(xx1 - 8, Single), CType(yy1, Single), CType(xx1, Single), CType(yy1, Single))
                M_DrawData.AddTextBOX(xlSheet, CType(xx1 - 45, Single), CType(yy1 - 10, Single), 40, 18, CType(Y / tINFOS.Bairitu * 1000, String), "X")

                yy1 = CType(SY2 - y2, Single)
                xlSheet.Shapes.AddLine(CType(xx1 - 8, Single), CType(yy1, Single), CType(xx1, Single), CType(yy1, Single))
                M_DrawData.AddTextBOX(xlSheet, CType(xx1 - 45, Single), CType(yy1 - 10, Single), 40, 18, CType(y2 / tINFOS.Bairitu * 1000, String), "X")

            Next

            ' 副構造物 上段
            For i = 0 To flSINFO_2.Length - 1
                ' Scaling and the zero-width skip are the same as in the lower loop, but every
                ' shape is placed against the upper origin (SX1, SY1).
                WX2(i) = flSINFO_2(i).la * tINFOS.Bairitu
                WY2(i) = flSINFO_2(i).lb * tINFOS.Bairitu
                WXK2(i) = flSINFO_2(i).lx * tINFOS.Bairitu
                WYK2(i) = flSINFO_2(i).ly * tINFOS.Bairitu
                If WX2(i) <> 0 Then

                    M_DrawData.AddRect(xlSheet, CType(SX1 + WXK2(i), Single), CType(SY1 - WYK2(i) - WY2(i), Single), CType(WX2(i), Single), CType(WY2(i), Single), False)

                    xx2 = CType(SX1 + WXK2(i) + WX2(i), Single)

                    ' Ｘ座標
                    yy2 = CType(SY1 + 6, Single)

                    xlSheet.Shapes.AddLine(CType(SX1 + WXK2(i), Single), yy2, CType(SX1 + WXK2(i), Single), CType(yy2 + 8, Single))
                    M_DrawData.AddTextBOX(xlSheet, CType(SX1 + WXK2(i) - 10, Single), CType(yy2 + 8, Single), 18, 40, CType(WXK2(i) / tINFOS.Bairitu * 1000, String), "Y")

                    xlSheet.Shapes.AddLine(xx2, yy2, CType(xx2, Single), CType(yy2 + 8, Single))
                    M_DrawData.AddTextBOX(xlSheet, CType(xx2 - 10, Single), CType(yy2 + 8, Single), 18, 40, CType((WX2(i) + WXK2(i)) / tINFOS.Bairitu * 1000, String), "Y")

                    xx1 = CType(SX1 - 6, Single)
                    yy1 = CType(SY1 - WYK2(i) - WY2(i), Single)
                    xlSheet.Shapes.AddLine(CType(xx1 - 8, Single), CType(yy1, Single), CType(xx1, Single), CType(yy1, Single))
                    M_DrawData.AddTextBOX(xlSheet, CType(xx1 - 45, Single), CType(SY1 - WYK2(i) - 10, Single), 40, 18, CType(WYK2(i) / tINFOS.Bairitu * 1000, String), "X")

                    xlSheet.Shapes.AddLine(CType(xx1 - 8, Single), CType(SY1 - WYK2(i), Single), CType(xx1, Single), CType(SY1 - WYK2(i), Single))
                    M_DrawData.AddTextBOX(xlSheet, CType(xx1 - 45, Single), CType(yy1 - 10, Single), 40, 18, CType((WY2(i) + WYK2(i)) / tINFOS.Bairitu * 1000, String), "X")

                End If

            Next

            '1. 主構造物
            '(1) 梁幅
            dt = SWdt_X1
            ' In SWdt_X1 each row is a horizontal member: column 0 holds its number, columns 1 and
            ' 2 its start X and Y, and column 20 its length, while column 21 is read unscaled.
            For i = 0 To dt.Rows.Count - 1
                ' Rows whose column 0 is 500 or more are skipped, and so are numbers below 1
                ' further down; the comparison uses the Object cell value through late binding.
                If dt.Rows(i).Item(0) < 500 Then

                    Rno(i) = dt.Rows(i).Item(0)
                    ' Val reads the leading number in the text and gives 0 when there is none, so
                    ' a blank text cell puts that coordinate on the origin.
                    Xs(i) = Val(dt.Rows(i).Item(1)) * tINFOS.Bairitu
                    Ys(i) = Val(dt.Rows(i).Item(2)) * tINFOS.Bairitu
                    Xe(i) = Val(dt.Rows(i).Item(20)) * tINFOS.Bairitu
                    ' YE stays unscaled because it is only compared with zero to choose
                    ' AddLINES_WALL's last argument.
                    YE(i) = Val(dt.Rows(i).Item(21))
                    If Rno(i) >= 1 Then

                        If YE(i) = 0 Then
                            ' The line runs right from (Xs, Ys) by Xe, and the last argument is
                            ' True exactly when column 21 is zero.
                            M_DrawData.AddLINES_WALL(xlSheet, CType(SX2 + Xs(i), Single), CType(SY2 - Ys(i), Single), CType(SX2 + Xs(i) + Xe(i), Single), CType(SY2 - Ys(i), Single), 64, True)
                        Else
                            M_DrawData.AddLINES_WALL(xlSheet, CType(SX2 + Xs(i), Single), CType(SY2 - Ys(i), Single), CType(SX2 + Xs(i) + Xe(i), Single), CType(SY2 - Ys(i), Single), 64, False)
                        End If

                        ' Squares of side 6, the DNO value, are centred on both ends; with Xs = 40
                        ' the first one spans 37 to 43 to the right of SX2.
                        M_DrawData.AddRect(xlSheet, CType(SX2 + Xs(i) - DNO / 2, Single), CType(SY2 - Ys(i) - DNO / 2, Single), CType(6, Single), CType(6, Single), True)

                        M_DrawData.AddRect(xlSheet, CType(SX2 + Xs(i) + Xe(i) - DNO / 2, Single), CType(SY2 - Ys(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)

                        ' 符号
                        M_DrawData.AddTextBOX(xlSheet, CType(SX2 + Xs(i) + (Xe(i) / 2) - 15, Single), CType(SY2 - Ys(i) - 15, Single), 30, 15, CStr(Rno(i)), "X")
                    End If

                End If
            Next

            dt = Nothing
            dt = SWdt_Y1
            ' SWdt_Y1 uses the same columns, but Xe is a vertical length, so the line runs up from
            ' (Xs, Ys) to SY2 - Ys - Xe. The number label goes beside its midpoint, just to its
            ' left.
            For i = 0 To dt.Rows.Count - 1
                If dt.Rows(i).Item(0) < 500 Then
                    Rno(i) = dt.Rows(i).Item(0)
                    Xs(i) = Val(dt.Rows(i).Item(1)) * tINFOS.Bairitu
                    Ys(i) = Val(dt.Rows(i).Item(2)) * tINFOS.Bairitu
                    Xe(i) = Val(dt.Rows(i).Item(20)) * tINFOS.Bairitu
                    YE(i) = Val(dt.Rows(i).Item(21))

                    If Rno(i) >= 1 Then

                        If YE(i) = 0 Then
                            M_DrawData.AddLINES_WALL(xlSheet, CType(SX2 + Xs(i), Single), CType(SY2 - Ys(i), Single), CType(SX2 + Xs(i), Single), CType(SY2 - Ys(i) - Xe(i), Single), 64, True)
                        Else
                            M_DrawData.AddLINES_WALL(xlSheet, CType(SX2 + Xs(i), Single), CType(SY2 - Ys(i), Single), CType(SX2 + Xs(i), Single), CType(SY2 - Ys(i) - Xe(i), Single), 64, False)
                        End If

                        M_DrawData.AddRect(xlSheet, CType(SX2 + Xs(i) - DNO / 2, Single), CType(SY2 - Ys(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)

                        M_DrawData.AddRect(xlSheet, CType(SX2 + Xs(i) - DNO / 2, Single), CType(SY2 - Ys(i) - Xe(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)

                        ' 符号
                        M_DrawData.AddTextBOX(xlSheet, CType(SX2 + Xs(i) - 15, Single), CType(SY2 - Ys(i) - (Xe(i) / 2) - 9, Single), 15, 30, CStr(Rno(i)), "Y")
                    End If


                End If
            Next

            dt = Nothing
            dt = SWdt_N1
            ' SWdt_N1 rows are read by column name, with no 500 filter. Both ends (Xs,Ys) and
            ' (Xe,Ye) are absolute scaled points, so the line can slant, and Ye is scaled here,
            ' unlike column 21 of the X and Y tables.
            For i = 0 To dt.Rows.Count - 1
                row = dt.Rows(i)

                ' Nno goes into an Integer by implicit conversion, so an empty or non-numeric Nno
                ' raises an exception and the function returns False.
                Rno(i) = row.Item("Nno")
                Xs(i) = Val(row.Item("Xs")) * tINFOS.Bairitu
                Ys(i) = Val(row.Item("Ys")) * tINFOS.Bairitu
                Xe(i) = Val(row.Item("Xe")) * tINFOS.Bairitu
                YE(i) = Val(row.Item("Ye")) * tINFOS.Bairitu
                Wlen(i) = Val(row.Item("Wlen")) * tINFOS.Bairitu

                If Rno(i) >= 1 Then
                    M_DrawData.AddLINES_WALL(xlSheet, CType(SX2 + Xs(i), Single), CType(SY2 - Ys(i), Single), CType(SX2 + Xe(i), Single), CType(SY2 - YE(i), Single), 64, True)
                    M_DrawData.AddRect(xlSheet, CType(SX2 + Xs(i) - DNO / 2, Single), CType(SY2 - Ys(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)
                    M_DrawData.AddRect(xlSheet, CType(SX2 + Xe(i) - DNO / 2, Single), CType(SY2 - YE(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)
                    ' The label moves from the start point by half of Wlen along X only, so it
                    ' sits over the middle when Wlen matches the horizontal span.
                    M_DrawData.AddTextBOX(xlSheet, CType(SX2 + Xs(i) + Wlen(i) / 2 - 10, Single), CType(SY2 - Ys(i) - 20, Single), 30, 15, CStr(Rno(i)), "X")
                End If

            Next

            ' 副構造物  梁幅入力 X,Y
            ' 副構造物 上段
            If tINFOS.FlCnt = 0 Then Return True '-- 副構造物の有無

            ' The secondary tables are drawn only when tINFOS.FlCnt is non-zero; when it is zero,
            ' the function has already returned True after the axes, the flSINFO_1, flTRSINFO_1
            ' and flSINFO_2 shapes and the three main tables.
            dt = Nothing
            dt = SWdt_X2
            ' Filtering, columns and layout match the SWdt_X1 loop, placed against the upper
            ' origin.
            For i = 0 To dt.Rows.Count - 1
                If dt.Rows(i).Item(0) < 500 Then
                    Rno(i) = dt.Rows(i).Item(0)
                    Xs(i) = Val(dt.Rows(i).Item(1)) * tINFOS.Bairitu
                    Ys(i) = Val(dt.Rows(i).Item(2)) * tINFOS.Bairitu
                    Xe(i) = Val(dt.Rows(i).Item(20)) * tINFOS.Bairitu
                    YE(i) = Val(dt.Rows(i).Item(21))
                    If Rno(i) >= 1 Then
                        If YE(i) = 0 Then
                            M_DrawData.AddLINES_WALL(xlSheet, CType(SX1 + Xs(i), Single), CType(SY1 - Ys(i), Single), CType(SX1 + Xs(i) + Xe(i), Single), CType(SY1 - Ys(i), Single), 64, True)
                        Else
                            M_DrawData.AddLINES_WALL(xlSheet, CType(SX1 + Xs(i), Single), CType(SY1 - Ys(i), Single), CType(SX1 + Xs(i) + Xe(i), Single), CType(SY1 - Ys(i), Single), 64, False)
                        End If

                        M_DrawData.AddRect(xlSheet, CType(SX1 + Xs(i) - DNO / 2, Single), CType(SY1 - Ys(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)

                        M_DrawData.AddRect(xlSheet, CType(SX1 + Xs(i) + Xe(i) - DNO / 2, Single), CType(SY1 - Ys(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)
                        ' 符号
                        M_DrawData.AddTextBOX(xlSheet, CType(SX1 + Xs(i) + (Xe(i) / 2) - 15, Single), CType(SY1 - Ys(i) - 15, Single), 30, 15, CStr(Rno(i)), "X")

                    End If

                End If
            Next

            dt = Nothing
            dt = SWdt_Y2
            ' This loop matches the SWdt_Y1 loop against the upper origin, except that the number
            ' label is an 18 by 18 box placed 18 points left of the line.
            For i = 0 To dt.Rows.Count - 1
                If dt.Rows(i).Item(0) < 500 Then
                    Rno(i) = dt.Rows(i).Item(0)

                    Xs(i) = Val(dt.Rows(i).Item(1)) * tINFOS.Bairitu
                    Ys(i) = Val(dt.Rows(i).Item(2)) * tINFOS.Bairitu
                    Xe(i) = Val(dt.Rows(i).Item(20)) * tINFOS.Bairitu
                    YE(i) = Val(dt.Rows(i).Item(21))
                    If Rno(i) >= 1 Then
                        If YE(i) = 0 Then
                            M_DrawData.AddLINES_WALL(xlSheet, CType(SX1 + Xs(i), Single), CType(SY1 - Ys(i), Single), CType(SX1 + Xs(i), Single), CType(SY1 - Ys(i) - Xe(i), Single), 64, True)
                        Else
                            M_DrawData.AddLINES_WALL(xlSheet, CType(SX1 + Xs(i), Single), CType(SY1 - Ys(i), Single), CType(SX1 + Xs(i), Single), CType(SY1 - Ys(i) - Xe(i), Single), 64, False)
                        End If

                        M_DrawData.AddRect(xlSheet, CType(SX1 + Xs(i) - DNO / 2, Single), CType(SY1 - Ys(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)

                        M_DrawData.AddRect(xlSheet, CType(SX1 + Xs(i) - DNO / 2, Single), CType(SY1 - Ys(i) - Xe(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)
                        ' 符号
                        M_DrawData.AddTextBOX(xlSheet, CType(SX1 + Xs(i) - 18, Single), CType(SY1 - Ys(i) - (Xe(i) / 2) - 9, Single), 18, 18, CStr(Rno(i)), "Y")

                    End If

                End If
            Next

            dt = Nothing
            dt = SWdt_N2
            ' This loop matches the SWdt_N1 loop against the upper origin, but the label sits 15
            ' points left and 15 up instead of 10 left and 20 up.
            For i = 0 To dt.Rows.Count - 1
                row = dt.Rows(i)

                Rno(i) = row.Item("Nno")
                Xs(i) = Val(row.Item("Xs")) * tINFOS.Bairitu
                Ys(i) = Val(row.Item("Ys")) * tINFOS.Bairitu
                Xe(i) = Val(row.Item("Xe")) * tINFOS.Bairitu
                YE(i) = Val(row.Item("Ye")) * tINFOS.Bairitu
                Wlen(i) = Val(row.Item("Wlen")) * tINFOS.Bairitu

                If Rno(i) >= 1 Then
                    M_DrawData.AddLINES_WALL(xlSheet, CType(SX1 + Xs(i), Single), CType(SY1 - Ys(i), Single), CType(SX1 + Xe(i), Single), CType(SY1 - YE(i), Single), 64, True)
                    M_DrawData.AddRect(xlSheet, CType(SX1 + Xs(i) - DNO / 2, Single), CType(SY1 - Ys(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)
                    M_DrawData.AddRect(xlSheet, CType(SX1 + Xe(i) - DNO / 2, Single), CType(SY1 - YE(i) - DNO / 2, Single), CType(DNO, Single), CType(DNO, Single), True)
                    M_DrawData.AddTextBOX(xlSheet, CType(SX1 + Xs(i) + Wlen(i) / 2 - 15, Single), CType(SY1 - Ys(i) - 15, Single), 30, 15, CStr(Rno(i)), "X")
                End If
            Next

        Catch ex As Exception
            ' Any failure, such as an index past an array's end or a failed conversion, is logged
            ' with its message and True as LogOut's third argument, and shapes drawn before the
            ' failure stay on the sheet.
            C_Trace.LogOut("ER", "伏図出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        ' Reached only when the secondary tables have also been drawn without error.
        Return True

    End Function

End Module
