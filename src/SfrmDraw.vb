''' <summary>
''' Button1 draws one black 3-pixel line on PictureBox1 from (0,0) to (100,100) through a
''' short-lived Graphics. Nothing stores the line, so a repaint of the box can erase it.
''' </summary>
Public Class SfrmDraw

    Private Sub SfrmDraw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Function drawdata() As Object
        Dim gr As Graphics
        gr = Me.PictureBox1.CreateGraphics

        Dim p As New Pen(Color.Black, 3)
        gr.DrawLine(p, 0, 0, 100, 100)
        p.Dispose()
        gr.Dispose()

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        drawdata()
    End Sub
End Class
