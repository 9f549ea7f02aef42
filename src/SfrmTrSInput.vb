''' <summary>
''' Collects the three vertices of a triangle as six coordinate text boxes and hands the results
''' back to the calling FrmNeedS form. The caller must assign tmpFrm and should call setLoadType
''' before the form loads, since the load handler and the execute button both read the load type. On
''' execute, the coordinates are checked for being non-empty and copied raw into tmpFrm.datVal_Tr
''' slots 0 to 5. The three side lengths then go into slots 6 to 8 and the Heron's-formula area into
''' slot 9, each passed through M_Calc.ketaMake with 3. Finally, setFromDetail is called with the
''' load type and "TR".
''' </summary>
Public Class SfrmTrSInput

    Public tmpFrm As FrmNeedS

    Private LoadType As String
    Private SDt As DataTable

    Private nNo As Integer
    Private nArray As New ArrayList

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the caller's context. When tmpArray is omitted it defaults to Nothing, so nArray is
    ''' replaced with Nothing rather than keeping its initial empty ArrayList.
    ''' </summary>
    Public Function setLoadType(ByVal tmploadType As String, _
                                     ByVal tmpDt As DataTable, _
                                     Optional ByVal tmpArray As ArrayList = Nothing)
        LoadType = tmploadType
        SDt = tmpDt
        nArray = tmpArray
    End Function

    Private Sub SfrmTrSInput_Load(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles MyBase.Load

        ' Only the "new" load type empties the boxes; any other type keeps whatever text the boxes
        ' already hold.
        If Me.LoadType = "new" Then
            datClear()
        End If
        txt_x1.Focus()
    End Sub
    '*********************************************************
    '　日本語名　：戻り座標イベントプロシージャ
    '
    '　機能　：　クリック時に呼び出し元へデータを返す
    '
    '　作成日付　：H16/12/01（Wed）
    '　最終更新日:H16/12/01（Wed）
    '*********************************************************
    Private Sub btnExec_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles btnExec.Click

        ' Nothing is written to tmpFrm unless all six boxes are non-empty.
        If validateData() = False Then
            Exit Sub
        End If

        ' Slots 0 to 5 receive the text exactly as typed, in the order x1, y1, x2, y2, x3, y3.
        Me.tmpFrm.datVal_Tr(0) = Me.txt_x1.Text
        Me.tmpFrm.datVal_Tr(1) = Me.txt_y1.Text
        Me.tmpFrm.datVal_Tr(2) = Me.txt_x2.Text
        Me.tmpFrm.datVal_Tr(3) = Me.txt_y2.Text
        Me.tmpFrm.datVal_Tr(4) = Me.txt_x3.Text
        Me.tmpFrm.datVal_Tr(5) = Me.txt_y3.Text

        ' 変数の宣言
        Dim tmpa As Decimal
        Dim tmpb As Decimal
        Dim tmpc As Decimal
        Dim tmpS As Decimal
        Dim tmpX As Decimal
        Dim tmpx1 As Decimal
        Dim tmpx2 As Decimal
        Dim tmpx3 As Decimal
        Dim tmpy1 As Decimal
        Dim tmpy2 As Decimal
        Dim tmpy3 As Decimal

        With Me
            ' Val reads the leading number from the text, so non-numeric text that passes the
            ' empty check becomes 0.
            tmpx1 = Val(.txt_x1.Text)
            tmpx2 = Val(.txt_x2.Text)
            tmpx3 = Val(.txt_x3.Text)
            tmpy1 = Val(.txt_y1.Text)
            tmpy2 = Val(.txt_y2.Text)
            tmpy3 = Val(.txt_y3.Text)
        End With
        ' 三角形の三辺の長さを求める
        tmpa = Math.Sqrt((tmpx3 - tmpx1) ^ 2 + (tmpy3 - tmpy1) ^ 2)
        tmpb = Math.Sqrt((tmpx2 - tmpx1) ^ 2 + (tmpy2 - tmpy1) ^ 2)
        tmpc = Math.Sqrt((tmpx3 - tmpx2) ^ 2 + (tmpy3 - tmpy2) ^ 2)

        Me.tmpFrm.datVal_Tr(6) = M_Calc.ketaMake(tmpa.ToString, 3)
        Me.tmpFrm.datVal_Tr(7) = M_Calc.ketaMake(tmpb.ToString, 3)
        Me.tmpFrm.datVal_Tr(8) = M_Calc.ketaMake(tmpc.ToString, 3)
        ' 三角形の三辺から面積を求める
        tmpX = (tmpa + tmpb + tmpc) / 2
        tmpS = Math.Sqrt(tmpX * (tmpX - tmpa) * (tmpX - tmpb) * (tmpX - tmpc))

        Me.tmpFrm.datVal_Tr(9) = M_Calc.ketaMake(tmpS.ToString, 3)

        ' Called last, so the caller sees all ten datVal_Tr slots already filled.
        Me.tmpFrm.setFromDetail(Me.LoadType, "TR")


    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles btnClear.Click

        datClear()

    End Sub


    ''' <summary>
    ''' Empties the six coordinate boxes. It is shared by the clear button and by loading with type
    ''' "new".
    ''' </summary>
    Private Function datClear()

        Me.txt_x1.Text = ""
        Me.txt_y1.Text = ""
        Me.txt_x2.Text = ""
        Me.txt_y2.Text = ""
        Me.txt_x3.Text = ""
        Me.txt_y3.Text = ""

    End Function



    ''' <summary>
    ''' Checks only for empty strings, so whitespace or non-numeric text counts as set. A single
    ''' message covers any number of empty boxes.
    ''' </summary>
    Private Function validateData() As Boolean
        Dim ret As Boolean = True

        If Me.txt_x1.Text = "" _
           Or Me.txt_y1.Text = "" _
           Or Me.txt_x2.Text = "" _
           Or Me.txt_y2.Text = "" _
           Or Me.txt_x3.Text = "" _
           Or Me.txt_y3.Text = "" Then
            MsgBoxErr("座標はすべてセットして下さい")
            ret = False
        End If

        Return ret
    End Function


    ''' <summary>
    ''' Leaving a coordinate box rewrites its text through M_Calc.ketaMake with 3, so it is
    ''' reformatted before the execute button reads it.
    ''' </summary>
    Private Sub txt_x2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_x2.LostFocus
        Me.txt_x2.Text = M_Calc.ketaMake(Me.txt_x2.Text, 3)
    End Sub

    Private Sub txt_x1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_x1.LostFocus
        Me.txt_x1.Text = M_Calc.ketaMake(Me.txt_x1.Text, 3)
    End Sub

    Private Sub txt_x3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_x3.LostFocus
        Me.txt_x3.Text = M_Calc.ketaMake(Me.txt_x3.Text, 3)
    End Sub
    Private Sub txt_y1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_y1.LostFocus
        Me.txt_y1.Text = M_Calc.ketaMake(Me.txt_y1.Text, 3)
    End Sub

    Private Sub txt_y2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_y2.LostFocus
        Me.txt_y2.Text = M_Calc.ketaMake(Me.txt_y2.Text, 3)
    End Sub
    Private Sub txt_y3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_y3.LostFocus
        Me.txt_y3.Text = M_Calc.ketaMake(Me.txt_y3.Text, 3)
    End Sub

    ''' <summary>
    ''' Enter moves focus in entry order: x1 to y1 to x2 to y2 to x3 to y3.
    ''' </summary>
    Private Sub txt_x1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_x1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txt_y1.Focus()
        End If
    End Sub
    Private Sub txt_y1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_y1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txt_x2.Focus()
        End If
    End Sub
    Private Sub txt_x2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_x2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txt_y2.Focus()
        End If
    End Sub
    Private Sub txt_y2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_y2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txt_x3.Focus()
        End If
    End Sub
    Private Sub txt_x3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_x3.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txt_y3.Focus()
        End If
    End Sub

End Class
