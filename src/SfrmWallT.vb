Imports Microsoft.Office.Interop
Partial Public Class SfrmWallT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every WithEvents control field is Nothing until InitializeComponent runs, so nothing may
    ''' touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer. Other
        ' managed objects may already be finalized in that case, so they are touched only here.
        If disposing Then
            ' components stays Nothing if nothing was added to the container, so it must be
            ' checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call must run in both cases so the window handle and the base form's resources
        ' are released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    ''' <summary>
    ''' TabC.SelectedIndex is used directly as an index into dts() and gds(), so the six tab pages
    ''' must stay in the order 1F X, 1F Y, 2F X, 2F Y, 1F diagonal, 2F diagonal.
    ''' </summary>
    Friend WithEvents TabC As System.Windows.Forms.TabControl
    Friend WithEvents X_01 As System.Windows.Forms.TabPage
    Friend WithEvents txtPwiX1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents gdX1 As System.Windows.Forms.DataGrid
    Friend WithEvents Y_01 As System.Windows.Forms.TabPage
    Friend WithEvents txtPwiY1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gdY1 As System.Windows.Forms.DataGrid
    Friend WithEvents X_02 As System.Windows.Forms.TabPage
    Friend WithEvents txtPwiX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gdX2 As System.Windows.Forms.DataGrid
    Friend WithEvents Y_02 As System.Windows.Forms.TabPage
    Friend WithEvents txtPwiY2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gdY2 As System.Windows.Forms.DataGrid
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnDetail As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSwiX1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSwiY1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSwiX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSwiY2 As System.Windows.Forms.TextBox
    Friend WithEvents btnBuzai As System.Windows.Forms.Button
    Friend WithEvents btnSort As System.Windows.Forms.Button

    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 35 elements, 0 through 34. Each starts as
    ''' Nothing, not an empty string, until assigned. Being Public, any holder of the form can
    ''' replace or resize it.
    ''' </summary>
    Public datVal(34) As String

    ''' <summary>
    ''' Likewise 13 elements, indexes 0 through 12, each Nothing until set.
    ''' </summary>
    Public datJiku2(12) As String

    ''' <summary>
    ''' An Integer field starts at 0 until something assigns it.
    ''' </summary>
    Public datN_Buzai As Integer

    '斜め壁タブの 斜め壁No, Xs, Ys, Xe, Ye（1F, 2F）
    Private nTxt()() As TextBox

