''' <summary>
''' Fills BFrmInit, saves it twice and rereads EPDWA.ini with getIniDat into sindanINFO. The file's
''' bytes are kept beforehand and written back in Finally, so the test leaves the settings
''' unchanged.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub SavesToIniAndReadsBack()
        UI.Run(Sub()
                   ' The whole file is read before the form is used, because saving overwrites it.
                   Dim ini = Application.StartupPath & "/EPDWA.ini", keep = File.ReadAllBytes(ini)
                   UI.Messages.Clear()
                   UI.OnDialog(Sub(f)
                                   Dim b = DirectCast(f, BFrmInit)
                                   b.txtSindanYuubin1.Text = "420"
                                   b.txtSindanYuubin2.Text = "0853"
                                   b.txtSindanAddress.Text = "静岡市葵区追手町9-6"
                                   b.txtSindanTel.Text = "054-221-2455"
                                   b.txtSindanCompany.Text = "耐震設計事務所"
                                   b.cmbGenChouName.SelectedIndex = 1
                                   ' Yes is queued before each save. "12345" is expected to be
                                   ' refused for not having 6 digits; "654321" is expected to be
                                   ' kept.
                                   For Each no In {"12345", "654321"}
                                       b.txtSoudanNo1.Text = no
                                       UI.Answer(DialogResult.Yes)
                                       b.btnSave.PerformClick()
                                   Next
                               End Sub)
                   Try
                       Using f As New BFrmInit
                           f.ShowDialog()
                       End Using
                       Assert.Contains(UI.Messages, Function(m) m.Contains("相談士No.は6桁で入力して下さい"))
                       ' Cleared so the values compared below can come only from the file that
                       ' getIniDat reads.
                       sindanINFO = Nothing
                       Assert.True(getIniDat())
                       With sindanINFO
                           ' The two postal-code boxes come back joined by "-", and the combo's
                           ' index 1 sets both the genchou name and its number.
                           Assert.Equal({"420-0853", "静岡市葵区追手町9-6", "054-221-2455", "耐震設計事務所", "調査　二郎", "100002", "654321"},
                                        {.sindanYuubin, .sindanAddress, .sindanTel, .sindanCampany, .genchouName, .genchouNo, .soudanNo1})
                       End With
                   Finally
                       File.WriteAllBytes(ini, keep)
                   End Try
               End Sub)
    End Sub
End Class
