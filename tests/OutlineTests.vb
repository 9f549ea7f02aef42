''' <summary>
''' Tests the outline form SfrmInfo, reached from the main menu with no file open.
''' FrmChkSaveData_Gen first chooses new data. SfrmInfo is filled and saved, and every field is then
''' expected in tINFOS. The five derived value boxes are read before saving.
''' </summary>
Public Class OutlineTests
    <Fact>
    Public Sub OutlineLandsInTINFOS()
        UI.Run(Sub()
                   releaseGlobals()
                   ' An empty file name makes the menu ask first; choosing new data is expected to
                   ' set it to "new".
                   targetFileName = ""
                   UI.Messages.Clear()
                   Dim vals As String() = Nothing
                   UI.OnDialog(Sub(f) DirectCast(f, FrmChkSaveData_Gen).btnNewDat.PerformClick())
                   UI.OnDialog(Sub(f)
                                   Dim s = DirectCast(f, SfrmInfo)
                                   s.txtName.Text = "耐震太郎邸"
                                   s.rdZai.Checked = True
                                   s.rdZoukai1.Checked = True
                                   s.rdJisin.Checked = True
                                   s.cmbFlCnt.SelectedIndex = 1
                                   s.txtKaiH1.Text = "2.90"
                                   s.txtKaiH2.Text = "2.70"
                                   s.txtYaneKoubai.Text = "4"
                                   s.cmbSiyou.SelectedIndex = 1
                                   s.cmbTiiki.Text = "0.9"
                                   s.cmbJiban.SelectedIndex = 1
                                   s.cmbKeijou1.SelectedIndex = 2
                                   s.cmbKeijou2.SelectedIndex = 1
                                   s.cmbKonStc.SelectedIndex = 1
                                   s.cmbKiso.SelectedIndex = 1
                                   s.txtYukaSita.Text = "3"
                                   s.txtYaneSita2.Text = "13"
                                   s.txtYaneSita1.Text = "15"
                                   s.txtKoumen2.Text = "17"
                                   ' 14 is typed first and is expected to be refused with the
                                   ' "1～12 または 17～25" message; 20 then replaces it.
                                   s.txtKoumen1.Text = "14"
                                   s.txtKoumen1.Text = "20"
                                   ' Read before btnSave, after each input box has been given its
                                   ' value: 3, 13, 15, 17 and 20 are expected to show 2.00, 0.70,
                                   ' 0.20, 0.80 and 0.48.
                                   vals = {s.txtYukaSitaVal.Text, s.txtYaneSita2Val.Text, s.txtYaneSita1Val.Text, s.txtKoumen2Val.Text, s.txtKoumen1Val.Text}
                                   s.btnSave.PerformClick()
                               End Sub)
                   Using m As New FrmMenuMain
                       m.Show()
                       m.btnSInfo.PerformClick()
                   End Using
                   Assert.Contains(UI.Messages, Function(m) m.Contains("1～12 または 17～25"))
                   Assert.Equal({"2.00", "0.70", "0.20", "0.80", "0.48"}, vals)
                   With tINFOS
                       Assert.Equal("new", targetFileName)
                       ' Each combo index is expected to be stored as is (cmbKeijou1 index 2 gives
                       ' Keijou1 2), and cmbTiiki's text 0.9 becomes TiikiZ.
                       Assert.Equal(New Object() {"耐震太郎邸", 1, 2.9D, 2.7D, 4D, 1, 1.3D, 1.2D, 0.2D, 0.6D, 0.6D, 0.9D, 1, 2, 1, 1, 1, "Ⅱ", 1, 1, 1},
                                    New Object() {.Name, .FlCnt, .KaiH1, .KaiH2, .YaneKoubai, .Siyou, .YaneJ, .GaihekiJ, .NaihekiJ, .YukaJ, .SekisaiJ, .TiikiZ, .Jiban, .Keijou1, .Keijou2, .KonStc, .Kiso, .strKiso, .Sindan, .Zoukai, .NeedTHouhou})
                       ' These fields keep the typed strings, including Koumen1 "20" rather than
                       ' the refused 14.
                       Assert.Equal({"3", "13", "15", "17", "20"}, {.YukaSita, .YaneSita2, .YaneSita1, .Koumen2, .Koumen1})
                   End With
               End Sub)
    End Sub
End Class
