' Input handlers for SfrmInfo that do three jobs. Enter-key handlers move focus along fixed paths.
' Check and radio events switch which fields are editable or enabled. setYukaOnOff re-derives the
' second-level fields from cmbFlCnt and rdWaku each time rdZai or rdDen changes. Selecting in
' cmbKiso copies the matching string from tInfo_KisoStr into txtKiso.
Option Strict Off
Option Explicit On 

Partial Public Class SfrmInfo
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要です。"
#End Region

    ''' <summary>
    ''' Enter here sends focus straight to btnSave.
    ''' </summary>
    Private Sub txtKoumen1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKoumen1.KeyDown
        If e.KeyCode = Keys.Enter Then btnSave.Focus()
    End Sub

    ''' <summary>
    ''' The five J boxes are editable only while chkDirect is checked; unchecking locks them again
    ''' but leaves their text as typed.
    ''' </summary>
    Private Sub chkDirect_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDirect.CheckedChanged
        If chkDirect.Checked = True Then
            txtYaneJ.ReadOnly = False
            txtGaihekiJ.ReadOnly = False
            txtNaihekiJ.ReadOnly = False
            txtYukaJ.ReadOnly = False
            txtSekisaiJ.ReadOnly = False
        Else
            txtYaneJ.ReadOnly = True
            txtGaihekiJ.ReadOnly = True
            txtNaihekiJ.ReadOnly = True
            txtYukaJ.ReadOnly = True
            txtSekisaiJ.ReadOnly = True
        End If

    End Sub

    ''' <summary>
    ''' Part of the Enter chain txtKaiH2 → txtYaneKoubai → ChkFljudge → cmbSiyou.
    ''' </summary>
    Private Sub txtYaneKoubai_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYaneKoubai.KeyDown
        If e.KeyCode = Keys.Enter Then ChkFljudge.Focus()
    End Sub

    Private Sub rdJisin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdJisin.CheckedChanged
        If rdJisin.Checked Then
            grpW.Enabled = True
        Else
            grpW.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This mirrors rdJisin's rule. A radio switch raises CheckedChanged on both the button turning
    ''' off and the one turning on, so grpW ends in whatever state the last handler to run set.
    ''' </summary>
    Private Sub rdList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdList.CheckedChanged
        If rdList.Checked Then
            grpW.Enabled = False
        Else
            grpW.Enabled = True
        End If
    End Sub

    Private Sub ChkFljudge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChkFljudge.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbSiyou.Focus()
        End If
    End Sub

    Private Sub txtKaiH2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKaiH2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtYaneKoubai.Focus()
        End If
    End Sub

    '床下面積Off設定
    Private Function setYukaOnOff() As Object
        '1の場合は２を入力不能
        If cmbFlCnt.SelectedIndex = 0 Then
            txtYaneSita2.Enabled = False
            txtYaneSita2.Text = ""
            txtYaneSita2Det.Text = ""
            txtKoumen2.Enabled = False
            txtKoumen2.Text = ""
            txtKoumen2Det.Text = ""
            txtYukaSita.Enabled = False
            txtYukaSita.Text = ""
            txtYukaSitaDet.Text = ""
            lblyanesita2.Enabled = False
            lblketa2.Enabled = False
            lblyukasita.Enabled = False
            ' With rdWaku checked, txtKoumen1 is also disabled and cleared; otherwise it is
            ' re-enabled without restoring the cleared text.
            If rdWaku.Checked Then
                txtKoumen1.Enabled = False
                txtKoumen1.Text = ""
                txtKoumen1Det.Text = ""
                lblketa1.Enabled = False
            Else
                txtKoumen1.Enabled = True
                lblketa1.Enabled = True
            End If

        Else
            txtYaneSita2.Enabled = True
            txtKoumen2.Enabled = True
            txtYukaSita.Enabled = True
            lblyukasita.Enabled = True
            lblyanesita2.Enabled = True
            lblketa2.Enabled = True
            ' For example, index 1 with rdWaku checked enables txtYaneSita2 and txtYukaSita, but
            ' txtKoumen2 (just enabled above) and txtKoumen1 end disabled and empty.
            If rdWaku.Checked Then
                txtKoumen2.Enabled = False
                txtKoumen2.Text = ""
                txtKoumen2Det.Text = ""
                lblketa2.Enabled = False
                txtKoumen1.Enabled = False
                txtKoumen1.Text = ""
                txtKoumen1Det.Text = ""
                lblketa1.Enabled = False
            Else
                txtKoumen2.Enabled = True
                lblketa2.Enabled = True
                txtKoumen1.Enabled = True
                lblketa1.Enabled = True
            End If
        End If

    End Function

    Private Sub rdZai_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdZai.CheckedChanged
        ' It reads only the current control state, so running it for both radios of one switch
        ' gives the same result as running it once.
        setYukaOnOff()
    End Sub

    Private Sub rdDen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDen.CheckedChanged
        setYukaOnOff()
    End Sub


    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedIndexChanged

    End Sub

    '状態
    Private Sub cmbJoutai_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbJoutai.KeyDown
        ' Enter in cmbJoutai moves focus to rdZoukai1.
        If e.KeyCode = Keys.Enter Then
            rdZoukai1.Focus()
        End If

    End Sub

    Private Sub cmbKiso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKiso.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, and this guard keeps that from indexing
        ' tInfo_KisoStr. Item i maps to tInfo_KisoStr(i), so the array order must match the list
        ' items.
        If cmbKiso.SelectedIndex = -1 Then Exit Sub
        Me.txtKiso.Text = tInfo_KisoStr(cmbKiso.SelectedIndex)

    End Sub

End Class
