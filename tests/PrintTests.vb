Imports System.Globalization
Imports System.Reflection

Public Class PrintTests
    ' The stand-in's printout of one sheet of a workbook: the lines after "Sheet<TAB>name"
    Private Shared Function Sheet(ByVal book As String, ByVal name As String) As String()
        ' Skip(1) drops the header line, and TakeWhile stops at the next sheet header; if no sheet
        ' has that name, the result is empty.
        Return File.ReadAllLines(Path.Combine(Path.GetTempPath(), book & ".print.txt")).SkipWhile(Function(x) x <> "Sheet" & vbTab & name).
            Skip(1).TakeWhile(Function(x) Not x.StartsWith("Sheet" & vbTab)).ToArray()
    End Function

    Private Shared Function Shp(ByVal kind As String, ByVal ParamArray v() As Double) As String
        ' Each value goes through Single before invariant formatting, so Double noise such as
        ' 0.30000000000000004 prints as 0.3.
        Return "Shape" & vbTab & kind & vbTab & String.Join(vbTab, v.Select(Function(x) CSng(x).ToString(CultureInfo.InvariantCulture))) & vbTab
    End Function

    ' 印刷プレビュー・印刷 and 伏図 from the report of the saved 2階建て (plan scale 25 pt/m)
    <Fact> Public Sub PrintCarriesNameOutlineScoresAndPlan()
        UI.Run(Sub()
                   ' m is the message count before the run, so the later check looks only at
                   ' messages added by this test.
                   Dim fn = Tmp("print"), m = UI.Messages.Count, sc As New List(Of String)
                   Make(True)
                   Try
                       Assert.True(SaveOpen(fn))
                       Report(Sub(f)
                                  DirectCast(f.Controls.Find("btnPreview", True)(0), Button).PerformClick()
                                  ' The handler is private, so it is reached by reflection with
                                  ' the form as sender and Nothing as event args.
                                  GetType(SfrmReport).GetMethod("linkDraw_LinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, Nothing})
                                  ' The order matches cells AB8, AB9, AB10, AB11 and C18, which
                                  ' the Result check pairs by index.
                                  For Each k In {"lblJtx2", "lblJty2", "lblJtx1", "lblJty1", "lblAllResult"}
                                      sc.Add(Lbl(f, k))
                                  Next
                              End Sub)
                       Assert.Empty(UI.Messages.Skip(m))
                       Dim g = Sheet("OutImage_DET", "Gaiyou")
                       ' "&9" is the Excel header code for 9-point text, placed ahead of the
                       ' building name.
                       Assert.StartsWith("RightHeader" & vbTab & "&9試験邸\n", g.Single(Function(x) x.StartsWith("RightHeader")))
                       Assert.Subset(g.ToHashSet(), {"L5" & vbTab & "試験邸", "L6" & vbTab & "東京都千代田区", "L8" & vbTab & "2階建て", "L9" & vbTab & "軽い建物"}.ToHashSet())
                       Assert.DoesNotContain(Sheet("OutImage_DET", "Hensin1"), Function(x) x.StartsWith("B44" & vbTab)) ' no triangles, no row
                       Assert.Subset(Sheet("OutImage_DET", "Result").ToHashSet(), {"AB8", "AB9", "AB10", "AB11", "C18"}.Select(Function(c, i) c & vbTab & sc(i)).ToHashSet())
                       ' 伏図: the floor outlines and every wall line (with its number) from each floor's origin mark
                       Dim d = Sheet("OutDraw", "DrawData"), o = d.Where(Function(x) x.StartsWith("Shape" & vbTab & "Oval")).Select(Function(x) x.Split(vbTab)).ToArray()
                       Assert.Contains("B2" & vbTab & "試験邸", d)
                       For fl = 0 To 1
                           ' Each origin is the first oval's position plus 4 on both axes; each
                           ' floor's first area is checked.
                           Dim ox = CDbl(o(fl)(2)) + 4, oy = CDbl(o(fl)(3)) + 4, ar = If(fl = 0, flSINFO_1, flSINFO_2)(0)
                           ' Sheet y grows downward, so the top edge is oy − (ly + lb) × 25; a 6 ×
                           ' 6 m area at the origin would give (ox, oy − 150, 150, 150).
                           Assert.Contains(Shp("Rectangle", ox + ar.lx * 25, oy - (ar.ly + ar.lb) * 25, ar.la * 25, ar.lb * 25), d)
                           Assert.DoesNotContain(Shp("Line", ox, oy, 0, 0), d) ' no triangles, none drawn
                           For Each t In If(fl = 0, {SWdt_X1, SWdt_Y1}, {SWdt_X2, SWdt_Y2})
                               For Each r As DataRow In t.Rows
                                   Dim x = ox + Val(r("Wx")) * 25, y = oy - Val(r("Wy")) * 25, l = Val(r("Wlen")) * 25
                                   ' X-table walls are horizontal with width l; Y-table walls are
                                   ' vertical, drawn upward with height −l.
                                   Assert.Contains(If(t Is SWdt_X1 Or t Is SWdt_X2, Shp("Line", x, y, l, 0), Shp("Line", x, y, 0, -l)), d)
                                   ' Each wall also needs a text box whose line ends with the
                                   ' wall's name.
                                   Assert.Contains(d, Function(s) s.StartsWith("Shape" & vbTab & "TextBox") AndAlso s.EndsWith(vbTab & r("Wname")))
                               Next
                           Next
                       Next
                   Finally
                       File.Delete(fn)
                       For Each b In {"OutImage_DET", "OutDraw"}
                           File.Delete(Path.Combine(Path.GetTempPath(), b & ".print.txt"))
                       Next
                   End Try
               End Sub)
    End Sub
End Class