#Region " 画面初期表示処理 (SfrmWallT_Load) "
    ''' <summary>
    ''' Runs once before the form is shown. It prepares the factor table, makes sure each needed
    ''' table exists, binds the grids and fills the totals, and only then edits the title.
    ''' </summary>
    Private Sub SfrmWallT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 画面で入力した壁も再計算できるよう、getKabe_Data と同じく低減係数の表を用意する
        Call setFval()
        ' ファイルから読み込んだ表はそのまま使い、無い表だけを作成する（2階は FlCnt > 0 のとき）
        If SWdt_X1 Is Nothing Then SWdt_X1 = newDt(SWds_X1, "X1")
        If SWdt_Y1 Is Nothing Then SWdt_Y1 = newDt(SWds_Y1, "Y1")
        If SWdt_N1 Is Nothing Then SWdt_N1 = newDt(SWds_N1, "N1")
        ' When FlCnt is 0 the second-floor tables are not created here, so they stay Nothing
        ' unless a file already supplied them.
        If tINFOS.FlCnt > 0 Then
            If SWdt_X2 Is Nothing Then SWdt_X2 = newDt(SWds_X2, "X2")
            If SWdt_Y2 Is Nothing Then SWdt_Y2 = newDt(SWds_Y2, "Y2")
            If SWdt_N2 Is Nothing Then SWdt_N2 = newDt(SWds_N2, "N2")
        End If
        GroupBox5.Enabled = tINFOS.FlCnt > 0
        GroupBox6.Enabled = GroupBox5.Enabled
        ' Row 0 of nTxt is the first floor and row 1 the second. Within a row, the order No, Xs,
        ' Ys, Xe, Ye matches the first five diagonal-table columns, which gdN_Click copies by
        ' position and txtN_KeyDown steps through.
        nTxt = New TextBox()() {New TextBox() {txtNno, txtXs, txtYs, txtXe, txtYe}, New TextBox() {txtNno2, txtXs2, txtYs2, txtXe2, txtYe2}}

        Dim d() As DataTable = dts(), g() As DataGrid = gds()
        For i As Integer = 0 To 5
            ' Only tabs the building has are bound. With FlCnt 0, only i = 0, 1 and 4 pass, so the
            ' 2F grids stay unbound even if a file supplied their tables.
            If d(i) IsNot Nothing And (tINFOS.FlCnt > 0 Or i < 2 Or i = 4) Then Call setGrid(d(i), g(i))
        Next
        Call setSum()

        '対象ファイル名をタイトルバーに表示する
        If targetFileName <> "new" And targetFileName <> "" Then
            Me.Text = Me.Text & " ■" & targetFileName
        Else
            Me.Text = Me.Text & " ■新規ファイル"
        End If
    End Sub

    ''' <summary>
    ''' The caller's DataSet is replaced through ByRef, so the shared SWds_ field passed in ends up
    ''' holding the new set. The table gets the set's name, and a name starting with N selects the
    ''' diagonal-wall columns.
    ''' </summary>
    Private Function newDt(ByRef ds As DataSet, ByVal nm As String) As DataTable
        ds = New DataSet(nm)
        newDt = ds.Tables.Add(nm)
        If nm.StartsWith("N") Then setNwallSeiDt(newDt) Else setWallSeiDt(newDt)
    End Function

    'タブの順（1F X, 1F Y, 2F X, 2F Y, 1F 斜め, 2F 斜め）の表と一覧
    Private Function dts() As DataTable()
        ' A fresh array is built on each call from the current fields, so a table created later is
        ' seen. Callers find a tab index with Array.IndexOf, which compares references, so a table
        ' passed in must be one of these exact objects.
        Return New DataTable() {SWdt_X1, SWdt_Y1, SWdt_X2, SWdt_Y2, SWdt_N1, SWdt_N2}
    End Function

    Private Function gds() As DataGrid()
        Return New DataGrid() {gdX1, gdY1, gdX2, gdY2, gdN1, gdN2}
    End Function

    '見出しの無い列は幅 0 で隠す
    Private Sub setGrid(ByVal dt As DataTable, ByVal gd As DataGrid)
        ' The wall header has 46 entries to match 46 columns, with 耐力Pwi at index 34 and 剛性Swi at
        ' 35. Any other column count is treated as the 13-column diagonal table.
        Dim h() As String = Split(If(dt.Columns.Count = 46, "壁No,X,Y,仕上げ1,,,,軸組1,,,,,軸組2,,,,,土塗壁,,,,仕上げ2,,,,壁長,開口,壁の数,基準耐力,基準剛性,基礎,接合部,Ｋｊ,Ｄ,耐力Pwi,剛性Swi,,,,,,,,,,", _
            "斜め壁No,Xs,Ys,Xe,Ye,壁長,X成分x,X成分y,X成分長,Y成分x,Y成分y,Y成分長,角度"), ",")
        Dim ts As New DataGridTableStyle
        For i As Integer = 0 To h.Length - 1
            Call setDGCol(ts, dt, gd, i, h(i), If(h(i) = "", 0, 56), 0)
        Next
        gd.TableStyles.Add(ts)
        ' With AllowNew off, the grid shows no blank entry row and cannot add rows itself.
        dt.DefaultView.AllowNew = False
        gd.SetDataBinding(dt.DefaultView, "")
    End Sub

    '耐力Qw = ΣPwi（34列）、剛性力Sw = ΣSwi（35列）
    Private Sub setSum()
        ' Only the first four tables, the X and Y wall tables, have totals. A Nothing table leaves
        ' its two boxes unchanged, for example the 2F boxes of a single-storey building.
        Dim d() As DataTable = dts()
        Dim p() As TextBox = {txtPwiX1, txtPwiY1, txtPwiX2, txtPwiY2}, s() As TextBox = {txtSwiX1, txtSwiY1, txtSwiX2, txtSwiY2}
        For i As Integer = 0 To 3
            If d(i) IsNot Nothing Then
                p(i).Text = ketaMake(getPwSum(d(i), 34), 2)
                s(i).Text = ketaMake(getSwSum(d(i), 35), 2)
            End If
        Next
    End Sub
#End Region

#Region " 各階の壁情報詳細展開処理 (setFromDetail, setDataToGd) "
    ''' <summary>
    ''' SfrmWallDetail の決定から呼ばれる。"new" は dt に行を追加し、"exist" は一覧で選択中の行を更新する。
    ''' </summary>
    Public Function setFromDetail(ByVal loadType As String, ByVal dt As DataTable)
        ' Any failure is caught and shown as a message, including a dt that is not one of the six
        ' tables (IndexOf gives -1).
        Try
            Dim dr As DataRow = dt.NewRow
            ' For "exist" the fresh row is dropped and the grid's current row is edited in place,
            ' using the grid row number as an index into dt.Rows.
            If loadType <> "new" Then dr = dt.Rows(gds()(Array.IndexOf(dts(), dt)).CurrentCell.RowNumber)
            ' Values are written before the row is added, so a new row enters the table already
            ' filled.
            Call setDataToGd(dr)
            If loadType = "new" Then Call addRow(dt, dr)
            ' cf, cdw, Pwi, Swi は reCalcWallData が求める
            Call reCalcWallData()
            ' Totals are taken after the recalculation so they include the new Pwi and Swi.
            Call setSum()
        Catch ex As Exception
            Call MsgBoxErr("各階の壁耐力データ設定時にエラーが発生しました。" & "エラー詳細：" & ex.Message)
        End Try
    End Function

    ' datVal は列 0-11, 17-38、datJiku2 は列 12-16, 39-45。Nothing の欄は行の値をそのまま残す
    Private Sub setDataToGd(ByVal dr As DataRow)
        Dim v As String
        For i As Integer = 0 To 45
            ' Column 20 takes datVal(15), column 38 datVal(33), column 13 datJiku2(1) and column
            ' 39 datJiku2(5). So datVal indexes 0-33 and datJiku2 indexes 0-11 are read.
            If i < 12 Or (i > 16 And i < 39) Then v = datVal(If(i < 12, i, i - 5)) Else v = datJiku2(If(i < 17, i - 12, i - 34))
            If v IsNot Nothing Then dr(i) = v
        Next
    End Sub

    ' 行の追加は一覧を外して行う（Mono の DataGrid は、読み取り専用の一覧が空から1行になると選択行を変えられなくなる）
    Private Sub addRow(ByVal dt As DataTable, ByVal dr As DataRow)
        Dim gd As DataGrid = gds()(Array.IndexOf(dts(), dt))
        gd.SetDataBinding(Nothing, "")
        dt.Rows.Add(dr)
        gd.SetDataBinding(dt.DefaultView, "")
    End Sub
