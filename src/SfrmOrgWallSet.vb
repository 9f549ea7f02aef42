Option Strict Off
Option Explicit On
Imports System.IO
''' <summary>
''' 部材設定: the user's own wall specifications. Each line of BUZAI.ini is one entry, written as
''' "code,category,kijunT,gousei,name"; wallListOrg holds them in file order in its 20 slots.
''' </summary>
Public Class SfrmOrgWallSet

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private BuzaiDt As DataTable

    ''' <summary>
    ''' Reloads wallListOrg from the file, padded with empty codes to 20 slots. It uses no control,
    ''' so it works on a form that is never shown. Returns False when there is no entry.
    ''' </summary>
    Public Function getBuzaiDat() As Boolean
        Dim wStrmR As StreamReader
        Dim wDat() As String

        wallListOrg.Clear()
        Try
            ' Dir returns an empty string when the file does not exist; the list then stays empty,
            ' gets padded below, and the function returns False.
            If Microsoft.VisualBasic.Dir(EPDWA_BuzaiFile) <> "" Then
                wStrmR = New StreamReader(EPDWA_BuzaiFile, System.Text.Encoding.Default)
                ' Reading stops at the end of the file or once 20 entries are held, so any later
                ' lines are ignored.
                Do Until wStrmR.Peek < 0 Or wallListOrg.Count = 20
                    ' With a limit of 5, any commas after the fourth stay in the name. For
                    ' example, "A1,0,1.5,2,x,y" gives the name "x,y".
                    wDat = Split(wStrmR.ReadLine(), ",", 5)
                    ' Lines with fewer than five fields or an empty code are skipped, so blank
                    ' lines never take a slot.
                    If wDat.Length = 5 AndAlso wDat(0) <> "" Then
                        ' Val turns non-numeric text into 0, so a bad number loads as 0 instead of
                        ' raising an error.
                        wallListOrg.Add(New WALL_LIST With {.code = wDat(0), .category = Val(wDat(1)), .kijunT = Val(wDat(2)), .gousei = Val(wDat(3)), .name = wDat(4)})
                    End If
                Loop
            End If
            getBuzaiDat = wallListOrg.Count > 0

        Catch e As Exception
            C_Trace.LogOut("ER", "部材設定データ取得時にエラーが発生しました。" & "詳細：" & e.Message, True)
            getBuzaiDat = False
        Finally
            If wStrmR IsNot Nothing Then
                wStrmR.Close()
            End If
            ' The padding runs in Finally, so the list has 20 slots even after an error; btnSave
            ' and the grid handlers index into those slots.
            Do While wallListOrg.Count < 20
                wallListOrg.Add(New WALL_LIST With {.code = "", .name = ""})
            Loop
        End Try

    End Function

    ''' <summary>
    ''' Rewrites the whole file from the coded entries of wallListOrg.
    ''' </summary>
    Private Function updateBuzaiDat()
        Dim wStrmW As StreamWriter

        Try
            ' False overwrites the file, and it is written in the same encoding that getBuzaiDat
            ' reads.
            wStrmW = New StreamWriter(EPDWA_BuzaiFile, False, System.Text.Encoding.Default)
            For Each w As WALL_LIST In wallListOrg
                ' The empty padding slots are not written; getBuzaiDat restores them on reload.
                If w.code <> "" Then wStrmW.WriteLine(w.code & "," & w.category & "," & w.kijunT & "," & w.gousei & "," & w.name)
            Next

        Catch e As Exception
            C_Trace.LogOut("ER", "Iniファイル更新時にエラーが発生しました。" & "詳細：" & e.Message, True)
        Finally
            If wStrmW IsNot Nothing Then
                wStrmW.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Grid row n shows wallListOrg(n); the list keeps its coded entries first.
    ''' </summary>
    Private Function showBuzaiDat()
        Dim i As Integer
        Dim ts As New DataGridTableStyle
        Dim hName() As String = {"No", "壁コード", "種別", "箇所名/仕様", "基準耐力", "剛性"}
        Dim wid() As Integer = {40, 64, 56, 300, 72, 72}

        ' A new table each time: clearing and refilling the bound one leaves Mono's grid stuck on
        ' its current row.
        BuzaiDt = New DataTable("BUZAI")
        For i = 0 To 5
            BuzaiDt.Columns.Add("c" & i)
            ' Only the last two columns, the strength values, get 1 as the last argument; the
            ' others get 0.
            setDGCol(ts, BuzaiDt, dgBuzai, i, hName(i), wid(i), IIf(i > 3, 1, 0))
        Next
        ' Only the first call's style is attached to the grid, and the styles built on later calls
        ' are not used.
        If dgBuzai.TableStyles.Count = 0 Then dgBuzai.TableStyles.Add(ts)

        For i = 0 To wallListOrg.Count - 1
            With wallListOrg(i)
                ' This stops at the first empty code, so the grid row index always equals the list
                ' index.
                If .code = "" Then Exit For
                ' category is used as the item index of cmbShubetu, the same index that btnSave
                ' stores from SelectedIndex.
                BuzaiDt.Rows.Add(i + 1, .code, cmbShubetu.Items(.category), .name, ketaMake(.kijunT, 2), ketaMake(.gousei, 2))
            End With
        Next

        ' Without a new-row line, the grid's row count matches the number of coded entries.
        BuzaiDt.DefaultView.AllowNew = False
        dgBuzai.SetDataBinding(BuzaiDt.DefaultView, "")

    End Function

    Private Function datClear()
        txtCode.Text = ""
        cmbShubetu.SelectedIndex = 0
        txtName.Text = ""
        txtKijunT.Text = ""
        txtGousei.Text = ""
        ' An empty lblNo makes the next save add an entry rather than replace one.
        lblNo.Text = ""
    End Function

    Private Sub SfrmOrgWallSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getBuzaiDat()
        showBuzaiDat()
        datClear()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim wNo As Integer

        If Trim(txtCode.Text) = "" Or Trim(txtName.Text) = "" Then
            MsgBoxErr("壁コードと箇所名/仕様を入力して下さい。")
            Exit Sub
        End If

        '更新対象のＮＯがある場合は、更新モードに移行
        If Len(lblNo.Text) > 0 Then
            ' lblNo holds the list index that cmdOffRead wrote; the text converts implicitly
            ' because Option Strict is Off.
            wNo = lblNo.Text
        Else
            ' Coded entries come first, so the first empty slot follows the last entry. For
            ' example, with 3 entries wNo is 3. FindIndex returns -1 when all 20 slots are coded.
            wNo = wallListOrg.FindIndex(Function(w) w.code = "")
            If wNo < 0 Then
                MsgBoxErr("部材は20件まで登録できます。")
                Exit Sub
            End If
        End If

        ' The code is trimmed but the name is kept as typed.
        wallListOrg(wNo) = New WALL_LIST With {.code = Trim(txtCode.Text), .category = cmbShubetu.SelectedIndex, .name = txtName.Text, .kijunT = Val(txtKijunT.Text), .gousei = Val(txtGousei.Text)}
        updateBuzaiDat()
        showBuzaiDat()
        datClear()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        datClear()
    End Sub

    Private Sub cmdOffRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOffRead.Click
        Dim wNo As Integer

        If BuzaiDt.Rows.Count = 0 Then
            MsgBoxErr("修正するデータが選択されていません。データを選択して下さい")
            Exit Sub
        End If

        ' The grid row number can be used as the list index because showBuzaiDat adds rows in list
        ' order.
        wNo = dgBuzai.CurrentCell.RowNumber
        With wallListOrg(wNo)
            txtCode.Text = .code
            cmbShubetu.SelectedIndex = .category
            txtName.Text = .name
            txtKijunT.Text = ketaMake(.kijunT, 2)
            txtGousei.Text = ketaMake(.gousei, 2)
        End With
        lblNo.Text = wNo

    End Sub

    Private Sub cmbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDelete.Click
        Dim wNo As Integer

        If BuzaiDt.Rows.Count = 0 Then
            MsgBoxErr("削除するデータが選択されていません。データを選択して下さい")
            Exit Sub
        End If

        If MsgBoxYN("選択されたデータを削除します。よろしいですか？", "Q") = DialogResult.No Then Exit Sub

        wNo = dgBuzai.CurrentCell.RowNumber
        ' Removing the entry and appending an empty slot keeps 20 slots with the coded entries
        ' contiguous. For example, deleting B from A,B,C moves C to index 1.
        wallListOrg.RemoveAt(wNo)
        wallListOrg.Add(New WALL_LIST With {.code = "", .name = ""})

        updateBuzaiDat()
        showBuzaiDat()
        datClear()

    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub txtKijunT_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKijunT.LostFocus, txtGousei.LostFocus
        ' sender is late-bound, so the one handler rewrites either text box through ketaMake with
        ' 2, as cmdOffRead fills them.
        sender.Text = ketaMake(sender.Text, 2)
    End Sub

    ''' <summary>
    ''' Enter moves to the next field in tab order.
    ''' </summary>
    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown, cmbShubetu.KeyDown, txtName.KeyDown, txtKijunT.KeyDown, txtGousei.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The arguments move forward through tab stops only, including nested controls, and
            ' wrap from the last field to the first.
            Me.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

End Class
