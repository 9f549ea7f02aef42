' Draws two plan diagrams onto an Excel worksheet in points, scaled by tINFOS.Bairitu. It writes
' the name and the scale to header cells, then takes two plot origins from the top-left corners of
' cells (42,3) and (20,3). At each origin it draws axes, followed by area rectangles and brace
' triangles from the module arrays (flSINFO_*, flTRSINFO_*), wall lines from the SWdt_* tables,
' and the two centre marks. All input is shared module state that must be filled before the call.
' Any exception is logged and turns the result into False.
Option Strict Off
Option Explicit On

Imports EPDWAP.M_DrawData
Imports EPDWAP.M_Common
Imports EPDWAP.C_Trace

Partial Module M_Seimitsu

    '2015.11.24 追加

#Region "グラフ描画処理"
    ''' <summary>
    ''' 断面図をプロットする
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function outDrawData(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim row As DataRow
        Dim Table As DataTable
        ' Side in points of the square end markers. Positions subtract MR / 2 (3 points), so each
        ' marker is centred on the wall end.
        Const MR As Byte = 6
        Dim i As Integer
        Dim kname As String
        Dim place2 As String
        Dim len As Double
        Dim va As Integer
        Dim wx, wy As Double
        Dim kaikou As Double

        Try
            kname = tINFOS.Name
            place2 = tINFOS.Place2

            ' The name goes to row 2, column 2 and the scale factor to row 1, column 13; False is
            ' passed to setDatatoCell as it stands.
            setDatatoCell(xlSheet, 2, 2, kname, False)
            setDatatoCell(xlSheet, 1, 13, CStr(tINFOS.Bairitu), False)


            '=== 壁量プロット ===
            Dim xx2 As Single
            Dim yy2 As Single
            Dim rectX2 As Single
            Dim rectY2 As Single

            Dim y1 As Double, y2 As Double, y3 As Double
            Dim x1 As Double, x2 As Double
            Dim X3 As Double, X4 As Double, X As Double
            Dim x21 As Double
            Dim y21 As Double
            ' Held as Object so that the Left and Top point positions of a cell can be read
            ' late-bound under Option Strict Off.
            Dim Temp_ptr As Object
            Dim x31 As Double
            Dim y31 As Double
            Dim gousin1 As Double
            Dim gousin2 As Double
            Dim HAKI1 As Double
            Dim HAKI2 As Double


            'X2軸
            Temp_ptr = xlSheet.Cells(20, 3)
            gousin1 = Temp_ptr.Left
            gousin2 = Temp_ptr.Top
            Temp_ptr = Nothing

            '==X3軸=====================================
            Temp_ptr = xlSheet.Cells(42, 3)
            x31 = Temp_ptr.Left
            y31 = Temp_ptr.Top
            Temp_ptr = Nothing

            ' Axis lengths are fixed in points and do not depend on Bairitu. Data wider than 420
            ' points after scaling runs past the X axis end.
            HAKI1 = 420 '原点から軸の長さ
            HAKI2 = 280 '原点から軸の長さ


            '原点
            xlSheet.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, x31 - 4, y31 - 4, 8, 8)
            'TEXT
            AddTextBOX(xlSheet, x31 - 36, y31 + 4, 36, 16, "原点", "X")

            'X軸
            Call AddLINES(xlSheet, CSng(x31), CSng(y31), CSng(x31 + HAKI1), CSng(y31), 17, "X")
            'Y軸
            Call AddLINES(xlSheet, CSng(x31), CSng(y31 - HAKI2), CSng(x31), CSng(y31), 17, "X")
            'TEXT
            AddTextBOX(xlSheet, x31 + HAKI1, y31 - 8, 16, 16, "X", "X")
            AddTextBOX(xlSheet, x31 - 7, y31 - HAKI2 - 16, 16, 16, "Y", "X")

            '==X2軸=====================================
            '原点
            xlSheet.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, gousin1 - 4, gousin2 - 4, 8, 8)
            'TEXT
            AddTextBOX(xlSheet, gousin1 - 36, gousin2 + 4, 36, 16, "原点", "X")

            'X軸
            Call AddLINES(xlSheet, CSng(gousin1), CSng(gousin2), CSng(gousin1 + HAKI1), CSng(gousin2), 17, "X")
            'Y軸
            Call AddLINES(xlSheet, CSng(gousin1), CSng(gousin2 - HAKI2), CSng(gousin1), CSng(gousin2), 17, "X")
            'TEXT
            AddTextBOX(xlSheet, gousin1 + HAKI1, gousin2 - 8, 16, 16, "X", "X")
            AddTextBOX(xlSheet, gousin1 - 7, gousin2 - HAKI2 - 16, 16, 16, "Y", "X")

            '=== 壁量描画サブ ===
            '軸組のところは描かない

            '1.X1面の描画
            For i = 0 To UBound(flSINFO_1)
                x1 = CDbl(flSINFO_1(i).la * CDec(tINFOS.Bairitu))
                y1 = CDbl(flSINFO_1(i).lb * CDec(tINFOS.Bairitu))
                x21 = CDbl(flSINFO_1(i).lx * CDec(tINFOS.Bairitu))
                y21 = CDbl(flSINFO_1(i).ly * CDec(tINFOS.Bairitu))

                If x1 = 0 Then GoTo NextX1
                ' The top is origin − ly − lb, so the rectangle's lower edge sits ly above the X
                ' axis and it extends lb upward.
                Call AddRect(xlSheet, x31 + x21, y31 - y21 - y1, CSng(x1), CSng(y1), False)

                ' Dimension ticks below the X axis start 6 points under it and are 8 points long.
                ' They mark the rectangle's left edge (x21) and right edge (x21 + x1).
                xx2 = CSng(x31 + x21 + x1)
                yy2 = CSng(y31 + 6)
                xlSheet.Shapes.AddLine(x31 + x21, yy2, x31 + x21, yy2 + 8)
                ' Labels undo the scaling and multiply by 1000. Example: lx 1.5 at Bairitu 20
                ' gives 30 / 20 × 1000 = 1500.
                AddTextBOX(xlSheet, x31 + x21 - 10, yy2 + 8, 18, 40, x21 / tINFOS.Bairitu * 1000, "Y")
                xlSheet.Shapes.AddLine(xx2, yy2, xx2, yy2 + 8)
                AddTextBOX(xlSheet, xx2 - 10, yy2 + 8, 18, 40, (x1 + x21) / tINFOS.Bairitu * 1000, "Y")

                ' Ticks left of the Y axis end 6 points before it. The one at rectY2 marks the top
                ' edge, labelled y1 + y21; the one at origin − y21 marks the bottom edge, labelled
                ' y21.
                rectX2 = x31 - 6
                rectY2 = y31 - y21 - y1
                xlSheet.Shapes.AddLine(rectX2 - 8, rectY2, rectX2, rectY2)
                AddTextBOX(xlSheet, rectX2 - 45, y31 - y21 - 10, 40, 18, y21 / tINFOS.Bairitu * 1000, "X")
                xlSheet.Shapes.AddLine(rectX2 - 8, y31 - y21, rectX2, y31 - y21)
                AddTextBOX(xlSheet, rectX2 - 45, rectY2 - 10, 40, 18, (y1 + y21) / tINFOS.Bairitu * 1000, "X")
