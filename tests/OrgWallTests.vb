''' <summary>
''' Tests wall specs in 部材設定 in a fixed order: first a refused save, then a good save, then a reload
''' into a cleared list, then a print. The last check reads the print output after UI.Run returns.
''' </summary>
Public Class OrgWallTests
    ' 部材設定: an entry added in the dialog is written to BUZAI.ini, read back into wallListOrg and
    ' printed on the sheet Wall4; an entry without a name is refused.
    <Fact>
    Public Sub AddedWallSpecIsSavedReadAndPrinted()
        Dim ini = Path.Combine(Application.StartupPath, "BUZAI.ini")
        UI.Run(Sub()
                   ' Starting without the file lets the File.Exists check prove that the refused
                   ' save wrote nothing.
                   File.Delete(ini)
                   Try
                       Dim f As New SfrmOrgWallSet
                       f.Show()
                       ' Finds a control by name at any nesting depth; indexing (0) throws if the
                       ' name is missing.
                       Dim c = Function(n As String) f.Controls.Find(n, True)(0)
                       c("txtCode").Text = "X901"
                       CType(c("cmbShubetu"), ComboBox).SelectedIndex = 2
                       c("txtKijunT").Text = "2.50"
                       c("txtGousei").Text = "300.00"
                       CType(c("btnSave"), Button).PerformClick()
                       Assert.Equal("エラー:壁コードと箇所名/仕様を入力して下さい。", UI.Messages.Last())
                       Assert.False(File.Exists(ini))
                       c("txtName").Text = "構造用合板 厚9mm"
                       CType(c("btnSave"), Button).PerformClick()
                       f.Close()
                       ' The line holds code, category index, kijunT, gousei and name, with the
                       ' numbers reformatted ("2.50" becomes 2.5, "300.00" becomes 300). It is
                       ' read with the system default encoding.
                       Assert.Equal("X901,2,2.5,300,構造用合板 厚9mm", File.ReadAllText(ini, System.Text.Encoding.Default).Trim())
                       ' Cleared so that index 0 can only be the entry read back from the file.
                       wallListOrg.Clear()
                       Call New SfrmOrgWallSet().getBuzaiDat()
                       Dim w = wallListOrg(0)
                       Assert.Equal({"X901", 2, "構造用合板 厚9mm", 2.5D, 300D}, {w.code, w.category, w.name, w.kijunT, w.gousei})
                       ' Empty wall tables with their columns set up are given to the print
                       ' routine.
                       SWdt_X1 = New DataTable
                       setWallSeiDt(SWdt_X1)
                       SWdt_Y1 = New DataTable
                       setWallSeiDt(SWdt_Y1)
                       Assert.True(printSeiExcelFile(New SfrmReport, True))
                   Finally
                       File.Delete(ini)
                       ' Runs after the file is deleted: resetting globals and reloading the list
                       ' keeps X901 out of later tests.
                       releaseGlobals()
                       Call New SfrmOrgWallSet().getBuzaiDat()
                   End Try
               End Sub)
        ' Row 5 must carry the code in B, category 2 printed as 外壁 in D, the name in H, kijunT in
        ' Y and gousei in AB.
        Assert.Contains(String.Join(vbLf, "B5" & vbTab & "X901", "D5" & vbTab & "外壁", "H5" & vbTab & "構造用合板 厚9mm", "Y5" & vbTab & "2.5", "AB5" & vbTab & "300"),
                        File.ReadAllText(Path.Combine(Path.GetTempPath(), "OutImage_DET.print.txt")))
    End Sub
End Class
