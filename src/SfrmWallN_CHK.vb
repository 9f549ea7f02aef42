Public Class SfrmWallN_CHK
    ''' <summary>
    ''' The caller must set this before showing the form, because Load reads its controls and the
    ''' button writes the chosen index back to it.
    ''' </summary>
    Public tmpFrm_N As SfrmWallT

    Private Sub FrmWallN_CHK_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbZai.SelectedIndex = 0
        ' Positions the dialog 10 pixels right of the caller's gdN1 width and 300 below gbDat's
        ' top.
        Me.Left = tmpFrm_N.gdN1.Width + 10
        Me.Top = tmpFrm_N.gbDat.Top + 300
    End Sub

    Private Sub cmbBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBtn.Click
        ' Stores the combo's zero-based index; Load's default of 0 applies if nothing else is
        ' picked.
        tmpFrm_N.datN_Buzai = cmbZai.SelectedIndex
        Me.Close()
    End Sub
End Class