#End Region

#Region " ボタン・一覧の処理 "
    Private Sub TabC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabC.SelectedIndexChanged
        ' 下のボタンは壁の表のタブで使う（2Fは2階建てのみ）
        Dim k As Integer = TabC.SelectedIndex
        ' Tabs 0 and 1 always get the buttons, tabs 2 and 3 only with FlCnt > 0, and tabs 4 and 5
        ' never. For example, k = 3 with FlCnt 0 gives False.
        btnDetail.Enabled = k < 2 Or (k < 4 And tINFOS.FlCnt > 0)
        btnEdit.Enabled = btnDetail.Enabled
        btnDel.Enabled = btnDetail.Enabled
        btnSort.Enabled = btnDetail.Enabled
        ' On a diagonal tab, the component labels for floor k - 4 are refreshed to match the
        ' current number box and tables.
        If k > 3 Then Call setNLbl(k - 4)
    End Sub

    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        ' The dialog is modal and receives this form in tmpFrm so it can call setFromDetail back.
        ' It is disposed after it closes.
        Dim dlgInput As New SfrmWallDetail
        dlgInput.tmpFrm = Me
        Call dlgInput.setLoadType("new", dts()(TabC.SelectedIndex))
        dlgInput.ShowDialog(Me)
        dlgInput.Dispose()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Call EditData(TabC.SelectedIndex)
    End Sub

    Private Sub gd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdX1.DoubleClick, gdY1.DoubleClick, gdX2.DoubleClick, gdY2.DoubleClick
        ' The sender's position in gds() equals the tab index. Only the four wall grids are wired
        ' here.
        Call EditData(Array.IndexOf(gds(), sender))
    End Sub

    Private Sub EditData(ByVal k As Integer)
        Try
            Dim dt As DataTable = dts()(k)
            ' An absent or empty table ends quietly, since there is no current row to edit.
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
            Dim dlgInput As New SfrmWallDetail
            dlgInput.tmpFrm = Me
            Call dlgInput.setLoadType("exist", dt)
            Call dlgInput.setRow(dt.Rows(gds()(k).CurrentCell.RowNumber), True)
            dlgInput.ShowDialog(Me)
            dlgInput.Dispose()
        Catch ex As Exception
            Call MsgBoxErr("各階の壁耐力データ編集処理時にエラーが発生しました。" & "エラー詳細：" & ex.Message)
        End Try
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim dt As DataTable = dts()(TabC.SelectedIndex)
        If dt.Rows.Count = 0 Then Exit Sub
        If MsgBoxYN("選択されているデータを削除します。よろしいですか？", "Q") <> DialogResult.Yes Then Exit Sub
        ' The grid row number is used as an index into dt.Rows, then the totals are recomputed.
        dt.Rows.RemoveAt(gds()(TabC.SelectedIndex).CurrentCell.RowNumber)
        Call setSum()
    End Sub

    '行そのものを壁No順に並べ替える（保存もこの順）
    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
        Dim dt As DataTable = dts()(TabC.SelectedIndex)
        Dim n As Integer = dt.Rows.Count
        ' Select returns a separate sorted array, so appending copies with ImportRow during the
        ' loop does not disturb it. The second loop then removes the n original rows from the
        ' front. Example: Wname 3, 1, 2 becomes 3, 1, 2, 1, 2, 3, and removing three leaves 1, 2,
        ' 3.
        For Each r As DataRow In dt.Select("", "Wname")
            dt.ImportRow(r)
        Next
        For i As Integer = 1 To n
            dt.Rows.RemoveAt(0)
        Next
    End Sub

    Private Sub btnBuzai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuzai.Click
        Dim f As New SfrmOrgWallSet
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Recalculation happens before closing. The flag assignment after Close still runs,
        ' because Close does not leave this handler.
        Call reCalcWallData()
        Me.Close()
        excelSaveFL = False
    End Sub
