' Stands in for Microsoft Excel's interop assembly: drawing shapes, kept on the sheet in memory and printed by Sheets.PrintOut.
Imports Microsoft.Office.Core

Namespace Microsoft.Office.Interop.Excel
    Public Class Shapes
        ''' <summary>
        ''' Shapes are kept only in this list, so a workbook saved with SaveAs loses them, while
        ''' Excel saves shapes with the sheet.
        ''' </summary>
        Friend ReadOnly L As New List(Of Shape)
        Private Function Add(k As String, x As Single, y As Single, w As Single, h As Single) As Shape
            Dim s As New Shape With {.K = k, .X = x, .Y = y, .W = w, .H = h}
            L.Add(s)
            Return s
        End Function
        Public Function AddShape(Type As MsoAutoShapeType, Left As Single, Top As Single, Width As Single, Height As Single) As Shape
            Return Add(Type.ToString().Substring(8), Left, Top, Width, Height)
        End Function
        Public Function AddLine(BeginX As Single, BeginY As Single, EndX As Single, EndY As Single) As Shape
            Return Add("Line", BeginX, BeginY, EndX - BeginX, EndY - BeginY)
        End Function
        Public Function AddTextbox(Orientation As MsoTextOrientation, Left As Single, Top As Single, Width As Single, Height As Single) As Shape
            Dim s = Add("TextBox", Left, Top, Width, Height)
            s.TextFrame.Orientation = Orientation
            Return s
        End Function
    End Class

    ' The drawing object and its shape range are the shape itself.
    Public Class Shape
        Friend K As String, X, Y, W, H As Single
        Public ReadOnly Property TextFrame As New TextFrame
        Public ReadOnly Property Fill As New FillFormat
        Public ReadOnly Property Line As New LineFormat
        Public ReadOnly Property DrawingObject As Shape
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property ShapeRange As Shape
            Get
                Return Me
            End Get
        End Property
    End Class

    Public Class TextFrame
        Private ReadOnly C As New Characters
        ''' <summary>
        ''' Start and Length are ignored and the whole text is returned, while Excel returns just
        ''' that span.
        ''' </summary>
        Public Function Characters(Optional Start As Object = Nothing, Optional Length As Object = Nothing) As Characters
            Return C
        End Function
        Public Property HorizontalAlignment As XlHAlign
        Public Property VerticalAlignment As XlVAlign
        Public Property Orientation As MsoTextOrientation
    End Class

    Public Class Characters
        Public Property Text As String = ""
        Public ReadOnly Property Font As New Font
    End Class

    Public Class Font
        Public Property Name As Object
        Public Property Size As Object
        Public Property ColorIndex As Object
        Public Property Bold As Object
        Public Property Italic As Object
        Public Property Underline As Object
    End Class

    Public Class FillFormat
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
        Public Property Transparency As Single
        Public ReadOnly Property ForeColor As New ColorFormat
    End Class

    Public Class LineFormat
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
        Public Property Weight As Single = 0.75
        Public Property DashStyle As MsoLineDashStyle = MsoLineDashStyle.msoLineSolid
        Public Property Style As MsoLineStyle = MsoLineStyle.msoLineSingle
        Public Property Transparency As Single
        Public ReadOnly Property ForeColor As New ColorFormat
        Public ReadOnly Property BackColor As New ColorFormat
    End Class

    Public Class ColorFormat
        Public Property SchemeColor As Integer
        Public Property RGB As Integer
    End Class
End Namespace
