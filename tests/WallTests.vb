''' <summary>
''' Drives the wall screen end to end on the UI thread from UI.Run, scripting each modal dialog.
''' UI.OnDialog queues handlers that run in order on the next dialogs that are not message boxes,
''' and UI.Answer queues replies for message boxes. The tests then check the stored rows, the grid
''' cells and the ΣPwi/ΣSwi totals. Fill and NewWallScreen are the shared steps of both tests.
''' </summary>
Public Class WallTests
    ' Fills the wall detail dialog (壁No, X, Y, 壁長, then part codes looked up in the lists) and presses 決定.
    Private Sub Fill(ByVal f As Form, ByVal no As String, ByVal x As String, ByVal y As String, ByVal len As String, ByVal ParamArray codes() As String)
        Dim d As SfrmWallDetail = CType(f, SfrmWallDetail)
        ' When the wall number box is disabled, number, position and length keep whatever the
        ' dialog loaded, and only the codes are written.
        If d.cmbWname.Enabled Then
            d.cmbWname.Text = no
            d.txtWx.Text = x
            d.txtWy.Text = y
            d.txtWlen.Text = len
        End If
        Dim c() As TextBox = {d.txtWall1Code, d.txtJikuCode, d.txtWall2Code}
        ' Codes go to the first, axis and second code boxes in that order. An empty string clears
        ' a box, and a fourth code would run past the array.
        For i As Integer = 0 To codes.Length - 1
            c(i).Text = codes(i)
        Next
        d.btnExec.PerformClick()
    End Sub

    Private Function NewWallScreen() As SfrmWallT
        releaseGlobals()
        setwallListP()
        ' releaseGlobals and setwallListP run before the screen is built, so it starts from what
        ' they leave.
        Dim w As New SfrmWallT
        w.Show()
        Return w
    End Function

    ' 1F X and Y walls entered through 詳細設定 show their Pwi and the totals ΣPwi/ΣSwi; edit and delete
    ' work; the report no longer stops at the walls; an empty wall length is refused.
    <Fact>
    Public Sub WallsEnteredThroughTheDialog()
        UI.Run(Sub()
                   Dim w As SfrmWallT = NewWallScreen()
                   UI.OnDialog(Sub(f)
                                   ' The empty length is refused with a message box, which gets
                                   ' the default OK. G101 stays in its box, so the next Fill
                                   ' registers the wall with length 2.
                                   Fill(f, "1", "0", "0", "", "G101")
                                   Fill(f, "1", "0", "0", "2")
                                   CType(f, SfrmWallDetail).btnClear.PerformClick()
                                   ' The second wall has only a second code, N101. The dialog is
                                   ' closed afterwards so btnDetail returns.
                                   Fill(f, "2", "0", "3.64", "1", "", "", "N101")
                                   f.Close()
                               End Sub)
                   w.btnDetail.PerformClick()
                   Assert.Equal("エラー:壁No・座標・壁長・基礎・接合部はすべてセットして下さい", UI.Messages.Last())
                   Assert.Equal("G101", SWdt_X1.Rows(0)("W1code"))
                   Assert.Equal({"5.2", "624.00", "5.20", "10.40", "1248.00"}, {SWdt_X1.Rows(0)("W1pw"), SWdt_X1.Rows(0)("W1sw"), SWdt_X1.Rows(0)("SumPw"), w.gdX1(0, 34), w.gdX1(0, 35)})
                   ' 11.50 − 10.40 = 1.10 and 1380 − 1248 = 132 are the second wall's share.
                   ' Column 34 holds 10.40, which is SumPw 5.20 for length 2.
                   Assert.Equal({"11.50", "1380.00"}, {w.txtPwiX1.Text, w.txtSwiX1.Text})
                   ' This Yes is for the delete confirmation box.
                   UI.Answer(DialogResult.Yes)
                   w.gdX1.CurrentRowIndex = 1
                   w.btnDel.PerformClick()
                   ' Removing row 1, the N101 wall, leaves only the first wall's 10.40.
                   Assert.Equal({1, "10.40"}, {SWdt_X1.Rows.Count, w.txtPwiX1.Text})

                   w.TabC.SelectedIndex = 1
                   UI.OnDialog(Sub(f)
                                   Fill(f, "101", "0", "0", "1.82", "", "J204", "N101")
                                   f.Close()
                               End Sub)
                   w.btnDetail.PerformClick()
                   ' The 7.83 is SumPw 4.30 × length 1.82 = 7.826, rounded.
                   Assert.Equal({"4.30", "7.83", "7.83"}, {SWdt_Y1.Rows(0)("SumPw"), w.gdY1(0, 34), w.txtPwiY1.Text})
                   Dim code As String = Nothing
                   UI.OnDialog(Sub(f)
                                   ' The edit dialog opens with the stored axis code. Fill then
                                   ' changes only the length to 2, so Pwi becomes 4.30 × 2 = 8.60.
                                   code = CType(f, SfrmWallDetail).txtJikuCode.Text
                                   Fill(f, "101", "0", "0", "2")
                               End Sub)
                   w.btnEdit.PerformClick()
                   Assert.Equal({"J204", 1, "8.60", "8.60"}, {code, SWdt_Y1.Rows.Count, SWdt_Y1.Rows(0)("Pwi"), w.txtPwiY1.Text})
                   w.btnSave.PerformClick()

                   flSINFO_1 = New FLOOR_S() {New FLOOR_S With {.la = 4, .lb = 6, .lxe = 6, .lye = 4}}
                   ' The message count is taken here so that only boxes raised by the report are
                   ' searched.
                   Dim n As Integer = UI.Messages.Count
                   Dim r As New SfrmReport
                   r.Show()
                   ' Visible is read before Close, so it shows the report survived its own Load.
                   Dim shown As Boolean = r.Visible
                   r.Close()
                   Assert.True(shown)
                   Assert.DoesNotContain(UI.Messages.Skip(n), Function(m) m.Contains("壁耐力"))
               End Sub)
    End Sub

    ' A diagonal wall registered on the 1F tab gets its length and components; its X component is
    ' entered as wall n+200 of the 1F X table; deleting the diagonal wall removes both components.
    <Fact>
    Public Sub DiagonalWallAndItsComponents()
        UI.Run(Sub()
                   Dim w As SfrmWallT = NewWallScreen()
                   w.TabC.SelectedIndex = 4
                   w.txtXs.Text = "1"
                   w.txtYs.Text = "1"
                   w.txtXe.Text = "4"
                   w.txtYe.Text = "5"
                   w.cmbEntry.PerformClick()
                   Dim n As DataRow = SWdt_N1.Rows(0)
                   ' Start (1,1) and end (4,5) give components 3 and 4, and a length of √(3²+4²) =
                   ' 5.
                   Assert.Equal({301, "5.000", "3.000", "4.000", "1.000", "3.000"}, {n("Nno"), n("Wlen"), n("X_Wlen"), n("Y_Wlen"), n("X_xs"), n("X_ys")})
                   Assert.True(w.cmbAddX.Enabled And w.lblN_X.Visible)

                   ' The confirmation form comes first, then the wall detail dialog, so the
                   ' handlers are queued in that order.
                   UI.OnDialog(Sub(f) CType(f, SfrmWallN_CHK).cmbBtn.PerformClick())
                   UI.OnDialog(Sub(f) Fill(f, "", "", "", "", "G101"))
                   w.cmbAddX.PerformClick()
                   Dim x As DataRow = SWdt_X1.Rows(0)
                   ' Pwi 15.60 is G101's 5.20 × X component length 3.
                   Assert.Equal({501, "1.000", "3.000", "3.000", "15.60"}, {x("Wname"), x("Wx"), x("Wy"), x("Wlen"), x("Pwi")})
                   Assert.False(w.cmbAddX.Enabled Or w.lblN_X.Visible)
                   UI.OnDialog(Sub(f) CType(f, SfrmWallN_CHK).cmbBtn.PerformClick())
                   UI.OnDialog(Sub(f) Fill(f, "", "", "", "", "G101"))
                   w.cmbAddY.PerformClick()
                   ' The Y component of diagonal 301 is numbered 601.
                   Assert.Equal(601, SWdt_Y1.Rows(0)("Wname"))

                   UI.Answer(DialogResult.Yes)
                   w.btnDel_N.PerformClick()
                   Assert.Equal({0, 0, 0}, {SWdt_N1.Rows.Count, SWdt_X1.Rows.Count, SWdt_Y1.Rows.Count})
                   w.Close()
               End Sub)
    End Sub
End Class
