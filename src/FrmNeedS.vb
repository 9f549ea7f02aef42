''' <summary>
''' Collects floor-area input for each floor as rows of rectangles and triangles in shared
''' DataTables, shows them in DataGrids on two tabs, and totals them into needTINFO.S1 and S2.
''' FrmNeedS_Load creates the tables on first use, or rebinds the ones that already exist, and
''' styles the grids. The link and double-click handlers open SfrmSqInput or SfrmTrSInput with
''' tmpFrm set to this form, and setFromDetail writes the values from the public datVal_Sq or
''' datVal_Tr arrays into a row. After every add, edit or delete, setInfoStructure rebuilds the
''' flSINFO or flTRSINFO arrays from the table, and the floor total is recomputed as getValS plus
''' getValS_TR. btnSave copies the text boxes into needTINFO, calls reCalcWallData and closes the
''' form.
''' </summary>
Public Class FrmNeedS

    ''' <summary>
    ''' Values handed over for one row: setDataToGd reads datVal_Sq(0..5) as a, b, lx, ly, bal, S
    ''' and datVal_Tr(0..9) as x1, y1, x2, y2, x3, y3, la, lb, lc, S. delShape holds "SQ" or "TR"
    ''' depending on which kind of grid was clicked last, and it picks the grid btnDelete_Click
    ''' deletes from; it stays empty until a grid is clicked.
    ''' </summary>
    Public datVal_Sq(6) As String, datVal_Tr(10) As String, delShape As String

    ''' <summary>
    ''' Prepares a rectangle grid. On "new" it adds the six string columns. In both modes it builds
    ''' a fresh table style with one setDGCol call per column position 0 to 5, adds the style to the
    ''' grid and binds the grid to the table's default view. Errors are reported in a message box
    ''' rather than thrown.
    ''' </summary>
    Private Function setListView(ByVal gd As DataGrid, ByVal gdName As String, ByVal dt As DataTable, ByVal ds As DataSet, ByVal loadType As String)
        Try
            ' Columns are added only to a freshly created table. FrmNeedS_Load passes "exist" for
            ' tables kept from an earlier opening, where adding the same column names again would
            ' raise a duplicate-column exception.
            If loadType = "new" Then
                dt.Columns.Add("a", Type.GetType("System.String"))
                dt.Columns.Add("b", Type.GetType("System.String"))
                dt.Columns.Add("lx", Type.GetType("System.String"))
                dt.Columns.Add("ly", Type.GetType("System.String"))
                dt.Columns.Add("bal", Type.GetType("System.String"))
                dt.Columns.Add("S", Type.GetType("System.String"))
            End If

            Dim tsDatGrid As New DataGridTableStyle '表スタイル
            setDGCol(tsDatGrid, dt, gd, 0, "a", 60, 0)
            setDGCol(tsDatGrid, dt, gd, 1, "b", 60, 0)
            setDGCol(tsDatGrid, dt, gd, 2, "lx", 60, 0)
            setDGCol(tsDatGrid, dt, gd, 3, "ly", 60, 0)
            setDGCol(tsDatGrid, dt, gd, 4, "ﾊﾞﾙｺﾆｰ", 60, 0)
            setDGCol(tsDatGrid, dt, gd, 5, "S", 60, 0)

            gd.TableStyles.Add(tsDatGrid)

            ' Rows come in only through the input dialogs, so the grid's empty new-row line is
            ' turned off.
            dt.DefaultView.AllowNew = False
            gd.SetDataBinding(dt.DefaultView, "")
            If dt.Rows.Count > 0 And gd.IsHandleCreated Then gd.CurrentRowIndex = 0 ' Mono's DataGrid throws on an empty grid or one not yet created (hidden tab)
        Catch ex As Exception
            MsgBoxErr("DataGrid設定時にエラーが発生しました。詳細：" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Triangle counterpart of setListView. It adds ten string columns (x1, y1, x2, y2, x3, y3, la,
    ''' lb, lc, S) only on "new" and styles them by position 0 to 9, with a wider last column.
    ''' </summary>
    Private Function setListView_TR(ByVal gd As DataGrid, ByVal dt As DataTable, ByVal ds As DataSet, ByVal loadType As String)
        Try
            If loadType = "new" Then
                dt.Columns.Add("x1", Type.GetType("System.String"))
                dt.Columns.Add("y1", Type.GetType("System.String"))
                dt.Columns.Add("x2", Type.GetType("System.String"))
                dt.Columns.Add("y2", Type.GetType("System.String"))
                dt.Columns.Add("x3", Type.GetType("System.String"))
                dt.Columns.Add("y3", Type.GetType("System.String"))
                dt.Columns.Add("la", Type.GetType("System.String"))
                dt.Columns.Add("lb", Type.GetType("System.String"))
                dt.Columns.Add("lc", Type.GetType("System.String"))
                dt.Columns.Add("S", Type.GetType("System.String"))
            End If

            Dim tsDatGrid As New DataGridTableStyle '表スタイル
            setDGCol(tsDatGrid, dt, gd, 0, "x1", 40, 0)
            setDGCol(tsDatGrid, dt, gd, 1, "y1", 40, 0)
            setDGCol(tsDatGrid, dt, gd, 2, "x2", 40, 0)
            setDGCol(tsDatGrid, dt, gd, 3, "y2", 40, 0)
            setDGCol(tsDatGrid, dt, gd, 4, "x3", 40, 0)
            setDGCol(tsDatGrid, dt, gd, 5, "y3", 40, 0)
            setDGCol(tsDatGrid, dt, gd, 6, "a", 40, 0)
            setDGCol(tsDatGrid, dt, gd, 7, "b", 40, 0)
            setDGCol(tsDatGrid, dt, gd, 8, "c", 40, 0)
            setDGCol(tsDatGrid, dt, gd, 9, "S", 60, 0)
            gd.TableStyles.Add(tsDatGrid)


            dt.DefaultView.AllowNew = False
            gd.SetDataBinding(dt.DefaultView, "")
            If dt.Rows.Count > 0 And gd.IsHandleCreated Then gd.CurrentRowIndex = 0
        Catch ex As Exception
            MsgBoxErr("DataGrid設定時にエラーが発生しました。詳細：" & ex.Message)
        End Try
    End Function

    '床面積の読込
    Private Sub FrmNeedS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The second-floor tab is enabled only when the floor count is 1. flCnt stays 0 when
        ' ReportType is neither 1 nor 2, so in that case only the floor-1 tables are set up.
        S2.Enabled = False
        Dim flCnt As Integer
        If ReportType = 1 Then
            flCnt = tINFO.FlCnt
        ElseIf ReportType = 2 Then
            flCnt = tINFOS.FlCnt
        End If
        Dim loadType As String
        ' Sds01 shows whether the tables already exist. When it is Nothing, the floor-1 tables are
        ' created empty (plus the floor-2 ones when flCnt is 1) and columns get added. Otherwise
        ' the kept tables, with their rows, are rebound and only restyled.
        If Sds01 Is Nothing Then
            '数量表データセット作成
            Sds01 = New DataSet("SGD1")
            Sdt01 = Sds01.Tables.Add("SGD1")
            STRds01 = New DataSet("STRGD1")
            STRdt01 = STRds01.Tables.Add("STRGD1")
            If flCnt = 1 Then
                Sds02 = New DataSet("SGD2")
                Sdt02 = Sds02.Tables.Add("SGD2")
                STRds02 = New DataSet("STRGD2")
                STRdt02 = STRds02.Tables.Add("STRGD2")
            End If
            loadType = "new"
        Else
            loadType = "exist"
            gd1.SetDataBinding(Sdt01.DefaultView, "")
            gdTr1.SetDataBinding(STRdt01.DefaultView, "")
            If flCnt = 1 Then
                gd2.SetDataBinding(Sdt02.DefaultView, "")
                gdTr2.SetDataBinding(STRdt02.DefaultView, "")
            End If
        End If

        Call setListView(gd1, "SGD1", Sdt01, Sds01, loadType)
        Call setListView_TR(gdTr1, STRdt01, STRds01, loadType)

        ' Stored totals are shown only when positive, so a zero leaves the box blank rather than
        ' showing 0.000.
        If needTINFO.S1 > 0 Then txtS1.Text = Format(needTINFO.S1, "##0.000")
        If needTINFO.S1_ex > 0 Then txtS1_ex.Text = Format(needTINFO.S1_ex, "##0.000")

        If flCnt = 1 Then
            S2.Enabled = True
            Call setListView(gd2, "SGD2", Sdt02, Sds02, loadType)
            Call setListView_TR(gdTr2, STRdt02, STRds02, loadType)
            If needTINFO.S2 > 0 Then txtS2.Text = Format(needTINFO.S2, "##0.000")
            If needTINFO.S2_ex > 0 Then txtS2_ex.Text = Format(needTINFO.S2_ex, "##0.000")
        End If

        ' The group holding txtFukiS appears for any ReportType other than 1, and it is filled
        ' from FukiS passed through ketaMake with 3.
        If ReportType = 1 Then
            grpSei.Visible = False
        Else
            grpSei.Visible = True
            txtFukiS.Text = ketaMake(CStr(needTINFO.FukiS), 3)
        End If

        '新規ファイルでない
        If (Not targetFileName = "new") And (Not targetFileName = "") Then
            Me.Text &= " ■" & targetFileName
        Else
            Me.Text &= " ■新規ファイル"
        End If

    End Sub
    ''' <summary>
    ''' Validates the floor-1 rectangle grid, then fills flSINFO_1 and txtS1 from it. btnGetS2_Click
    ''' does the same for floor 2 with gd2, flSINFO_2 and txtS2.
    ''' </summary>
    Private Sub btnGetS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not validateDat(gd1) Then
            Exit Sub
        Else
            Call setSdata(flSINFO_1, gd1, txtS1)
        End If
    End Sub
    Private Sub btnGetS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not validateDat(gd2) Then
            Exit Sub
        Else
            Call setSdata(flSINFO_2, gd2, txtS2)
        End If
    End Sub
    ''' <summary>
    ''' Scans at most the first 20 grid rows, stopping at the first row whose column 0 is DBNull or
    ''' empty, and checks columns 0 to 3 for numeric text. At the first non-numeric cell it reports
    ''' that column's name, selects the row and returns False. A grid whose first row is blank
    ''' passes with True. Example: a row 2 with lx = "1.5m" stops the loop with target "lx" and
    ''' selects row 2.
    ''' </summary>
    Private Function validateDat(ByVal gd As DataGrid) As Boolean
        Dim i As Integer
        Dim bln As Boolean, target As String
        For i = 0 To 19
            If gd.Item(i, 0) Is DBNull.Value OrElse gd.Item(i, 0) = "" Then
                Exit For
            Else
                If Not IsNumeric(gd.Item(i, 0)) Then
                    target = "a"
                    bln = True
                    Exit For
                End If
                If Not IsNumeric(gd.Item(i, 1)) Then
                    target = "b"
                    bln = True
                    Exit For
                End If
                If Not IsNumeric(gd.Item(i, 2)) Then
                    target = "lx"
                    bln = True
                    Exit For
                End If
                If Not IsNumeric(gd.Item(i, 3)) Then
                    target = "ly"
                    bln = True
                    Exit For
                End If
            End If
        Next
        If bln = True Then
            MsgBoxErr(target & "に数値以外のデータは入力できません。")
            gd.Select(i)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Rebuilds tmpInfo from the grid rows up to the first blank column-0 cell, at most 20 rows;
    ''' tmpInfo is passed ByRef, so the caller's array is replaced. Because of ReDim tmpInfo(0), an
    ''' empty grid still leaves one default element and a total of 0. Each row is normalized through
    ''' ketaMake, copied into la, lb, lx and ly, given end points lxe = lx + la and lye = ly + lb,
    ''' and its a × b is added to the total. Example: a=3, b=2, lx=1, ly=0 gives lxe=4 and lye=2,
    ''' and adds 6.
    ''' </summary>
    Private Function setSdata(ByRef tmpInfo() As FLOOR_S, ByVal gd As DataGrid, Optional ByVal resTxt As TextBox = Nothing)
        Dim i As Integer, resStr As Decimal

        ReDim tmpInfo(0)

        '長方形の床仕様の取得
        For i = 0 To 19
            If gd.Item(i, 0) Is DBNull.Value OrElse gd.Item(i, 0) = "" Then Exit For
            ReDim Preserve tmpInfo(i)

            'ケタ数取得
            gd.Item(i, 0) = ketaMake(gd.Item(i, 0), 3)
            gd.Item(i, 1) = ketaMake(gd.Item(i, 1), 3)
            gd.Item(i, 2) = ketaMake(gd.Item(i, 2), 3)
            gd.Item(i, 3) = ketaMake(gd.Item(i, 3), 3)

            'デザインテーブルの作成
            tmpInfo(i).la = CDec(gd.Item(i, 0))
            tmpInfo(i).lb = CDec(gd.Item(i, 1))
            tmpInfo(i).lx = CDec(gd.Item(i, 2))
            tmpInfo(i).ly = CDec(gd.Item(i, 3))
            tmpInfo(i).lxe = CDec(Val(gd.Item(i, 2)) + Val(gd.Item(i, 0)))
            tmpInfo(i).lye = CDec(Val(gd.Item(i, 3)) + Val(gd.Item(i, 1)))

            '各欄の床面積の取得
            resStr += Val(gd.Item(i, 0)) * Val(gd.Item(i, 1))

            '表示のフォーマット
            gd.Item(i, 0) = Format(Val(gd.Item(i, 0)), "##0.000")
            gd.Item(i, 1) = Format(Val(gd.Item(i, 1)), "##0.000")
            gd.Item(i, 2) = Format(Val(gd.Item(i, 2)), "##0.000")
            gd.Item(i, 3) = Format(Val(gd.Item(i, 3)), "##0.000")
        Next

        'テキストに反映
        If Not resTxt Is Nothing Then
            resTxt.Text = Format(resStr, "##0.000")
        End If
    End Function

    ''' <summary>
    ''' Applies the values in datVal_Sq (Stype "SQ") or datVal_Tr (Stype "TR") to the grid on the
    ''' selected tab: tab 0 is floor 1 and tab 1 is floor 2. In "exist" mode the row to overwrite is
    ''' the grid's current row, or row 0 when the grid shows no rows. The floor total is then
    ''' recomputed from both that floor's rectangle and triangle tables, whichever shape was edited,
    ''' and shown in txtS1 or txtS2.
    ''' </summary>
    Public Function setFromDetail(ByVal loadType As String, ByVal Stype As String) As Object
        Dim dt As DataTable, dt2 As DataTable
        Dim dg As DataGrid, dg2 As DataGrid
        Dim tmpRow As Integer = 0
        '対象データの選択
        If Stype = "SQ" Then
            dg = gd1
            dg2 = gd2
            dt = Sdt01
            dt2 = Sdt02
        ElseIf Stype = "TR" Then
            dg = gdTr1
            dg2 = gdTr2
            dt = STRdt01
            dt2 = STRdt02
        End If

        Select Case tabS.SelectedIndex
            Case 0
                If dg.VisibleRowCount > 0 Then tmpRow = dg.CurrentCell.RowNumber
                setDataToGd(dt, dg, loadType, tmpRow)
                needTINFO.S1 = getValS(Sdt01, loadType) + getValS_TR(STRdt01, loadType)
                txtS1.Text = Format(needTINFO.S1, "##0.000")
            Case 1
                If dg2.VisibleRowCount > 0 Then tmpRow = dg2.CurrentCell.RowNumber
                setDataToGd(dt2, dg2, loadType, tmpRow)
                needTINFO.S2 = getValS(Sdt02, loadType) + getValS_TR(STRdt02, loadType)
                txtS2.Text = Format(needTINFO.S2, "##0.000")
        End Select

    End Function
    ''' <summary>
    ''' Writes one row of datVal values into dt: a new row in "new" mode, otherwise dt.Rows(tmpRow)
    ''' changed in place. The table name decides the column layout, since only the triangle tables
    ''' STRGD1 and STRGD2 contain "TR". The grid is rebound with its current row reset to 0, and any
    ''' failure ends in a message box.
    ''' </summary>
    Private Function setDataToGd(ByVal dt As DataTable, ByVal dg As DataGrid, ByVal loadType As String, Optional ByVal tmpRow As Integer = 0)
        Dim dr As DataRow
        Try
            If loadType = "new" Then
                dr = dt.NewRow
            Else
                dr = dt.Rows(tmpRow)
            End If
            If InStr(dt.TableName, "TR") > 0 Then
                dr("x1") = datVal_Tr(0)
                dr("y1") = datVal_Tr(1)
                dr("x2") = datVal_Tr(2)
                dr("y2") = datVal_Tr(3)
                dr("x3") = datVal_Tr(4)
                dr("y3") = datVal_Tr(5)
                dr("la") = datVal_Tr(6)
                dr("lb") = datVal_Tr(7)
                dr("lc") = datVal_Tr(8)
                dr("S") = datVal_Tr(9)
            Else
                dr("a") = datVal_Sq(0)
                dr("b") = datVal_Sq(1)
                dr("lx") = datVal_Sq(2)
                dr("ly") = datVal_Sq(3)
                dr("bal") = datVal_Sq(4)
                dr("S") = datVal_Sq(5)
            End If

            If loadType = "new" Then
                dg.DataSource = Nothing ' unbound while adding: Mono's DataGrid otherwise keeps its current row at 0
                dt.Rows.Add(dr)
            End If
            dt.DefaultView.AllowNew = False
            dg.SetDataBinding(dt.DefaultView, "")
            dg.CurrentRowIndex = 0

            ' Keeps the matching flSINFO or flTRSINFO array in step with the table after both adds
            ' and edits.
            Call setInfoStructure(dt)

        Catch ex As Exception
            MsgBoxErr("各階の面積データ設定時にエラーが発生しました。エラー詳細：" & ex.Message)
        End Try
    End Function

    '構造体の作成(再計算ではない
    Function setInfoStructure(ByVal dt As DataTable)
        ' Rebuilds one whole structure array from a table. A name containing "TR" selects
        ' triangles, and a name containing "1" (SGD1, STRGD1) selects floor 1 over floor 2. Every
        ' cell goes through CDec, so each value must be numeric text. An empty table gives a
        ' zero-length array through ReDim with an upper bound of -1.
        Dim i As Integer
        Dim tmpS() As FLOOR_S
        Dim tmpTr() As FLOOR_TR

        If InStr(dt.TableName, "TR") > 0 Then
            If InStr(dt.TableName, "1") <> 0 Then
                flTRSINFO_1 = Nothing
                tmpTr = flTRSINFO_1
            Else
                flTRSINFO_2 = Nothing
                tmpTr = flTRSINFO_2
            End If
            '三角形の床仕様
            ReDim tmpTr(dt.Rows.Count - 1)
            For i = 0 To dt.Rows.Count - 1
                tmpTr(i).x1 = CDec(dt.Rows(i).Item(0))
                tmpTr(i).y1 = CDec(dt.Rows(i).Item(1))
                tmpTr(i).x2 = CDec(dt.Rows(i).Item(2))
                tmpTr(i).y2 = CDec(dt.Rows(i).Item(3))
                tmpTr(i).x3 = CDec(dt.Rows(i).Item(4))
                tmpTr(i).y3 = CDec(dt.Rows(i).Item(5))
                tmpTr(i).la = CDec(dt.Rows(i).Item(6))
                tmpTr(i).lb = CDec(dt.Rows(i).Item(7))
                tmpTr(i).lc = CDec(dt.Rows(i).Item(8))
            Next
            If InStr(dt.TableName, "1") <> 0 Then
                flTRSINFO_1 = tmpTr
            Else
                flTRSINFO_2 = tmpTr
            End If
        Else
            If InStr(dt.TableName, "1") <> 0 Then
                flSINFO_1 = Nothing
                tmpS = flSINFO_1
            Else
                flSINFO_2 = Nothing
                tmpS = flSINFO_2
            End If
            '長方形の床仕様
            ReDim tmpS(dt.Rows.Count - 1)
            For i = 0 To dt.Rows.Count - 1
                tmpS(i).la = CDec(dt.Rows(i).Item(0)) '長さ a
                tmpS(i).lb = CDec(dt.Rows(i).Item(1)) '長さ b
                tmpS(i).lx = CDec(dt.Rows(i).Item(2)) '通り心からの長さ x
                tmpS(i).ly = CDec(dt.Rows(i).Item(3)) '通り心からの長さ y
                tmpS(i).lxe = CDec(Val(dt.Rows(i).Item(2)) + Val(dt.Rows(i).Item(0))) '床面積終点の通り芯からの距離 x
                tmpS(i).lye = CDec(Val(dt.Rows(i).Item(3)) + Val(dt.Rows(i).Item(1))) '床面積終点の通り芯からの距離 y
                tmpS(i).bal = CStr(dt.Rows(i).Item(4)) 'check boxにバルコニー有りはtrueのデータが入る
            Next
            If InStr(dt.TableName, "1") <> 0 Then
                flSINFO_1 = tmpS
            Else
                flSINFO_2 = tmpS
            End If
        End If
    End Function


    'S算定
    Private Function getValS(ByVal tmpDt As DataTable, Optional ByVal loadType As String = "") As Decimal
        ' Sums a × b over all rectangle rows, where a row whose column 4 (bal) is non-empty counts
        ' at 40 percent. Example: a=3 and b=2 give 6, or 2.4 with a balcony.
        Dim i As Integer, tS As Decimal
        With tmpDt
            For i = 0 To .Rows.Count - 1
                'a b lxをCDEC化
                Dim a As Decimal = CDec(tmpDt.Rows(i).Item(0))
                Dim b As Decimal = CDec(tmpDt.Rows(i).Item(1))
                If tmpDt.Rows(i).Item(4) <> "" Then
                    'バルコニーあり
                    tS += (a * b) * 0.4
                Else
                    tS += (a * b)
                End If
            Next
        End With
        getValS = tS
    End Function

    '三角形 S算定
    Private Function getValS_TR(ByVal tmpDt As DataTable, Optional ByVal loadType As String = "") As Decimal
        ' Sums the triangle areas from the side lengths la, lb and lc by Heron's formula, so the
        ' area depends only on columns 6 to 8. Every column 0 to 8 must still convert with CDec.
        ' Example: sides 3, 4 and 5 give u = 6 and √(6·3·2·1) = 6.
        Dim i As Integer, tS As Decimal
        With tmpDt
            For i = 0 To .Rows.Count - 1
                Dim x1 As Decimal = CDec(tmpDt.Rows(i).Item(0))
                Dim y1 As Decimal = CDec(tmpDt.Rows(i).Item(1))
                Dim x2 As Decimal = CDec(tmpDt.Rows(i).Item(2))
                Dim y2 As Decimal = CDec(tmpDt.Rows(i).Item(3))
                Dim x3 As Decimal = CDec(tmpDt.Rows(i).Item(4))
                Dim y3 As Decimal = CDec(tmpDt.Rows(i).Item(5))
                Dim la As Decimal = CDec(tmpDt.Rows(i).Item(6))
                Dim lb As Decimal = CDec(tmpDt.Rows(i).Item(7))
                Dim lc As Decimal = CDec(tmpDt.Rows(i).Item(8))

                Dim u As Decimal = (la + lb + lc) / 2D
                tS += Math.Sqrt(u * (u - la) * (u - lb) * (u - lc))
            Next
        End With
        getValS_TR = tS
    End Function
    ''' <summary>
    ''' Copies the text boxes into needTINFO. S1 and S2 go through CDec and keep their previous
    ''' value when the box is blank. The directly entered _ex values go through Val, so a blank box
    ''' gives 0 and text such as "12abc" gives 12. FukiS is stored only for ReportType 2.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim flCnt As Integer
        If ReportType = 1 Then
            flCnt = tINFO.FlCnt
        ElseIf ReportType = 2 Then
            flCnt = tINFOS.FlCnt
        End If

        If Not txtS1.Text = "" Then needTINFO.S1 = CDec(txtS1.Text)
        If Not txtS1_ex.Text = "" Then
            needTINFO.S1_ex = CDec(Val(txtS1_ex.Text)) '直接入力値
        Else
            needTINFO.S1_ex = 0
        End If
        If Not txtS2.Text = "" Then needTINFO.S2 = CDec(txtS2.Text)
        If Not txtS2_ex.Text = "" Then
            needTINFO.S2_ex = CDec(Val(txtS2_ex.Text)) '直接入力値
        Else
            needTINFO.S2_ex = 0
        End If
        If ReportType = 2 Then
            If Not txtFukiS.Text = "" Then needTINFO.FukiS = CDec(txtFukiS.Text)
        End If

        '開口部再計算
        reCalcWallData()

        Me.Close()
        excelSaveFL = False

    End Sub

    ''' <summary>
    ''' Opens SfrmSqInput modally in "exist" mode, prefilled with the chosen row; nothing opens when
    ''' the table is empty. The balcony box is checked only when column 4 holds "●", although
    ''' getValS counts any non-empty text as a balcony.
    ''' </summary>
    Private Function EditData_Sq(ByVal tmpDt As DataTable, ByVal tmpRow As Integer)
        Try
            If tmpDt.Rows.Count = 0 Then Exit Function
            With New SfrmSqInput
                .tmpFrm = Me
                .setLoadType("exist", tmpDt, Nothing)
                .txt_a.Text = tmpDt.Rows(tmpRow).Item(0) '長さa
                .txt_b.Text = tmpDt.Rows(tmpRow).Item(1) '長さb
                .txt_lx.Text = tmpDt.Rows(tmpRow).Item(2) '通り心からの長さ x
                .txt_ly.Text = tmpDt.Rows(tmpRow).Item(3) '通り心からの長さ y
                If tmpDt.Rows(tmpRow).Item(4) = "●" Then
                    .chkBal.Checked = True
                Else
                    .chkBal.Checked = False
                End If
                '2階の場合はバルコニー付加不可とする
                If InStr(tmpDt.TableName, "2") > 0 Then .chkBal.Checked = False : .chkBal.Visible = False Else .chkBal.Visible = True
                .ShowDialog(Me)
            End With
        Catch ex As Exception
            MsgBoxErr("各階の四角形床面積データ編集処理時にエラーが発生しました。エラー詳細：" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Triangle counterpart of EditData_Sq: only the six vertex coordinates are prefilled, not la,
    ''' lb or lc.
    ''' </summary>
    Private Function EditData_Tr(ByVal tmpDt As DataTable, ByVal tmpRow As Integer)
        Try
            If tmpDt.Rows.Count = 0 Then Exit Function
            With New SfrmTrSInput
                .tmpFrm = Me
                .setLoadType("exist", tmpDt, Nothing)
                .txt_x1.Text = tmpDt.Rows(tmpRow).Item(0)
                .txt_y1.Text = tmpDt.Rows(tmpRow).Item(1)
                .txt_x2.Text = tmpDt.Rows(tmpRow).Item(2)
                .txt_y2.Text = tmpDt.Rows(tmpRow).Item(3)
                .txt_x3.Text = tmpDt.Rows(tmpRow).Item(4)
                .txt_y3.Text = tmpDt.Rows(tmpRow).Item(5)

                .ShowDialog(Me)
            End With
        Catch ex As Exception
            MsgBoxErr("各階の三角形床面積データ編集処理時にエラーが発生しました。エラー詳細：" & ex.Message)
        End Try
    End Function
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each link opens the matching input dialog in "new" mode for one table: linkSq and linkSq2
    ''' for the floor-1 and floor-2 rectangles, and linkTr and linkTr2 for the triangles.
    ''' </summary>
    Private Sub linkSq_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkSq.LinkClicked
        Dim dt As DataTable = Sdt01
        With New SfrmSqInput
            .tmpFrm = Me
            .setLoadType("new", dt, Nothing)
            .ShowDialog(Me)
        End With
    End Sub
    Private Sub linkSq2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkSq2.LinkClicked
        Dim dt As DataTable = Sdt02
        With New SfrmSqInput
            .tmpFrm = Me
            .setLoadType("new", dt, Nothing)
            .ShowDialog(Me)
        End With
    End Sub
    Private Sub linkTr_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkTr.LinkClicked
        Dim dt As DataTable = STRdt01
        With New SfrmTrSInput
            .tmpFrm = Me
            .setLoadType("new", dt, Nothing)
            .ShowDialog(Me)
        End With
    End Sub
    Private Sub linkTr2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkTr2.LinkClicked
        Dim dt As DataTable = STRdt02
        With New SfrmTrSInput
            .tmpFrm = Me
            .setLoadType("new", dt, Nothing)
            .ShowDialog(Me)
        End With
    End Sub

    ''' <summary>
    ''' Double-clicking a grid opens the edit dialog for that grid's table at the current cell's row
    ''' number.
    ''' </summary>
    Private Sub gdTr1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdTr1.DoubleClick
        EditData_Tr(STRdt01, gdTr1.CurrentCell.RowNumber)
    End Sub
    Private Sub gdTr2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdTr2.DoubleClick
        EditData_Tr(STRdt02, gdTr2.CurrentCell.RowNumber)
    End Sub

    Private Sub gd1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gd1.DoubleClick
        EditData_Sq(Sdt01, gd1.CurrentCell.RowNumber)
    End Sub

    Private Sub gd2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gd2.DoubleClick
        EditData_Sq(Sdt02, gd2.CurrentCell.RowNumber)
    End Sub

    ''' <summary>
    ''' Deletes from the grid named by delShape on the current tab, refreshes that structure array,
    ''' and recomputes the floor total from both shape tables. While delShape is still empty,
    ''' nothing is deleted but the total is still recomputed.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Select Case tabS.SelectedIndex
            Case 0
                If delShape = "SQ" Then
                    DelData(Sdt01, gd1.CurrentCell.RowNumber, gd1)
                    Call setInfoStructure(Sdt01)
                ElseIf delShape = "TR" Then
                    DelData(STRdt01, gdTr1.CurrentCell.RowNumber, gdTr1)
                    Call setInfoStructure(STRdt01)
                End If
                needTINFO.S1 = getValS(Sdt01, "") + getValS_TR(STRdt01, "")
                txtS1.Text = Format(needTINFO.S1, "##0.000")
            Case 1
                If delShape = "SQ" Then
                    DelData(Sdt02, gd2.CurrentCell.RowNumber, gd2)
                    Call setInfoStructure(Sdt02)
                ElseIf delShape = "TR" Then
                    DelData(STRdt02, gdTr2.CurrentCell.RowNumber, gdTr2)
                    Call setInfoStructure(STRdt02)
                End If
                needTINFO.S2 = getValS(Sdt02, "") + getValS_TR(STRdt02, "")
                txtS2.Text = Format(needTINFO.S2, "##0.000")
        End Select
    End Sub

    ''' <summary>
    ''' Removes one row after a yes/no confirmation and rebinds the grid. An empty table or a No
    ''' answer leaves everything unchanged.
    ''' </summary>
    Private Function DelData(ByRef tmpDt As DataTable, ByVal tmpRow As Integer, ByVal tmpdg As DataGrid)
        If tmpDt.Rows.Count = 0 Then Exit Function
        If MsgBoxYN("選択されているデータを削除します。よろしいですか？", "Q") = DialogResult.No Then Exit Function
        ' The grid row number is resolved through the bound view, so a sorted grid removes the selected row.
        tmpDt.Rows.Remove(tmpDt.DefaultView(tmpRow).Row)
        tmpdg.SetDataBinding(tmpDt.DefaultView, "")
    End Function


    Private Sub gd1_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles gd1.Navigate

    End Sub

    ''' <summary>
    ''' The click handlers record only the shape of the last grid clicked for btnDelete_Click; the
    ''' floor comes from the selected tab, not from the grid.
    ''' </summary>
    Private Sub gd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gd1.Click
        delShape = "SQ"
    End Sub

    Private Sub gd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gd2.Click
        delShape = "SQ"
    End Sub

    Private Sub gdTr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gdTr1.Click
        delShape = "TR"
    End Sub

    Private Sub gdTr2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gdTr2.Click
        delShape = "TR"
    End Sub
End Class
