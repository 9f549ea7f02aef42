' Adds a grid text column that paints any cell whose value reads as "0" in white on black and
' draws every other cell normally.
Namespace GridCombo.Forms
Public Class MyDataGridTextBoxColumn
    Inherits DataGridTextBoxColumn

    Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, _
        ByVal bounds As System.Drawing.Rectangle, _
        ByVal source As CurrencyManager, _
        ByVal rowNum As Integer, _
        ByVal backBrush As Brush, ByVal foreBrush As Brush, _
        ByVal alignToRight As Boolean)

        Dim obj As Object = Me.GetColumnValueAtRow(source, rowNum)

        ' Nothing and DBNull are ruled out before CStr runs; CStr turns an integer 0 into "0", so
        ' numeric zero and the string "0" both get the inverted colours.
        If Not (obj Is Nothing) AndAlso Not IsDBNull(obj) AndAlso CStr(obj) = "0" Then
            foreBrush = System.Drawing.Brushes.White
            backBrush = System.Drawing.Brushes.Black
        End If

        MyBase.Paint(g, bounds, source, rowNum, backBrush, foreBrush, alignToRight)
    End Sub
End Class
End Namespace
