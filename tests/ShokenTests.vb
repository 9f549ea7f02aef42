''' <summary>
''' Tests the findings dialog SfrmShoken, opened from the report's link. Each entry is stored as one
''' "category,text" line in SHOKEN.ini. Selecting a row adds its text under the report's existing
''' findings. The second test checks that commas in the text survive, that a new category joins the
''' combo, and which row a save after 修正 updates.
''' </summary>
Public Class ShokenTests
    <Fact>
    Public Sub EntryIsStoredAndWrittenIntoReport()
        UI.Run(Sub()
                   Dim ini = Application.StartupPath & "/SHOKEN.ini"
                   ' Deleted so the file ends up holding only the two entries saved here.
                   File.Delete(ini)
                   Dim rep As New SfrmReport
                   rep.txtSonota.Text = "既存の所見"
                   UI.OnDialog(Sub(f)
                                   Dim s = DirectCast(f, SfrmShoken)
                                   For Each e In {({"基礎", "基礎を補修する"}), ({"屋根", "瓦を軽量化する" & vbCrLf & "金属板葺とする"})}
                                       s.cmbCat.Text = e(0)
                                       s.txtShoken_D.Text = e(1)
                                       s.btnSave.PerformClick()
                                   Next
                                   ' Row 1 is the 屋根 entry, whose two-line text is the one
                                   ' expected in the report.
                                   s.dgShoken.CurrentRowIndex = 1
                                   UI.Click(s.dgShoken)
                                   s.btnSelect.PerformClick()
                                   s.btnEnd.PerformClick()
                               End Sub)
                   Try
                       UI.Click(rep.linkShoken)
                       ' A line break in the text is expected to be saved as "C_R", so each entry
                       ' stays on one line.
                       Assert.Equal({"基礎,基礎を補修する", "屋根,瓦を軽量化するC_R金属板葺とする"}, File.ReadAllLines(ini, Text.Encoding.Default))
                       Assert.Equal("既存の所見" & vbCrLf & "瓦を軽量化する" & vbCrLf & "金属板葺とする", rep.txtSonota.Text)
                   Finally
                       rep.Dispose()
                       File.Delete(ini)
                   End Try
               End Sub)
    End Sub
    <Fact>
    Public Sub EditKeepsCommasNewCategoryAndLoadedRow()
        UI.Run(Sub()
                   Dim ini = Application.StartupPath & "/SHOKEN.ini"
                   ' The first entry's text itself holds a comma, which must survive loading and
                   ' saving.
                   File.WriteAllLines(ini, {"基礎,補修する,または補強する", "屋根,軽量化する"}, Text.Encoding.Default)
                   Dim rep As New SfrmReport
                   Dim cats As Object() = Nothing
                   UI.OnDialog(Sub(f)
                                   Dim s = DirectCast(f, SfrmShoken)
                                   s.cmbCat.Text = "壁"
                                   s.txtShoken_D.Text = "壁を増設する"
                                   s.btnSave.PerformClick()
                                   ' Captured after the save, so the new category 壁 is expected
                                   ' among the items.
                                   cats = s.cmbCat.Items.Cast(Of Object).ToArray()
                                   ' 修正 loads the second row; saving after a click on the first still updates the second
                                   s.dgShoken.CurrentRowIndex = 1
                                   s.cmdOffRead.PerformClick()
                                   s.dgShoken.CurrentRowIndex = 0
                                   UI.Click(s.dgShoken)
                                   s.txtShoken_D.Text = "金属板葺とする"
                                   s.btnSave.PerformClick()
                                   s.btnEnd.PerformClick()
                               End Sub)
                   Try
                       UI.Click(rep.linkShoken)
                       Assert.Contains("壁", cats)
                       ' The new entry is appended last, and the second line is replaced in place.
                       Assert.Equal({"基礎,補修する,または補強する", "屋根,金属板葺とする", "壁,壁を増設する"}, File.ReadAllLines(ini, Text.Encoding.Default))
                   Finally
                       rep.Dispose()
                       File.Delete(ini)
                   End Try
               End Sub)
    End Sub
End Class
