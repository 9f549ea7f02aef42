''' <summary>
''' Collects the four values lx, ly, a and b for an SQ entry and passes them to the owning FrmNeedS
''' form. The caller must first call setLoadType and assign tmpFrm. On load, the inputs are cleared
''' only for the "new" type, and the DataTable's name decides whether chkBal is shown. On execute,
''' the four texts, a marker and a value derived from a×b go into tmpFrm.datVal_Sq, and then
''' tmpFrm.setFromDetail is called.
''' </summary>
Public Class SfrmSqInput
    Public tmpFrm As FrmNeedS

    Dim LoadType As String
    Dim SDt As DataTable
    Dim nNo As Integer

    Dim nArray As New ArrayList

    ''' <summary>
    ''' Must run before the form loads and before Clear is pressed, because datClear reads
    ''' SDt.TableName. The load type stored here is also handed back to setFromDetail. Always
    ''' returns Nothing.
    ''' </summary>
    Public Function setLoadType(ByVal tmploadType As String, ByVal tmpDt As DataTable, Optional ByVal tmpArray As ArrayList = Nothing)
        LoadType = tmploadType
        SDt = tmpDt
        nArray = tmpArray
        Return Nothing
    End Function

    Private Sub SfrmSqInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LoadType = "new" Then
            Call datClear()
        End If

        txt_lx.Focus()
    End Sub

    Private Function datClear()
        txt_a.Text = ""
        txt_b.Text = ""
        txt_lx.Text = ""
        txt_ly.Text = ""

        chkBal.Checked = False

        ' InStr is 1-based and returns 0 when the text is absent, so any table name containing
        ' "2", such as "Tbl2", hides the checkbox.
        If InStr(SDt.TableName, "2") > 0 Then
            chkBal.Visible = False
        Else
            chkBal.Visible = True
        End If

        Return Nothing
    End Function

    Private Sub btnExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExec.Click
        If validateData() = False Then
            Exit Sub
        End If

        ' Slots 0 to 3 receive a, b, lx and ly in that order, each passed through ketaMake with 3.
        tmpFrm.datVal_Sq(0) = M_Calc.ketaMake(txt_a.Text, 3)
        tmpFrm.datVal_Sq(1) = M_Calc.ketaMake(txt_b.Text, 3)
        tmpFrm.datVal_Sq(2) = M_Calc.ketaMake(txt_lx.Text, 3)
        tmpFrm.datVal_Sq(3) = M_Calc.ketaMake(txt_ly.Text, 3)

        ' Slot 5 holds a×b, multiplied by 0.4 when chkBal is ticked. For example, a=2 and b=3 give
        ' 6, or 2.4 with the box checked, before ketaMake is applied.
        If chkBal.Checked = True Then
            tmpFrm.datVal_Sq(4) = "●"
            tmpFrm.datVal_Sq(5) = M_Calc.ketaMake(Val(txt_a.Text) * Val(txt_b.Text) * 0.4, 3)
        Else
            tmpFrm.datVal_Sq(4) = ""
            tmpFrm.datVal_Sq(5) = M_Calc.ketaMake(Val(txt_a.Text) * Val(txt_b.Text), 3)
        End If

        tmpFrm.setFromDetail(LoadType, "SQ")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Call datClear()
    End Sub

    Private Function validateData() As Boolean
        Dim ret As Boolean = True

        ' Only empty boxes are rejected; non-numeric text passes here, and Val later reads just
        ' its leading number, or 0 if there is none.
        If txt_a.Text = "" Or txt_b.Text = "" Or txt_lx.Text = "" Or txt_ly.Text = "" Then
            Call M_Common.MsgBoxErr("座標はすべてセットして下さい")
            ret = False
        End If

        Return ret
    End Function

    Private Sub txt_a_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_a.LostFocus
        txt_a.Text = M_Calc.ketaMake(txt_a.Text, 3)
    End Sub

    Private Sub txt_b_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_b.LostFocus
        txt_b.Text = M_Calc.ketaMake(txt_b.Text, 3)
    End Sub

    Private Sub txt_lx_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_lx.LostFocus
        txt_lx.Text = M_Calc.ketaMake(txt_lx.Text, 3)
    End Sub

    Private Sub txt_ly_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ly.LostFocus
        txt_ly.Text = M_Calc.ketaMake(txt_ly.Text, 3)
    End Sub

    Private Sub txt_lx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_lx.KeyDown
        ' Enter moves focus in the cycle lx, ly, a, b and back to lx, starting from txt_lx, which
        ' gets focus on load.
        If e.KeyCode = Keys.Enter Then
            txt_ly.Focus()
        End If
    End Sub

    Private Sub txt_ly_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ly.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_a.Focus()
        End If
    End Sub

    Private Sub txt_a_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_a.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_b.Focus()
        End If
    End Sub

    Private Sub txt_b_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_b.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_lx.Focus()
        End If
    End Sub
End Class