NextX1:
            Next

            ''===筋交=================================================''
            If flTRSINFO_1 Is Nothing = False Then
                For i = 0 To UBound(flTRSINFO_1)
                    ' Unlike the rectangle loop, a zero la ends the loop here, so entries after
                    ' the first zero are never drawn.
                    If flTRSINFO_1(i).la = 0 Then Exit For
                    X3 = CDbl(flTRSINFO_1(i).x1 * CDec(tINFOS.Bairitu))
                    X4 = CDbl(flTRSINFO_1(i).x2 * CDec(tINFOS.Bairitu))
                    X = CDbl(flTRSINFO_1(i).x3 * CDec(tINFOS.Bairitu)) '筋交幅
                    y1 = CDbl(flTRSINFO_1(i).y1 * CDec(tINFOS.Bairitu))
                    y2 = CDbl(flTRSINFO_1(i).y2 * CDec(tINFOS.Bairitu))
                    y3 = CDbl(flTRSINFO_1(i).y3 * CDec(tINFOS.Bairitu))   '筋交幅


                    ' The three lines join points (x1,y1), (x2,y2) and (x3,y3) into a closed
                    ' triangle. The third point is labelled as the brace width in the source.
                    xlSheet.Shapes.AddLine(x31 + X3, y31 - y1, x31 + X, y31 - y3)
                    xlSheet.Shapes.AddLine(x31 + X3, y31 - y1, x31 + X4, y31 - y2)
                    xlSheet.Shapes.AddLine(x31 + X4, y31 - y2, x31 + X, y31 - y3)

                    yy2 = CSng(y31 + 6)
                    ' One tick and label is drawn for each of the three X positions. The labels
                    ' give distances from the origin, not widths.
                    xlSheet.Shapes.AddLine(x31 + X3, yy2, x31 + X3, yy2 + 8)
                    AddTextBOX(xlSheet, x31 + X3 - 10, yy2 + 8, 18, 40, X3 / tINFOS.Bairitu * 1000, "Y")
                    xlSheet.Shapes.AddLine(x31 + X, yy2, x31 + X, yy2 + 8)
                    AddTextBOX(xlSheet, x31 + X - 10, yy2 + 8, 18, 40, X / tINFOS.Bairitu * 1000, "Y")
                    xlSheet.Shapes.AddLine(x31 + X4, yy2, x31 + X4, yy2 + 8)
                    AddTextBOX(xlSheet, x31 + X4 - 10, yy2 + 8, 18, 40, X4 / tINFOS.Bairitu * 1000, "Y")

                    ' The three heights get ticks on the left in the order y1, y3, y2, all
                    ' measured from the origin.
                    rectX2 = x31 - 6
                    rectY2 = y31 - y1
                    xlSheet.Shapes.AddLine(rectX2 - 8, rectY2, rectX2, rectY2)
                    AddTextBOX(xlSheet, rectX2 - 45, rectY2 - 10, 40, 18, y1 / tINFOS.Bairitu * 1000, "X")
                    rectY2 = y31 - y3
                    xlSheet.Shapes.AddLine(rectX2 - 8, rectY2, rectX2, rectY2)
                    AddTextBOX(xlSheet, rectX2 - 45, rectY2 - 10, 40, 18, y3 / tINFOS.Bairitu * 1000, "X")
                    rectY2 = y31 - y2
                    xlSheet.Shapes.AddLine(rectX2 - 8, rectY2, rectX2, rectY2)
                    AddTextBOX(xlSheet, rectX2 - 45, rectY2 - 10, 40, 18, y2 / tINFOS.Bairitu * 1000, "X")

                Next
            End If
            '=== X2面 ===================================
            '=== 壁量描画サブ ===
            '軸組のところは描かない

            '2.X2面の描画
            If flSINFO_2 Is Nothing = False Then
                For i = 0 To UBound(flSINFO_2)
                    x1 = CDbl(flSINFO_2(i).la * CDec(tINFOS.Bairitu))
                    y1 = CDbl(flSINFO_2(i).lb * CDec(tINFOS.Bairitu))
                    x21 = CDbl(flSINFO_2(i).lx * CDec(tINFOS.Bairitu))
                    y21 = CDbl(flSINFO_2(i).ly * CDec(tINFOS.Bairitu))

                    If x1 = 0 Then GoTo NextX2
                    ' The geometry is identical to the first plot but measured from the
                    ' gousin1/gousin2 origin.
                    Call AddRect(xlSheet, gousin1 + x21, gousin2 - y21 - y1, CSng(x1), CSng(y1), False)

                    xx2 = CSng(gousin1 + x21 + x1)
                    yy2 = CSng(gousin2 + 6)
                    xlSheet.Shapes.AddLine(gousin1 + x21, yy2, gousin1 + x21, yy2 + 8)
                    AddTextBOX(xlSheet, gousin1 + x21 - 10, yy2 + 8, 18, 40, x21 / tINFOS.Bairitu * 1000, "Y")
                    xlSheet.Shapes.AddLine(xx2, yy2, xx2, yy2 + 8)
                    AddTextBOX(xlSheet, xx2 - 10, yy2 + 8, 18, 40, (x1 + x21) / tINFOS.Bairitu * 1000, "Y")

                    rectX2 = gousin1 - 6
                    rectY2 = gousin2 - y21 - y1
                    xlSheet.Shapes.AddLine(rectX2 - 8, rectY2, rectX2, rectY2)
                    AddTextBOX(xlSheet, rectX2 - 45, gousin2 - y21 - 10, 40, 18, y21 / tINFOS.Bairitu * 1000, "X")
                    xlSheet.Shapes.AddLine(rectX2 - 8, gousin2 - y21, rectX2, gousin2 - y21)
                    AddTextBOX(xlSheet, rectX2 - 45, rectY2 - 10, 40, 18, (y1 + y21) / tINFOS.Bairitu * 1000, "X")
