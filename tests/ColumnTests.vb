''' <summary>J11 各階の柱耐力 (SfrmCT, 伝統構法) with its detail dialog SfrmCDetail.</summary>
Public Class ColumnTests

    ' Fills the next detail dialog and presses 決定 from the dialog's own loop, so that an error box is answered too.
    Private Shared Sub Detail(ByVal cx As String, ByVal spec As Integer, ByVal rekka As Integer)
        UI.OnDialog(Sub(f) f.BeginInvoke(Sub()
                                             Dim d As SfrmCDetail = f
                                             d.cmbCno.Text = "1"
                                             d.txtCx.Text = cx
                                             d.txtCy.Text = "2"
                                             d.cmbHashira.SelectedIndex = spec
                                             d.cmbHashiraRekka.SelectedIndex = rekka
                                             d.btnExec.PerformClick()
                                             d.Close()
                                         End Sub))
    End Sub

    Private Shared Function OpenCT() As SfrmCT
        tINFOS.Name = "柱"
        tINFOS.Sindan = 2
        Dim ct As New SfrmCT
        ct.Show()
        Return ct
    End Function

    <Fact>
    Public Sub ColumnScreen()
        UI.Run(Sub()
                   releaseGlobals()
                   setHashiraList()
                   Dim ct = OpenCT()
                   ' H102 (baseP 1.40, baseS 170) with 劣化あり: D = 0.85
                   Detail("1", 1, 1)
                   ct.btnDetail.PerformClick()
                   Assert.Equal("H102", ct.gdX1(0, 3))
                   Assert.Equal("1.000", ct.gdX1(0, 1))
                   Assert.Equal(1.19D, CDec(ct.txtPciX1.Text))
                   Assert.Equal(144.5D, CDec(ct.txtSciX1.Text))
                   ' editing: H501 (1.60, 190) without 劣化
                   Detail("3", 4, 0)
                   ct.btnEdit.PerformClick()
                   Assert.Equal("H501", ct.gdX1(0, 3))
                   Assert.Equal("3.000", ct.gdX1(0, 1))
                   Assert.Equal(1.6D, CDec(ct.txtPciX1.Text))
                   Assert.Equal(190D, CDec(ct.txtSciX1.Text))
                   ' an empty coordinate is refused
                   UI.Messages.Clear()
                   Detail("", 0, 0)
                   ct.btnDetail.PerformClick()
                   Assert.Equal(1, SCdt_X1.Rows.Count)
                   Assert.Contains("エラー:柱Noと座標はすべてセットして下さい", UI.Messages)
                   ' deleting the selected second row asks: No keeps it, Yes deletes it
                   Detail("5", 0, 0)
                   ct.btnDetail.PerformClick()
                   ct.gdX1.CurrentRowIndex = 1
                   UI.Answer(DialogResult.No)
                   ct.btnDel.PerformClick()
                   Assert.Equal(2, SCdt_X1.Rows.Count)
                   UI.Answer(DialogResult.Yes)
                   ct.btnDel.PerformClick()
                   Assert.Equal(1, SCdt_X1.Rows.Count)
                   Assert.Equal("H501", SCdt_X1.Rows(0)("Code"))
                   Assert.Equal(1.6D, CDec(ct.txtPciX1.Text))
                   ct.Close()
                   ' toolbar 新規 then the column screen again
                   releaseGlobals()
                   UI.Messages.Clear()
                   OpenCT().Close()
                   Assert.Empty(UI.Messages)
                   Assert.NotNull(SCdt_X1)
               End Sub)
    End Sub
End Class