#End Region

#Region " 斜め壁タブの処理 "
    '斜め壁 n の X 成分は X 表の壁No n+200、Y 成分は Y 表の n+300（checkLO_UP_ALL, outWall_Data_Detail）
    Private Function compRow(ByVal k As Integer, ByVal j As Integer) As DataRow
        ' k is the floor and j the component. So k = 0, j = 1 reads table 1 (1F Y), and k = 1, j =
        ' 0 reads table 2 (2F X). Diagonal wall 301 has X component 501 and Y component 601.
        Dim dt As DataTable = dts()(k * 2 + j)
        ' An empty number box means no wall is chosen, so nothing is looked up. CInt throws if the
        ' box holds non-numeric text.
        If dt Is Nothing Or nTxt(k)(0).Text = "" Then Return Nothing
        Dim r() As DataRow = dt.Select("Wname = " & (CInt(nTxt(k)(0).Text) + 200 + j * 100))
        If r.Length = 0 Then Return Nothing
        Return r(0)
    End Function

    '成分の有無を表示し、無い成分だけを作成できるようにする
    Private Sub setNLbl(ByVal k As Integer)
        Dim l() As Label = If(k = 0, New Label() {lblN_X, lblN_Y}, New Label() {lblN_X2, lblN_Y2})
        Dim b() As Button = If(k = 0, New Button() {cmbAddX, cmbAddY}, New Button() {cmbAddX2, cmbAddY2})
        For j As Integer = 0 To 1
            ' Each label is visible while its component is missing. Its add button is enabled only
            ' when a number is entered and that component does not exist yet.
            Dim ex As Boolean = compRow(k, j) IsNot Nothing
            l(j).Enabled = nTxt(k)(0).Text <> ""
            l(j).Visible = Not ex
            b(j).Enabled = l(j).Enabled And Not ex
        Next
    End Sub

    '登録：長さ・角度と、X 成分（X 方向の投影長、位置は壁の中央の Y）・Y 成分を求める
    Private Sub cmbEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEntry.Click, cmbEntry2.Click
        ' Only the diagonal tabs wire these buttons, so k is 0 or 1. p uses indexes 1-4 to match
        ' the text box positions.
        Dim k As Integer = TabC.SelectedIndex - 4
        Dim t() As TextBox = nTxt(k), dt As DataTable = dts()(k + 4), p(4) As Double, dr As DataRow
        For i As Integer = 1 To 4
            ' All four coordinates are checked before any row is touched, so a bad entry leaves
            ' the table unchanged.
            If Not IsNumeric(t(i).Text) Then
                Call MsgBoxErr("座標はすべて数値でセットして下さい")
                Exit Sub
            End If
            p(i) = CDbl(t(i).Text)
        Next
        ' An empty number box creates a new wall numbered 301 for the first row, or one above the
        ' current maximum after that. Otherwise the row with that number is edited in place.
        If t(0).Text = "" Then
            dr = dt.NewRow
            dr("Nno") = If(dt.Rows.Count = 0, 301, dt.Compute("Max(Nno)", "") + 1)
        Else
            dr = dt.Select("Nno = " & t(0).Text)(0)
        End If
        dr("Xs") = ketaMake(p(1), 3)
        dr("Ys") = ketaMake(p(2), 3)
        dr("Xe") = ketaMake(p(3), 3)
        dr("Ye") = ketaMake(p(4), 3)
        ' Example: start (0, 0) and end (3, 4) give Wlen 5. The X component is at x 0, y 2, length
        ' 3; the Y component is at x 1.5, y 0, length 4; the angle is 53.1.
        dr("Wlen") = ketaMake(Math.Sqrt((p(3) - p(1)) ^ 2 + (p(4) - p(2)) ^ 2), 3)
        dr("X_xs") = ketaMake(Math.Min(p(1), p(3)), 3)
        dr("X_ys") = ketaMake((p(2) + p(4)) / 2, 3)
        dr("X_Wlen") = ketaMake(Math.Abs(p(3) - p(1)), 3)
        dr("Y_xs") = ketaMake((p(1) + p(3)) / 2, 3)
        dr("Y_ys") = ketaMake(Math.Min(p(2), p(4)), 3)
        dr("Y_Wlen") = ketaMake(Math.Abs(p(4) - p(2)), 3)
        ' Atan2 gives -180 to 180 degrees from the +X axis, so swapping the start and end of the
        ' same wall turns 53.1 into -126.9.
        dr("Sita") = ketaMake(Math.Atan2(p(4) - p(2), p(3) - p(1)) * 180 / Math.PI, 1)
        ' Only a newly made row is still Detached; an edited row is already in the table.
        If dr.RowState = DataRowState.Detached Then Call addRow(dt, dr)
        ' Writing the number back makes the next entry edit this same row instead of creating
        ' another.
        t(0).Text = dr("Nno")
        '作成済みの成分は位置と長さを合わせる
        For j As Integer = 0 To 1
            Dim c As DataRow = compRow(k, j), q As String = If(j = 0, "X_", "Y_")
            If c IsNot Nothing Then
                ' Existing components in the X and Y tables take the new position and length, so
                ' they follow the edited wall.
                c("Wx") = dr(q & "xs")
                c("Wy") = dr(q & "ys")
                c("Wlen") = dr(q & "Wlen")
            End If
        Next
        Call reCalcWallData()
        Call setSum()
        Call setNLbl(k)
    End Sub

    Private Sub cmbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClear.Click, cmbClear2.Click
        Dim k As Integer = TabC.SelectedIndex - 4
        ' With the number box empty, the next entry creates a new wall, and setNLbl disables both
        ' add buttons.
        For Each t As TextBox In nTxt(k)
            t.Text = ""
        Next
        Call setNLbl(k)
    End Sub

    Private Sub gdN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdN1.Click, gdN2.Click
        Dim k As Integer = TabC.SelectedIndex - 4, dt As DataTable = dts()(k + 4)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
        Dim dr As DataRow = dt.Rows(gds()(k + 4).CurrentCell.RowNumber)
        For i As Integer = 0 To 4
            ' Columns 0-4 of the diagonal row are copied by position into No, Xs, Ys, Xe, Ye.
            nTxt(k)(i).Text = dr(i)
        Next
        Call setNLbl(k)
    End Sub

    '成分の部材を SfrmWallN_CHK で選び、成分の壁No・位置・壁長を入れた詳細画面で壁を入力する
    Private Sub cmbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAddX.Click, cmbAddY.Click, cmbAddX2.Click, cmbAddY2.Click
        Dim k As Integer = TabC.SelectedIndex - 4
        ' j is 1 for either Y button and 0 for the X buttons. It chooses both the target table and
        ' the X_ or Y_ columns.
        Dim j As Integer = If(sender Is cmbAddY Or sender Is cmbAddY2, 1, 0), q As String = If(j = 0, "X_", "Y_")
        Dim dr As DataRow = dts()(k + 4).Select("Nno = " & nTxt(k)(0).Text)(0)
        ' SfrmWallN_CHK is shown with this form in tmpFrm_N, and closed before the detail dialog
        ' opens.
        Dim f As New SfrmWallN_CHK
        f.tmpFrm_N = Me
        f.ShowDialog(Me)
        f.Dispose()
        Dim dlgInput As New SfrmWallDetail
        dlgInput.tmpFrm = Me
        ' The dialog targets the floor's X or Y table and gets the component's wall number (Nno +
        ' 200 + j * 100), position and length. For example, the X part of wall 301 from (0, 0) to
        ' (3, 4) gets 501, 0, 2, 3.
        Call dlgInput.setLoadType("new", dts()(k * 2 + j), New ArrayList(New Object() {dr("Nno") + 200 + j * 100, dr(q & "xs"), dr(q & "ys"), dr(q & "Wlen")}))
        dlgInput.ShowDialog(Me)
        dlgInput.Dispose()
        ' Labels are refreshed because the dialog may have added the component, which hides its
        ' label and disables its button.
        Call setNLbl(k)
    End Sub

    Private Sub btnDel_N_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel_N.Click, btnDel_N2.Click
        Dim k As Integer = TabC.SelectedIndex - 4, dt As DataTable = dts()(k + 4)
        If dt.Rows.Count = 0 Then Exit Sub
        If MsgBoxYN("選択されているデータを削除します。よろしいですか？", "Q") <> DialogResult.Yes Then Exit Sub
        Dim dr As DataRow = dt.Rows(gds()(k + 4).CurrentCell.RowNumber)
        ' The number goes into the box first because compRow reads it to find the components.
        nTxt(k)(0).Text = dr("Nno")
        For j As Integer = 0 To 1
            Dim c As DataRow = compRow(k, j)
            ' Both components are removed from their X and Y tables before the diagonal row
            ' itself.
            If c IsNot Nothing Then c.Table.Rows.Remove(c)
        Next
        dt.Rows.Remove(dr)
        ' Called directly to empty the boxes for floor k; the handler does not use sender or e.
        Call cmbClear_Click(sender, e)
        ' Totals are recomputed because removing components changed the X and Y tables.
        Call setSum()
    End Sub

    Private Sub txtN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtXs.KeyDown, txtYs.KeyDown, txtXe.KeyDown, _
            txtXs2.KeyDown, txtYs2.KeyDown, txtXe2.KeyDown
        ' Ye is not wired here, so index + 1 is at most 4. Enter moves Xs to Ys, Ys to Xe and Xe
        ' to Ye.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim t() As TextBox = nTxt(TabC.SelectedIndex - 4)
        t(Array.IndexOf(t, sender) + 1).Focus()
    End Sub

    Private Sub txtN_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtXs.LostFocus, txtYs.LostFocus, txtXe.LostFocus, txtYe.LostFocus, _
            txtXs2.LostFocus, txtYs2.LostFocus, txtXe2.LostFocus, txtYe2.LostFocus
        ' sender is used late-bound as Object, and the box is rewritten through ketaMake with 3
        ' when focus leaves it.
        sender.Text = ketaMake(sender.Text, 3)
    End Sub
#End Region

End Class