NextX2:
                Next

                ''===筋交=================================================''
                If flTRSINFO_2 Is Nothing = False Then
                    For i = 0 To UBound(flTRSINFO_2)
                        If flTRSINFO_2(i).la = 0 Then Exit For
                        X3 = CDbl(flTRSINFO_2(i).x1 * CDec(tINFOS.Bairitu))
                        X4 = CDbl(flTRSINFO_2(i).x2 * CDec(tINFOS.Bairitu))
                        X = CDbl(flTRSINFO_2(i).x3 * CDec(tINFOS.Bairitu)) '筋交幅
                        y1 = CDbl(flTRSINFO_2(i).y1 * CDec(tINFOS.Bairitu))
                        y2 = CDbl(flTRSINFO_2(i).y2 * CDec(tINFOS.Bairitu))
                        y3 = CDbl(flTRSINFO_2(i).y3 * CDec(tINFOS.Bairitu))   '筋交幅


                        xlSheet.Shapes.AddLine(gousin1 + X3, gousin2 - y1, gousin1 + X, gousin2 - y3)
                        xlSheet.Shapes.AddLine(gousin1 + X3, gousin2 - y1, gousin1 + X4, gousin2 - y2)
                        xlSheet.Shapes.AddLine(gousin1 + X4, gousin2 - y2, gousin1 + X, gousin2 - y3)

                        yy2 = CSng(gousin2 + 6)
                        xlSheet.Shapes.AddLine(gousin1 + X3, yy2, gousin1 + X3, yy2 + 8)
                        AddTextBOX(xlSheet, gousin1 + X3 - 10, yy2 + 8, 18, 40, X3 / tINFOS.Bairitu * 1000, "Y")
                        xlSheet.Shapes.AddLine(gousin1 + X, yy2, gousin1 + X, yy2 + 8)
                        AddTextBOX(xlSheet, gousin1 + X - 10, yy2 + 8, 18, 40, X / tINFOS.Bairitu * 1000, "Y")
                        xlSheet.Shapes.AddLine(gousin1 + X4, yy2, gousin1 + X4, yy2 + 8)
                        AddTextBOX(xlSheet, gousin1 + X4 - 10, yy2 + 8, 18, 40, X4 / tINFOS.Bairitu * 1000, "Y")

                        rectX2 = gousin1 - 6
                        rectY2 = gousin2 - y1
                        xlSheet.Shapes.AddLine(rectX2 - 8, rectY2, rectX2, rectY2)
                        AddTextBOX(xlSheet, rectX2 - 45, rectY2 - 10, 40, 18, y1 / tINFOS.Bairitu * 1000, "X")
                        rectY2 = gousin2 - y3
                        xlSheet.Shapes.AddLine(rectX2 - 8, rectY2, rectX2, rectY2)
                        AddTextBOX(xlSheet, rectX2 - 45, rectY2 - 10, 40, 18, y3 / tINFOS.Bairitu * 1000, "X")
                        rectY2 = gousin2 - y2
                        xlSheet.Shapes.AddLine(rectX2 - 8, rectY2, rectX2, rectY2)
                        AddTextBOX(xlSheet, rectX2 - 45, rectY2 - 10, 40, 18, y2 / tINFOS.Bairitu * 1000, "X")

                    Next
                End If
            End If

            '=== 耐力壁描画サブ ===
            Table = SWdt_X1

            ' Each row of SWdt_X1 is a horizontal wall starting at (Wx, Wy) with length Wlen,
            ' drawn on the first plot.
            For i = 0 To Table.Rows.Count - 1
                row = Table.Rows(i)

                ' This comparison is late-bound. Rows whose Wname is 500 or more are skipped, and
                ' the va >= 1 check below also drops values that CInt rounds to zero or less.
                If row("Wname") < 500 Then
                    va = CInt(row("Wname"))
                    ' Val reads the leading number of the field and gives 0 if there is none.
                    ' These values are scaled directly, without the Decimal step used for the
                    ' arrays.
                    wx = Val(row("Wx")) * tINFOS.Bairitu
                    wy = Val(row("Wy")) * tINFOS.Bairitu

                    len = Val(row("Wlen")) * tINFOS.Bairitu
                    kaikou = Val(row("kaikou"))
                    If va >= 1 Then
                        ' A kaikou of exactly 0 passes True to AddLINES_WALL; any other value
                        ' passes False. The 64 is passed through unchanged.
                        If kaikou = 0 Then
                            Call AddLINES_WALL(xlSheet, CSng(x31 + wx), CSng(y31 - wy), CSng(x31 + wx + len), CSng(y31 - wy), 64, True)
                        Else
                            Call AddLINES_WALL(xlSheet, CSng(x31 + wx), CSng(y31 - wy), CSng(x31 + wx + len), CSng(y31 - wy), 64, False)
                        End If
                        ' Square markers are placed at both ends of the wall: at wx and at wx +
                        ' len, both at height wy.
                        Call AddRect(xlSheet, x31 + wx - MR / 2, y31 - wy - MR / 2, 6, 6, True)
                        Call AddRect(xlSheet, x31 + wx + len - MR / 2, y31 - wy - MR / 2, MR, MR, True)

                        ' The wall number is centred over the wall midpoint in a 30 × 15 box
                        ' placed 15 points above the line.
                        AddTextBOX(xlSheet, x31 + wx + len / 2 - 15, y31 - wy - 15, 30, 15, CStr(va), "X")
                    End If
                End If
            Next

            Table = Nothing
            Table = SWdt_Y1

            ' Rows of SWdt_Y1 are vertical walls. They rise from (wx, wy) by len, so the end Y is
            ' origin − wy − len.
            For i = 0 To Table.Rows.Count - 1
                row = Table.Rows(i)

                If row("Wname") < 500 Then
                    va = CInt(row("Wname"))
                    wx = Val(row("Wx")) * tINFOS.Bairitu
                    wy = Val(row("Wy")) * tINFOS.Bairitu
                    len = Val(row("Wlen")) * tINFOS.Bairitu
                    kaikou = Val(row("kaikou"))
                    If va >= 1 Then
                        If kaikou = 0 Then
                            Call AddLINES_WALL(xlSheet, CSng(x31 + wx), CSng(y31 - wy), CSng(x31 + wx), CSng(y31 - wy - len), 64, True)
                        Else
                            Call AddLINES_WALL(xlSheet, CSng(x31 + wx), CSng(y31 - wy), CSng(x31 + wx), CSng(y31 - wy - len), 64, False)
                        End If
                        Call AddRect(xlSheet, x31 + wx - MR / 2, y31 - wy - MR / 2, MR, MR, True)
                        Call AddRect(xlSheet, x31 + wx - MR / 2, y31 - wy - len - MR / 2, MR, MR, True)

                        ' The number sits just left of the wall near its midpoint, in a 15 × 30
                        ' box.
                        AddTextBOX(xlSheet, x31 + wx - 15, y31 - wy - len / 2 - 9, 15, 30, CStr(va), "Y")
                    End If
                End If

            Next

            Table = Nothing
            Table = SWdt_N1

            ' Rows of SWdt_N1 have no Wname filter. Any row with Nno >= 1 is drawn as a straight
            ' line from (Xs, Ys) to (Xe, Ye), with the number at the midpoint.
            For i = 0 To Table.Rows.Count - 1
                row = Table.Rows(i)

                va = CInt(row("Nno"))
                x1 = Val(row("Xs")) * tINFOS.Bairitu : y1 = Val(row("Ys")) * tINFOS.Bairitu
                x2 = Val(row("Xe")) * tINFOS.Bairitu : y2 = Val(row("Ye")) * tINFOS.Bairitu
                ' The line itself uses only the two endpoints; this length does not affect the
                ' drawing.
                len = Val(row("Wlen")) * tINFOS.Bairitu
                If va >= 1 Then
                    Call AddLINES_WALL(xlSheet, CSng(x31 + x1), CSng(y31 - y1), CSng(x31 + x2), CSng(y31 - y2), 64, True)
                    Call AddRect(xlSheet, x31 + x1 - MR / 2, y31 - y1 - MR / 2, MR, MR, True)
                    Call AddRect(xlSheet, x31 + x2 - MR / 2, y31 - y2 - MR / 2, MR, MR, True)

                    AddTextBOX(xlSheet, x31 + (x1 + x2) / 2 - 15, y31 - (y1 + y2) / 2 - 15, 30, 15, CStr(va), "X")
                End If
            Next

            '重心剛心
            Call AddTextBOX(xlSheet, x31 + CDbl(gousin(0) * tINFOS.Bairitu) - 15, y31 - CDbl(gousin(1) * tINFOS.Bairitu) - 16, 30, 30, "▲", "X") '剛心
            Call AddTextBOX(xlSheet, x31 + CDbl(jusin(0) * tINFOS.Bairitu) - 15, y31 - CDbl(jusin(1) * tINFOS.Bairitu) - 16, 30, 30, "●", "X") '重心

            ' With FlCnt zero the function stops here and reports success. The second plot's axes
            ' and any flSINFO_2 shapes drawn earlier stay on the sheet; only its walls and centre
            ' marks are left out.
            If tINFOS.FlCnt = 0 Then Return True


            Table = Nothing
            ' The second-plot tables repeat the first-plot rules, with the gousin1/gousin2 origin
            ' in place of x31/y31.
            Table = SWdt_X2

            For i = 0 To Table.Rows.Count - 1
                row = Table.Rows(i)

                If row("Wname") < 500 Then
                    va = CInt(row("Wname"))
                    wx = Val(row("Wx")) * tINFOS.Bairitu
                    wy = Val(row("Wy")) * tINFOS.Bairitu

                    len = Val(row("Wlen")) * tINFOS.Bairitu
                    kaikou = Val(row("kaikou"))
                    If va >= 1 Then
                        If kaikou = 0 Then
                            Call AddLINES_WALL(xlSheet, CSng(gousin1 + wx), CSng(gousin2 - wy), CSng(gousin1 + wx + len), CSng(gousin2 - wy), 64, True)
                        Else
                            Call AddLINES_WALL(xlSheet, CSng(gousin1 + wx), CSng(gousin2 - wy), CSng(gousin1 + wx + len), CSng(gousin2 - wy), 64, False)
                        End If
                        Call AddRect(xlSheet, gousin1 + wx - MR / 2, gousin2 - wy - MR / 2, MR, MR, True)
                        Call AddRect(xlSheet, gousin1 + wx + len - MR / 2, gousin2 - wy - MR / 2, MR, MR, True)

                        AddTextBOX(xlSheet, gousin1 + wx + len / 2 - 15, gousin2 - wy - 15, 30, 15, CStr(va), "X")
                    End If
                End If
            Next

            Table = Nothing
            Table = SWdt_Y2

            For i = 0 To Table.Rows.Count - 1
                row = Table.Rows(i)

                If row("Wname") < 500 Then
                    va = CInt(row("Wname"))
                    wx = Val(row("Wx")) * tINFOS.Bairitu
                    wy = Val(row("Wy")) * tINFOS.Bairitu
                    len = Val(row("Wlen")) * tINFOS.Bairitu
                    kaikou = Val(row("kaikou"))
                    If va >= 1 Then
                        If kaikou = 0 Then
                            Call AddLINES_WALL(xlSheet, CSng(gousin1 + wx), CSng(gousin2 - wy), CSng(gousin1 + wx), CSng(gousin2 - wy - len), 64, True)
                        Else
                            Call AddLINES_WALL(xlSheet, CSng(gousin1 + wx), CSng(gousin2 - wy), CSng(gousin1 + wx), CSng(gousin2 - wy - len), 64, False)
                        End If
                        Call AddRect(xlSheet, gousin1 + wx - MR / 2, gousin2 - wy - MR / 2, MR, MR, True)
                        Call AddRect(xlSheet, gousin1 + wx - MR / 2, gousin2 - wy - len - MR / 2, MR, MR, True)

                        ' Unlike the first plot, the vertical-wall label here uses an 18 × 18 box
                        ' placed 18 points left of the wall.
                        AddTextBOX(xlSheet, gousin1 + wx - 18, gousin2 - wy - len / 2 - 9, 18, 18, CStr(va), "Y")
                    End If
                End If

            Next

            Table = Nothing
            Table = SWdt_N2

            ' Diagonal walls on the second plot follow the same endpoint rule as SWdt_N1, with no
            ' Wname filter.
            For i = 0 To Table.Rows.Count - 1
                row = Table.Rows(i)

                va = CInt(row("Nno"))
                x1 = Val(row("Xs")) * tINFOS.Bairitu : y1 = Val(row("Ys")) * tINFOS.Bairitu
                x2 = Val(row("Xe")) * tINFOS.Bairitu : y2 = Val(row("Ye")) * tINFOS.Bairitu
                len = Val(row("Wlen")) * tINFOS.Bairitu
                If va >= 1 Then
                    Call AddLINES_WALL(xlSheet, CSng(gousin1 + x1), CSng(gousin2 - y1), CSng(gousin1 + x2), CSng(gousin2 - y2), 64, True)
                    Call AddRect(xlSheet, gousin1 + x1 - MR / 2, gousin2 - y1 - MR / 2, MR, MR, True)
                    Call AddRect(xlSheet, gousin1 + x2 - MR / 2, gousin2 - y2 - MR / 2, MR, MR, True)

                    AddTextBOX(xlSheet, gousin1 + (x1 + x2) / 2 - 15, gousin2 - (y1 + y2) / 2 - 15, 30, 15, CStr(va), "X")
                End If
            Next

            '重心剛心
            Call AddTextBOX(xlSheet, gousin1 + CDbl(gousin(2) * tINFOS.Bairitu) - 15, gousin2 - CDbl(gousin(3) * tINFOS.Bairitu) - 16, 30, 30, "▲", "X") '剛心
            Call AddTextBOX(xlSheet, gousin1 + CDbl(jusin(2) * tINFOS.Bairitu) - 15, gousin2 - CDbl(jusin(3) * tINFOS.Bairitu) - 16, 30, 30, "●", "X") '重心

        Catch ex As Exception
            ' Shapes added before the failure are not removed, so the sheet keeps a partial
            ' drawing when False is returned.
            LogOut("ER", "伏図出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        ' Reached only when both plots were drawn without an exception.
        Return True

    End Function

#End Region

End Module
