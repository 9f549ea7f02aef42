' Draws annotation shapes onto an Excel worksheet through Office interop: labelled text boxes,
' dash-dot lines, wall lines in two styles, outlined rectangles and small circles. Each function
' is independent and keeps no shared state. It adds one shape to the sheet's Shapes collection,
' styles it through the shape's DrawingObject.ShapeRange, and then drops its local reference.
' Every function catches any exception, logs it through C_Trace.LogOut with level "ER", and
' returns False instead of throwing, so callers must check the Boolean result to detect a failed
' draw. Positions and sizes are in points, as the Shapes.Add methods take them.
Imports Microsoft.Office.Interop

Friend Module M_DrawData


    ''' <summary>
    ''' ワークシートへのテキストボックス作成
    ''' </summary>
    ''' <param name="xlSheet">操作対象シート</param>
    ''' <param name="leftVal">座標：Ｘ座標</param>
    ''' <param name="topVal">座標：Ｙ座標</param>
    ''' <param name="widthVal">幅</param>
    ''' <param name="heightVal">高さ</param>
    ''' <param name="strDisp">表示文字列</param>
    ''' <param name="Direction">表示方向(X/Y)</param>
    ''' <returns>True:成功、False:失敗</returns>
    ''' <remarks></remarks>
    Public Function AddTextBOX(ByVal xlSheet As Excel.Worksheet, _
                                    ByVal leftVal As Single, _
                                    ByVal topVal As Single, _
                                    ByVal widthVal As Single, _
                                    ByVal heightVal As Single, _
                                    ByVal strDisp As String, _
                                    ByVal Direction As String) As Boolean
        ' The box is always created horizontal, and its orientation is changed only for Direction
        ' "X" or "Y", so any other value leaves a horizontal box with default alignment.
        Try
            With xlSheet
                Dim tmpShape As Excel.Shape
                ' AddTextbox takes left, top, width and height, so the box spans (leftVal, topVal)
                ' to (leftVal + widthVal, topVal + heightVal); for example 10, 20, 30, 12 covers x
                ' 10 to 40 and y 20 to 32.
                tmpShape = .Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, leftVal, topVal, widthVal, heightVal)
                ' Characters() with no arguments addresses the whole text, so the font name and
                ' size set next apply to every character of strDisp.
                tmpShape.TextFrame.Characters().Text = strDisp
                tmpShape.TextFrame.Characters().Font.Name = "ＭＳ Ｐゴシック"
                ' Only the two marker glyphs get 12-point text; every other string, including an
                ' empty one, is drawn at 7 points.
                If strDisp = "●" Or strDisp = "▲" Then
                    tmpShape.TextFrame.Characters().Font.Size = 12
                Else
                    tmpShape.TextFrame.Characters().Font.Size = 7
                End If
                ' "X" gives horizontal text centred and sitting at the bottom of the box; "Y"
                ' gives text rotated to read upward, right-aligned and vertically centred.
                If Direction = "X" Then
                    tmpShape.TextFrame.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter '中央寄せ
                    tmpShape.TextFrame.VerticalAlignment = Microsoft.Office.Interop.Excel.XlVAlign.xlVAlignBottom
                    tmpShape.TextFrame.Orientation = Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal
                ElseIf Direction = "Y" Then
                    tmpShape.TextFrame.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight '右詰
                    tmpShape.TextFrame.VerticalAlignment = Microsoft.Office.Interop.Excel.XlVAlign.xlVAlignCenter
                    tmpShape.TextFrame.Orientation = Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationUpward
                End If
                '塗りつぶしなし　枠なし
                tmpShape.DrawingObject.ShapeRange.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                ' The border is given weight, dash, style and opacity before Visible is set to
                ' false, so the final assignment is what leaves the box with neither fill nor
                ' visible border.
                tmpShape.DrawingObject.ShapeRange.Line.Weight = 0.5
                tmpShape.DrawingObject.ShapeRange.Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
                tmpShape.DrawingObject.ShapeRange.Line.Style() = Microsoft.Office.Core.MsoLineStyle.msoLineSingle
                tmpShape.DrawingObject.ShapeRange.Line.Transparency() = 0.0
                tmpShape.DrawingObject.ShapeRange.Line.Visible() = Microsoft.Office.Core.MsoTriState.msoFalse
                ' Clearing the local only drops this reference; the shape itself stays on the
                ' sheet.
                tmpShape = Nothing
            End With
            Return True
        Catch ex As Exception
            ' Nothing is removed here, so a failure partway through can leave a partly styled
            ' shape on the sheet.
            C_Trace.LogOut("ER", "伏図・テキストボックス出力時にエラーが発生しました。詳細：" + ex.Message, True)
            Return False
        End Try
    End Function

    Public Function AddLINES(ByVal xlSheet As Excel.Worksheet, _
                    ByVal startX As Single, _
                    ByVal startY As Single, _
                    ByVal endX As Single, _
                    ByVal endY As Single, _
                    ByVal schemeColorNo As Integer, Optional ByVal Direction As String = "X") As Boolean

        Try
            With xlSheet
                Dim tmpShape As Excel.Shape
                ' AddLine takes the two endpoints, not a bounding box, so the line can run in any
                ' direction, including right to left.
                tmpShape = .Shapes.AddLine(startX, startY, endX, endY)
                tmpShape.DrawingObject.ShapeRange.Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineLongDashDot
                ' schemeColorNo goes straight to SchemeColor, and the line weight is left at its
                ' default, unlike the wall lines below.
                tmpShape.DrawingObject.ShapeRange.Line.ForeColor.SchemeColor = schemeColorNo
                tmpShape = Nothing
            End With
            Return True
        Catch ex As Exception
            C_Trace.LogOut("ER", "伏図・ライン出力時にエラーが発生しました。詳細：" + ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 　壁の線をトレースする
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <param name="startX"></param>
    ''' <param name="startY"></param>
    ''' <param name="endX"></param>
    ''' <param name="endY"></param>
    ''' <param name="schemeColorNo"></param>
    ''' <param name="boolStartLine"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddLINES_WALL(ByVal xlSheet As Excel.Worksheet, _
                        ByVal startX As Single, _
                        ByVal startY As Single, _
                        ByVal endX As Single, _
                        ByVal endY As Single, _
                        ByVal schemeColorNo As Integer, _
                        Optional ByVal boolStartLine As Boolean = False) As Boolean

        Try
            With xlSheet
                ' boolStartLine selects one of two styles: True gives a solid 3-point line, and
                ' False gives a 2-point double thin line with square dots.
                If boolStartLine = True Then
                    Dim tmpShape As Excel.Shape
                    tmpShape = .Shapes.AddLine(startX, startY, endX, endY)
                    tmpShape.DrawingObject.ShapeRange.Line.Weight = 3
                    tmpShape.DrawingObject.ShapeRange.Line.ForeColor.SchemeColor = schemeColorNo
                    tmpShape = Nothing
                Else
                    Dim tmpShape As Excel.Shape
                    tmpShape = .Shapes.AddLine(startX, startY, endX, endY)
                    tmpShape.DrawingObject.ShapeRange.Line.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
                    ' msoLineThinThin draws two parallel thin strokes, which the square-dot dash
                    ' then breaks into dots.
                    tmpShape.DrawingObject.ShapeRange.Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineThinThin
                    tmpShape.DrawingObject.ShapeRange.Line.Weight = 2.0
                    tmpShape.DrawingObject.ShapeRange.Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSquareDot
                    tmpShape.DrawingObject.ShapeRange.Line.ForeColor.SchemeColor = schemeColorNo
                    tmpShape = Nothing
                End If
            End With
            Return True
        Catch ex As Exception
            C_Trace.LogOut("ER", "伏図・ライン出力（壁）時にエラーが発生しました。詳細：" + ex.Message, True)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' 　負担範囲出力用
    '''　 選択時に表示されない問題（白色）に対応
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <param name="leftVal"></param>
    ''' <param name="topVal"></param>
    ''' <param name="widthVal"></param>
    ''' <param name="heightVal"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddRect(ByVal xlSheet As Excel.Worksheet, _
                                    ByVal leftVal As Single, _
                                    ByVal topVal As Single, _
                                    ByVal widthVal As Single, _
                                    ByVal heightVal As Single, _
                                    Optional ByVal boolWall As Boolean = False) As Boolean

        Try
            With xlSheet

                ' The rectangle's bounding box follows leftVal, topVal, widthVal and heightVal in
                ' the same way as the text box above.
                Dim tmpShapeObj As Excel.Shape
                'サイズ
                tmpShapeObj = .Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeRectangle, leftVal, topVal, widthVal, heightVal)
                '線色（黒）　ColorIndex見つけられないので対応
                tmpShapeObj.DrawingObject.ShapeRange.Line.ForeColor.SchemeColor = 64 '（黒）
                ' With boolWall True only the outline colour is set, so the rectangle keeps the
                ' default fill and line of a new autoshape.
                If boolWall = False Then
                    '塗りつぶし（白）　ColorIndex見つけられないので対応
                    tmpShapeObj.DrawingObject.ShapeRange.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
                    tmpShapeObj.DrawingObject.ShapeRange.Fill.ForeColor.SchemeColor = 65 '（白）
                    ' Transparency 1.0 makes the white fill fully see-through, so shapes
                    ' underneath stay visible while the border remains a 0.75-point opaque single
                    ' line.
                    tmpShapeObj.DrawingObject.ShapeRange.Fill.Transparency = 1.0
                    tmpShapeObj.DrawingObject.ShapeRange.Line.Weight = 0.75
                    tmpShapeObj.DrawingObject.ShapeRange.Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineSingle
                    tmpShapeObj.DrawingObject.ShapeRange.Line.Transparency() = 0.0
                    tmpShapeObj.DrawingObject.ShapeRange.Line.BackColor.RGB = RGB(255, 255, 255)

                End If
                tmpShapeObj = Nothing

            End With
            Return True
        Catch ex As Exception
            C_Trace.LogOut("ER", "伏図・テキストボックス出力時にエラーが発生しました。詳細：" + ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Draws a fixed 6 by 6 point oval whose bounding box starts at (leftVal, topVal), so its
    ''' centre lies at (leftVal + 3, topVal + 3); to centre it on (100, 50), a caller passes 97 and
    ''' 47.
    ''' </summary>
    Public Function AddCircle(ByVal xlSheet As Excel.Worksheet, _
                                   ByVal leftVal As Single, _
                                   ByVal topVal As Single) As Boolean

        Try
            With xlSheet

                Dim tmpShapeObj As Excel.Shape
                tmpShapeObj = .Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, leftVal, topVal, 6, 6)
                tmpShapeObj.DrawingObject.ShapeRange.Line.ForeColor.SchemeColor = 64 '（黒）
                tmpShapeObj.DrawingObject.ShapeRange.Line.BackColor.RGB = RGB(255, 255, 255)
                tmpShapeObj = Nothing

            End With
            Return True
        Catch ex As Exception
            C_Trace.LogOut("ER", "伏図・剛心出力時にエラーが発生しました。詳細：" + ex.Message, True)
            Return False
        End Try
    End Function

End Module
