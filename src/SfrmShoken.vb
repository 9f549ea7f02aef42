' Keeps a list of finding and reinforcement texts, one per line in EPDWA_ShokenFile, and lets the
' user add, edit, copy, delete and sort them in a grid. It also appends chosen texts to the
' txtSonota box of the report form in tmpFrm. Each line holds a category, a comma and the text,
' with line breaks written as the marker "C_R". arrShokenList keeps those raw lines: every save
' writes it, and showShokenDat rebuilds ShokenDt from it, so table edits are folded back into the
' list before the grid is refilled. Categories seen so far are kept in arrShokenCat and mirrored
' into cmbCat.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Public Class SfrmShoken

	Public Sub New()
		MyBase.New()

		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()

		'InitializeComponent() 呼び出しの後で初期化を追加します。

	End Sub

    ''' <summary>
    ''' Report form whose txtSonota box receives selected texts; the caller has to assign it before
    ''' the form loads, because Load reads it.
    ''' </summary>
    Public tmpFrm As SfrmReport
    ''' <summary>
    ''' Raw file lines in "category,text" form with "C_R" for line breaks, in display order;
    ''' loading, saving, sorting and grid refills all share it.
    ''' </summary>
    Private arrShokenList As ArrayList = Nothing
    ''' <summary>
    ''' Distinct categories already put into cmbCat; it only grows, so repeated getCatList calls add
    ''' just the new ones.
    ''' </summary>
    Private arrShokenCat As ArrayList = Nothing
    Private ShokenDs As DataSet
    Private ShokenDt As DataTable

    ''' <summary>
    ''' Reads the file line by line into arrShokenList and stops at end of file or at the first
    ''' empty line, so lines after a blank line are not loaded. Returns False when the file is
    ''' missing, when the first line is empty, or when reading fails (the error is logged). Returns
    ''' True when at least one line was read. arrShokenList must already exist, which is why Load
    ''' creates it first.
    ''' </summary>
    Public Function getShokenDat() As Boolean
        Dim wStrmR As StreamReader
        Dim wCount As Integer = 0

        Try
            If Microsoft.VisualBasic.Dir(EPDWA_ShokenFile) = "" Then
                ' ファイル無し
                getShokenDat = False
                Exit Function
            End If

            wStrmR = New StreamReader(EPDWA_ShokenFile, System.Text.Encoding.Default)

            Dim wDat As String
            wDat = wStrmR.ReadLine()

            ''-----------------------------------------------------------
            ' List構造改め(2008.9.2)

            ' リストクリア
            If arrShokenList IsNot Nothing Then
                If arrShokenList.Count > 0 Then
                    arrShokenList.Clear()
                End If
            End If

            Do Until wDat Is Nothing
                If wDat = "" Then Exit Do
                arrShokenList.Add(wDat)
                wCount += 1
                wDat = wStrmR.ReadLine()
            Loop
            ''-----------------------------------------------------------

            If wCount = 0 Then
                getShokenDat = False
            Else
                getShokenDat = True
            End If

        Catch e As Exception
            C_Trace.LogOut("ER", "所見・補強方法データ取得時にエラーが発生しました。" & "詳細：" & e.Message, True)
            Return False
        Finally
            If wStrmR IsNot Nothing Then
                wStrmR.Close()
            End If
        End Try

    End Function

    Public Function getCatList()
        Dim i As Integer
        Dim wRow As DataRow

        ' Adds each category not yet in arrShokenCat, in table order; rows with categories "B",
        ' "A", "B" add "B" and then "A". ShokenDt must already be built by showShokenDat.
        For i = 0 To ShokenDt.Rows.Count - 1

            wRow = ShokenDt.Rows(i)

            If chkCatList(wRow.Item("cat")) = False Then
                arrShokenCat.Add(wRow.Item("cat"))
                cmbCat.Items.Add(wRow.Item("cat"))
            End If

        Next
    End Function

    ''' <summary>
    ''' Returns True when the trimmed argument equals one of the stored categories; the stored
    ''' values themselves are compared untrimmed.
    ''' </summary>
    Public Function chkCatList(ByVal tmpDat As String) As Boolean
        Dim tmpCat As String
        Dim tmpFlg As Boolean = False

        For Each tmpCat In arrShokenCat
            If VB.Trim(tmpDat) = tmpCat Then
                tmpFlg = True
                GoTo NextStep
            End If
        Next
NextStep:
        chkCatList = tmpFlg

    End Function

    ''' <summary>
    ''' On the first call, builds the table, its three columns and the grid style. On later calls,
    ''' empties the table and refills it from arrShokenList, numbering rows 1, 2, 3 in list order.
    ''' </summary>
    Private Function showShokenDat()
        Dim wRow As DataRow
        Dim i As Integer
        Dim tmpDat As String
        Dim wSepDat() As String

        If ShokenDt Is Nothing Then
            ShokenDs = New DataSet("SHOKEN")
            ShokenDt = ShokenDs.Tables.Add("SHOKEN")

            ShokenDt.Columns.Add("no", Type.GetType("System.Int32"))
            ShokenDt.Columns.Add("cat", Type.GetType("System.String"))
            ShokenDt.Columns.Add("dat", Type.GetType("System.String"))

            Dim ts As New DataGridTableStyle

            setDGCol(ts, ShokenDt, dgShoken, 0, "No", 50, 0)
            setDGCol(ts, ShokenDt, dgShoken, 1, "カテゴリ", 100, 0)
            setDGCol(ts, ShokenDt, dgShoken, 2, "所見・補強方法", 800, 0)
            ts.RowHeaderWidth = 50
            dgShoken.TableStyles.Add(ts)

        Else
            ' Clear keeps the columns and the table style, so the style is added to the grid only
            ' once. The grid is unbound while the rows are refilled (Mono's DataGrid otherwise loses
            ' its current-row handling on the first added row).
            dgShoken.DataSource = Nothing
            ShokenDt.Clear()
        End If

        For Each tmpDat In arrShokenList
            wRow = ShokenDt.NewRow
            wRow.Item("no") = i + 1
            wSepDat = Split(tmpDat, ",", 2)

            ' A line with no comma becomes an entry with an empty category. Everything after the
            ' first comma is the text.
            If wSepDat.Length > 1 Then
                wRow.Item("cat") = wSepDat(0)
                ' Restores line breaks, so the stored text "one C_R two" is shown as two lines.
                wRow.Item("dat") = Replace(wSepDat(1), "C_R", vbCrLf)
            Else
                wRow.Item("cat") = ""
                wRow.Item("dat") = Replace(wSepDat(0), "C_R", vbCrLf)
            End If

            ShokenDt.Rows.Add(wRow)
            i += 1
        Next

        ' Turning off AllowNew keeps the grid from offering a blank new row, so every grid row
        ' index maps to a row of ShokenDt.
        ShokenDt.DefaultView.AllowNew = False
        dgShoken.SetDataBinding(ShokenDt.DefaultView, "")

    End Function

    ''' <summary>
    ''' Splits dat at every occurrence of mark with no limit, unlike the two-part split used when
    ''' loading.
    ''' </summary>
    Public Function sep_Dat(ByVal dat As String, ByVal mark As String) As String()

        Dim wDatArr() As String

        wDatArr = Split(dat, mark)

        Return wDatArr

    End Function

    ''' <summary>
    ''' Appends the edit boxes as a new entry. It rewrites the whole file from arrShokenList, then
    ''' adds and writes the new line and registers a new category in cmbCat. The grid is not
    ''' refreshed here, so callers run showShokenDat afterwards. Errors are logged and not rethrown.
    ''' </summary>
    Public Function entryShokenDat()
        Dim wStrmW As StreamWriter
        Dim tmpDat As String
        Dim tmpText As String

        Try
            If System.IO.File.Exists(EPDWA_ShokenFile) Then
                System.IO.File.Delete(EPDWA_ShokenFile)
            End If

            wStrmW = New StreamWriter(EPDWA_ShokenFile, False, System.Text.Encoding.Default)

            ''-----------------------------------------------------------
            ' List構造改め(2008.9.2)

            ' 既存のデータを登録
            If arrShokenList IsNot Nothing AndAlso 0 < arrShokenList.Count Then
                For Each tmpText In arrShokenList
                    wStrmW.WriteLine(tmpText)
                Next
            End If

            ' Only the first comma separates category from text on reload, so a comma typed in the
            ' category moves whatever follows it into the text.
            tmpDat = cmbCat.Text & ","
            tmpDat = tmpDat & Replace(txtShoken_D.Text, vbCrLf, "C_R")

            arrShokenList.Add(tmpDat)

            If chkCatList(cmbCat.Text) = False Then
                arrShokenCat.Add(cmbCat.Text)
                cmbCat.Items.Add(cmbCat.Text)
            End If
            ''-----------------------------------------------------------

            wStrmW.WriteLine(tmpDat)

        Catch e As Exception
            C_Trace.LogOut("ER", "Iniファイル更新時にエラーが発生しました。" & "詳細：" & e.Message, True)
        Finally
            If wStrmW IsNot Nothing Then
                wStrmW.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' mode 0 writes the edit boxes into the row loaded for editing (lblNo), or else the row under
    ''' the grid cursor, before saving. mode 1 only
    ''' saves the table as it stands, as after a delete. Both rebuild arrShokenList and renumber
    ''' "No" in table order.
    ''' </summary>
    Public Function updateShokenDat(Optional ByVal mode As Integer = 0)
        Dim wStrmW As StreamWriter
        Dim wRow As DataRow
        Dim i As Integer
        Dim dat As String
        Dim wDatNo As Integer

        Try
            If mode = 0 Then
                ' lblNo holds the zero-based table row index written by cmdOffRead; when lblNo is
                ' empty, the grid cursor row is used instead.
                If Len(lblNo.Text) > 0 Then
                    wDatNo = CInt(lblNo.Text)
                Else
                    wDatNo = dgShoken.CurrentCell.RowNumber
                End If
                wRow = ShokenDt.Rows(wDatNo)

                ' The text goes into the table with real line breaks; the loop below turns them
                ' back into "C_R" when writing.
                wRow.Item("dat") = txtShoken_D.Text
                wRow.Item("cat") = cmbCat.Text
            End If

            If System.IO.File.Exists(EPDWA_ShokenFile) Then
                System.IO.File.Delete(EPDWA_ShokenFile)
            End If

            wStrmW = New StreamWriter(EPDWA_ShokenFile, False, System.Text.Encoding.Default)

            ''***********************************************************
            ' List構造改め(2008.9.2)
            arrShokenList.Clear()

            ' Every row is written in table order and arrShokenList is rebuilt from the same rows,
            ' so the file, the list and the table agree after the call.
            For i = 0 To ShokenDt.Rows.Count - 1

                wRow = ShokenDt.Rows(i)

                dat = wRow.Item("cat") & ","
                dat = dat & Replace(CType(wRow.Item("dat"), String), vbCrLf, "C_R")

                arrShokenList.Add(dat)

                wStrmW.WriteLine(dat)

                ' インデックス順に数値データを格納する
                wRow.Item("No") = i + 1
            Next
            ''***********************************************************

        Catch e As Exception
            C_Trace.LogOut("ER", "Iniファイル更新時にエラーが発生しました。" & "詳細：" & e.Message, True)
        Finally
            If wStrmW IsNot Nothing Then
                wStrmW.Close()
            End If
        End Try

    End Function

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' データ更新処理
        updateShokenDat()

    End Sub

    ''' <summary>
    ''' Order matters here: the lists must exist before getShokenDat fills arrShokenList, and
    ''' showShokenDat must build ShokenDt before getCatList reads it.
    ''' </summary>
    Private Sub SfrmShoken_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        arrShokenList = New ArrayList
        arrShokenCat = New ArrayList

        getShokenDat()
        showShokenDat()
        getCatList()
        txtPreview.Text = tmpFrm.txtSonota.Text

    End Sub

    ''' <summary>
    ''' An empty text is rejected. With lblNo set by cmdOffRead, the loaded row is overwritten;
    ''' otherwise a new entry is appended. Afterwards the grid and categories are refreshed and
    ''' lblNo is cleared, so the next save adds a new entry again.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If txtShoken_D.Text = "" Then
            MsgBoxErr("内容が入力されていません。入力してから登録処理をして下さい。")
            Exit Sub
        End If

        '更新対象のＮＯがある場合は、更新モードに移行
        If Len(lblNo.Text) > 0 Then
            updateShokenDat(0)
        Else
            entryShokenDat()
        End If

        showShokenDat()
        getCatList()
        txtShoken_D.Clear()
        txtContents.Clear()
        cmbCat.Text = ""
        lblNo.Text = ""

    End Sub

    ''' <summary>
    ''' lblNo is left as it is, so a row loaded by cmdOffRead stays the target of the next save.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtShoken_D.Clear()
        cmbCat.Text = ""

    End Sub

    ''' <summary>
    ''' Appends the cursor row's text to the report form's txtSonota and mirrors the result in
    ''' txtPreview. A line break joins the two when txtSonota already holds text. A non-empty
    ''' txtContents stands for a row having been clicked.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        If txtContents.Text = "" Then
            MsgBoxErr("記載するデータが選択されていません。データを選択して下さい。")
            Exit Sub
        End If

        Dim tmpDat As String
        Dim wRow As DataRow

        wRow = ShokenDt.Rows(dgShoken.CurrentCell.RowNumber)

        tmpDat = tmpFrm.txtSonota.Text

        If tmpDat <> "" Then
            tmpDat = tmpDat & vbCrLf
        End If

        tmpDat = tmpDat & Replace(CType(wRow.Item("dat"), String), "C_R", vbCrLf)

        tmpFrm.txtSonota.Text = tmpDat
        txtPreview.Text = tmpDat

    End Sub

    ''' <summary>
    ''' Loads the cursor row into the edit boxes and stores its zero-based index in lblNo, which
    ''' switches btnSave to overwriting that row.
    ''' </summary>
    Private Sub cmdOffRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOffRead.Click

        Dim wNo As Integer
        Dim wRow As DataRow
        wNo = dgShoken.CurrentCell.RowNumber
        wRow = ShokenDt.Rows(wNo)

        txtShoken_D.Text = Replace(CType(wRow.Item("dat"), String), "C_R", vbCrLf)
        cmbCat.Text = CType(wRow.Item("cat"), String)
        lblNo.Text = wNo

    End Sub

    Private Sub cmbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDelete.Click

        Dim wNo As Integer

        If txtContents.Text = "" Then
            MsgBoxErr("削除するデータが選択されていません。データを選択して下さい")
            Exit Sub
        End If

        If MsgBoxYN("選択されたデータを削除します。よろしいですか？", "Q") = DialogResult.No Then Exit Sub

        wNo = dgShoken.CurrentCell.RowNumber
        ' Rows filled by showShokenDat are never accepted, so Delete removes the row from Rows at
        ' once. updateShokenDat(1) then writes and renumbers the remaining rows without a grid
        ' refill.
        ShokenDt.Rows(wNo).Delete()

        updateShokenDat(1)

        txtContents.Clear()
        txtShoken_D.Clear()
    End Sub

    Private Sub dgShoken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgShoken.Click
        Dim wNo As Integer
        Dim wRow As DataRow

        ' Shows the clicked row's text with "C_R" turned back into line breaks; the select, delete
        ' and copy buttons check txtContents for a selection.
        wNo = dgShoken.CurrentCell.RowNumber
        wRow = ShokenDt.Rows(wNo)

        If Not wRow.Item("dat") Is Nothing Then
            txtContents.Text = Replace(CType(wRow.Item("dat"), String), "C_R", vbCrLf)
        End If
    End Sub
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Empties the report form's txtSonota and the preview together.
    ''' </summary>
    Private Sub btnSclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSclear.Click
        tmpFrm.txtSonota.Clear()
        txtPreview.Clear()
    End Sub

    ''' <summary>
    ''' Duplicates the cursor row as a new entry at the end of the list and the file. lblNo is set
    ''' and then cleared around entryShokenDat, which does not read it.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim wNo As Integer
        Dim wRow As DataRow

        If txtContents.Text = "" Then
            MsgBoxErr("コピーするデータが選択されていません。データを選択して下さい")
            Exit Sub
        End If

        wNo = dgShoken.CurrentCell.RowNumber
        wRow = ShokenDt.Rows(wNo)

        txtShoken_D.Text = CType(wRow.Item("dat"), String)
        cmbCat.Text = CType(wRow.Item("cat"), String)
        lblNo.Text = CType(wRow.Item("No"), String)

        ' 同内容のデータを追加登録
        entryShokenDat()

        showShokenDat()

        txtShoken_D.Clear()
        txtContents.Clear()
        cmbCat.Text = ""
        lblNo.Text = ""
    End Sub

    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click

        Dim i As Integer
        Dim wDat As String
        Dim wRow As DataRow

        ' The first view binds the grid to the sorted rows; the second copies the rows in category
        ' order into a clone that replaces ShokenDt.
        Dim wView As New DataView(ShokenDt)
        wView.Sort = "cat"
        dgShoken.DataSource = wView
        dgShoken.SetDataBinding(wView, "")

        Dim wDt As DataTable = ShokenDt.Clone
        ' ソート後のデータをデータテーブルにコピーし直し
        Dim wSelectV As DataView = New DataView(ShokenDt)
        wSelectV.Sort = "cat"

        For Each wDRV As DataRowView In wSelectV
            wDt.ImportRow(wDRV.Row)
        Next
        ShokenDt = wDt

        ''**********************************************************************
        ' List構造改め(2008.9.2)

        ' arrShokenListをクリア
        arrShokenList.Clear()

        ' The list is rebuilt in sorted order, so showShokenDat refills the grid sorted and the
        ' next save writes this order. The sort itself does not write the file.
        For i = 0 To ShokenDt.Rows.Count - 1

            wRow = ShokenDt.Rows(i)

            wDat = wRow.Item("cat") & ","
            wDat = wDat & Replace(CType(wRow.Item("dat"), String), vbCrLf, "C_R")

            ' ArrayListに格納
            arrShokenList.Add(wDat)

            ' インデックス順に数値データを格納する
            wRow.Item("No") = i + 1
        Next
        ''**********************************************************************

        showShokenDat()

    End Sub
    ''' <summary>
    ''' Adds a line break to txtSonota; because btnSelect adds another one before the next text,
    ''' that text ends up after an empty line.
    ''' </summary>
    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        Dim tmpDat As String

        tmpDat = tmpFrm.txtSonota.Text
        tmpDat = tmpDat & vbCrLf

        tmpFrm.txtSonota.Text = tmpDat
        txtPreview.Text = tmpDat
    End Sub
End Class
