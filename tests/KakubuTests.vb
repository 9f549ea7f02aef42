''' <summary>
''' Opens SfrmKakubu twice from the main menu. The first opening marks labels on three tabs, types
''' two texts and saves. The second opening reads the marks back and closes. The test then compares
''' kakubuINFO with the clicked label names.
''' </summary>
Public Class KakubuTests
    <Fact>
    Public Sub MarksLandInKakubuINFOAndComeBack()
        UI.Run(Sub()
                   releaseGlobals()
                   targetFileName = "new"
                   tINFOS.Name = "各部邸"
                   Dim marks As String = Nothing
                   UI.OnDialog(Sub(f)
                                   Dim k = DirectCast(f, SfrmKakubu)
                                   ' lblji01 is clicked twice, so it ends unmarked and jibanName
                                   ' keeps only lblji02 and lblji05. Of the two 基礎 labels only
                                   ' lblki05 is expected to stay, so the later click replaces the
                                   ' earlier one.
                                   For Each l In {k.lblji01, k.lblji02, k.lblji05, k.lblji01, k.lblki02, k.lblki05}
                                       UI.Click(l)
                                   Next
                                   k.txtjiban.Text = "造成地の盛土"
                                   k.TabC.SelectedIndex = 1
                                   For Each l In {k.lblsu03, k.lblyo01, k.lblya02}
                                       UI.Click(l)
                                   Next
                                   k.TabC.SelectedIndex = 2
                                   UI.Click(k.lblso04)
                                   k.txtSonoTxt4.Text = "シロアリ被害"
                                   k.btnSave.PerformClick()
                               End Sub)
                   UI.OnDialog(Sub(f)
                                   Dim k = DirectCast(f, SfrmKakubu)
                                   ' Read in the second opening, so each mark shows what the first
                                   ' opening saved; lblji01 and lblki02 are expected to be blank.
                                   marks = String.Concat(k.lblji01.Text, k.lblji05.Text, k.lblki02.Text, k.lblki05.Text, k.txtSonoTxt4.Text)
                                   k.btnClose.PerformClick()
                               End Sub)
                   Using m As New FrmMenuMain
                       m.Show()
                       ' Pressed twice: the first press saves through the first handler, and the
                       ' second reads back through the second.
                       m.btnSKakubu.PerformClick()
                       m.btnSKakubu.PerformClick()
                   End Using
                   With kakubuINFO
                       Assert.Equal({"lblji02,lblji05", "造成地の盛土", "lblki05", "lblsu03", "lblyo01", "lblya02", "lblso04", "シロアリ被害"},
                                    {.jibanName, .jibanTxt, .kisoName, .suiName, .yokoName, .yaneName, .sonoName, .sonoTxt4})
                   End With
                   Assert.Equal("●●シロアリ被害", marks)
               End Sub)
    End Sub
End Class
