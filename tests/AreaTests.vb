''' <summary>
''' Tests the floor-area dialog FrmNeedS, which the main menu's btnSMenseki button opens. Input
''' types rows into named boxes and presses btnExec once per row. The first tab gets floor-1
''' rectangles, a balcony and a triangle, and the second tab gets one floor-2 rectangle. The test
''' then checks the messages, the totals S1 and S2 and the stored area lists.
''' </summary>
Public Class AreaTests
    ' Fills an input dialog: each row of values goes into the named boxes, then 決定; the dialog is closed at the end.
    Private Sub Input(ByVal names As String, ParamArray rows()() As String)
        UI.OnDialog(Sub(f)
                        For Each r In rows
                            Dim n = names.Split(","c)
                            For i = 0 To n.Length - 1
                                Dim c = f.Controls.Find(n(i), True)(0)
                                ' A check box is ticked only for "1"; every other control takes
                                ' the value as its text.
                                If TypeOf c Is CheckBox Then DirectCast(c, CheckBox).Checked = (r(i) = "1") Else c.Text = r(i)
                            Next
                            ' Pressing btnExec once per row makes each row its own entry;
                            ' Find(...)(0) throws if a name is wrong.
                            DirectCast(f.Controls.Find("btnExec", True)(0), Button).PerformClick()
                        Next
                        f.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub RectanglesBalconyAndTriangleGiveS1S2()
        UI.Run(Sub()
                   ' Starts from cleared globals, a new file and one floor, so S1 and S2 come only
                   ' from the rows entered below.
                   releaseGlobals()
                   targetFileName = "new"
                   tINFOS.Name = "面積邸"
                   tINFOS.FlCnt = 1
                   UI.Messages.Clear()
                   UI.OnDialog(Sub(f)
                                   Dim n = DirectCast(f, FrmNeedS)
                                   Const SQ = "txt_lx,txt_ly,txt_a,txt_b,chkBal"
                                   ' The first row has empty a and b and is expected to be refused
                                   ' with the first message of the assertion below; the last row,
                                   ' a = 2, is the one deleted later.
                                   Input(SQ, {"0", "0", "", "", "0"}, {"0", "0", "3.64", "5.46", "0"}, {"0", "5.46", "1.82", "0.91", "1"}, {"3.64", "4", "2", "1", "0"})
                                   UI.Click(n.linkSq)
                                   ' sorted by a (descending), the grid shows the third row second
                                   Sdt01.DefaultView.Sort = "a DESC"
                                   n.gd1.CurrentRowIndex = 1
                                   UI.Click(n.gd1)
                                   ' Yes is queued before btnDelete so the confirmation is
                                   ' recorded and the selected row is actually removed.
                                   UI.Answer(DialogResult.Yes)
                                   n.btnDelete.PerformClick()
                                   ' Corners (3.64,0), (6.64,0), (3.64,4) give sides of 3, 4 and 5
                                   ' m and an area of 6.
                                   Input("txt_x1,txt_y1,txt_x2,txt_y2,txt_x3,txt_y3", {"3.64", "0", "6.64", "0", "3.64", "4"})
                                   UI.Click(n.linkTr)
                                   ' The second tab holds floor 2; its single 3.64 × 3.64
                                   ' rectangle gives 13.2496, which is expected as S2 13.25.
                                   n.tabS.SelectedIndex = 1
                                   Input(SQ, {"0", "0", "3.64", "3.64", "0"})
                                   UI.Click(n.linkSq2)
                                   n.btnSave.PerformClick()
                               End Sub)
                   Using m As New FrmMenuMain
                       m.Show()
                       m.btnSMenseki.PerformClick()
                   End Using
                   ' Both lists must match in order: the refused row first, then the delete
                   ' confirmation.
                   Assert.Equal({"エラー:座標はすべてセットして下さい", "確認:選択されているデータを削除します。よろしいですか？"}, UI.Messages)
                   ' The expected S1 covers the 3.64 × 5.46 rectangle (19.8744), the triangle (6)
                   ' and the balcony row.
                   Assert.Equal(26.537D, needTINFO.S1)
                   Assert.Equal(13.25D, needTINFO.S2)
                   Assert.Equal({"", "●"}, flSINFO_1.Select(Function(s) s.bal))
                   Assert.Equal({4D, 3D, 5D}, {flTRSINFO_1(0).la, flTRSINFO_1(0).lb, flTRSINFO_1(0).lc})
                   Assert.Single(flSINFO_2)
               End Sub)
    End Sub
End Class
