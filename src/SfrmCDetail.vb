''' <summary>
''' Edits one column entry for the SfrmCT form in tmpFrm. setLoadType must run before the form
''' loads, because Load reads LoadType. Picking a specification from hashiraList copies its code,
''' material, length and base values into the text boxes. 決定 gets a reduction factor D from
''' getCDvalDetail, scales the base strength and stiffness by it, fills fifteen tmpFrm.datVal items
''' and then calls tmpFrm.setFromDetail.
''' </summary>
Public Class SfrmCDetail
    Public tmpFrm As SfrmCT

    Private LoadType As String

    ''' <summary>
    ''' "new" or "exist". The table is the caller's (it may be Nothing on a 2F tab of a one-storey
    ''' building); the row is written back by tmpFrm.setFromDetail.
    ''' </summary>
    Public Sub setLoadType(ByVal tmploadType As String, ByVal tmpDt As DataTable)
        LoadType = tmploadType
    End Sub

    Private Sub SfrmCDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each h As M_List.HASHIRA_LIST In hashiraList
            cmbHashira.Items.Add(h.Code & "　" & h.Zai & "　" & h.Shoukei)
        Next
        ' Any value other than "new" counts as an edit, so txtCode must already hold the code.
        ' Array.FindIndex returns -1 when no entry matches, which leaves no specification
        ' selected. Setting SelectedIndex raises cmbHashira_SelectedIndexChanged, which reloads
        ' the text boxes from the list.
        If LoadType = "new" Then
            Call datClear()
        Else
            '編集時はコードから柱の仕様を選び直す
            cmbHashira.SelectedIndex = Array.FindIndex(hashiraList, Function(h) h.Code = txtCode.Text)
        End If
        txtCx.Focus()
    End Sub

    Private Sub datClear()
        For Each c As Control In New Control() {cmbCno, txtCx, txtCy, txtCode, txtZai, txtKei, txtLeng, txtW_P, txtbaseP, txtbaseS}
            c.Text = ""
        Next
        ' -1 clears the selection without copying anything, because the change handler exits on a
        ' negative index. Index 0 picks the first deterioration option.
        cmbHashira.SelectedIndex = -1
        cmbHashiraRekka.SelectedIndex = 0
    End Sub

    Private Sub cmbHashira_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHashira.SelectedIndexChanged
        ' Stops at the -1 set by datClear or by a failed code lookup, since hashiraList(-1) would
        ' throw.
        If cmbHashira.SelectedIndex < 0 Then Exit Sub
        With hashiraList(cmbHashira.SelectedIndex)
            txtCode.Text = .Code
            txtZai.Text = .Zai
            txtKei.Text = .Shoukei
            txtLeng.Text = .Leng
            txtW_P.Text = .W_P
            txtbaseP.Text = .C_P
            txtbaseS.Text = .C_S
        End With
    End Sub

    Private Sub btnExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExec.Click
        If validateData() = False Then
            Exit Sub
        End If

        ' 劣化低減係数 D：壁と同じ表（上階・平屋）で、垂壁基準耐力の帯により引く
        If cd_Upper Is Nothing Then Call setFval()
        ' setFval has already run by this point whenever cd_Upper was Nothing. Val turns empty or
        ' non-numeric W_P text into 0 for the lookup.
        Dim cdw As Decimal = getCDvalDetail("H", Val(txtW_P.Text), cmbHashiraRekka.SelectedIndex)

        With tmpFrm
            .datVal(0) = cmbCno.Text
            .datVal(1) = M_Calc.ketaMake(txtCx.Text, 3)
            .datVal(2) = M_Calc.ketaMake(txtCy.Text, 3)
            .datVal(3) = txtCode.Text
            .datVal(4) = txtZai.Text
            .datVal(5) = txtKei.Text
            .datVal(6) = txtLeng.Text
            .datVal(7) = txtW_P.Text
            .datVal(8) = txtbaseP.Text
            .datVal(9) = txtbaseS.Text
            ' For example, a base strength of 10 and a D of 0.8 pass 8 to ketaMake.
            .datVal(10) = M_Calc.ketaMake(cdw, 2)
            ' 独立柱耐力 CP = 独立柱基準耐力 × D、剛性 CS = 独立柱基準剛性 × D（壁の Pwi・Swi と同じく低減後の値を ΣPwi と剛心に加える）
            .datVal(11) = M_Calc.ketaMake(CDec(Val(txtbaseP.Text)) * cdw, 2)
            .datVal(12) = M_Calc.ketaMake(CDec(Val(txtbaseS.Text)) * cdw, 2)
            ' On edit, Load reselects the specification by code, not by item 14.
            .datVal(13) = cmbHashiraRekka.SelectedIndex
            .datVal(14) = cmbHashira.SelectedIndex
            .setFromDetail(LoadType)
        End With
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Call datClear()
    End Sub

    Private Function validateData() As Boolean
        ' The first rule that fails shows its message and the method returns False.
        If cmbCno.Text = "" Or txtCx.Text = "" Or txtCy.Text = "" Then
            Call M_Common.MsgBoxErr("柱Noと座標はすべてセットして下さい")
        ElseIf cmbHashira.SelectedIndex < 0 Then
            Call M_Common.MsgBoxErr("柱の仕様を選択して下さい")
        Else
            Return True
        End If
        Return False
    End Function

    Private Sub txtC_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCx.LostFocus, txtCy.LostFocus
        ' Applies the same three-digit ketaMake formatting that btnExec applies to X and Y.
        sender.Text = M_Calc.ketaMake(sender.Text, 3)
    End Sub

    ''' <summary>
    ''' Enter moves on in tab order: 柱No, X, Y, 仕様, 劣化, 決定.
    ''' </summary>
    Private Sub ctl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles cmbCno.KeyDown, txtCx.KeyDown, txtCy.KeyDown, cmbHashira.KeyDown, cmbHashiraRekka.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.SelectNextControl(sender, True, True, False, True)
        End If
    End Sub
End Class
