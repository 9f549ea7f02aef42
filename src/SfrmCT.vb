''' <summary>
''' Edits per-floor column strength lists in up to four grids: first floor X and Y, and, when
''' tINFOS.FlCnt is above zero, second floor X and Y. Each grid is bound to the DefaultView of a
''' shared DataTable (SCdt_X1, SCdt_Y1, SCdt_X2, SCdt_Y2). On load the tables are created and given
''' a schema if they do not exist yet, or rebound if they do, so their rows outlive this form
''' between openings. Add and edit open the SfrmCDetail dialog with a reference to this form, and
''' the public setFromDetail copies the public datVal array into a new or existing row of the
''' selected tab's table. After each add, edit or delete, the tab's two total boxes are refreshed
''' from column 11 (CP) and column 12 (CS).
''' </summary>
Public Class SfrmCT
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Builds the designer controls, which Load needs because it binds the grids and fills the
    ''' total text boxes.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Declared with upper bound 15, so it has 16 slots. setDataToGd reads indices 0 to 14 in table
    ''' field order (Cno through codeIdx), and index 15 is not read here. The array must be filled
    ''' before setFromDetail is called.
    ''' </summary>
    Public datVal(15) As String

#Region " 画面初期表示処理 (SfrmCT_Load) "
    ''' <summary>
    ''' 各階の柱耐力 画面ロード時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SfrmCT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' SCds_X1 marks whether the shared tables exist. When it is Nothing, every table is
        ' created empty and setListView("new") builds the schemas; otherwise the existing rows are
        ' kept and only styles, totals and bindings are redone.
        If SCds_X1 Is Nothing Then

            '柱情報　X1
            SCds_X1 = New DataSet("X1")
            SCds_Y1 = New DataSet("Y1")

            SCdt_X1 = SCds_X1.Tables.Add("X1")
            SCdt_Y1 = SCds_Y1.Tables.Add("Y1")


            ' Second-floor tables are created only when FlCnt is above zero; setListView and the
            ' rebinding below check FlCnt before touching them.
            If tINFOS.FlCnt > 0 Then
                SCds_X2 = New DataSet("X2")
                SCds_Y2 = New DataSet("Y2")
                SCdt_X2 = SCds_X2.Tables.Add("X2")
                SCdt_Y2 = SCds_Y2.Tables.Add("Y2")
            End If

            ' "new" makes setListViewDetail build each schema and skip the totals. The grids are
            ' not bound here; binding first happens in setDataToGd when a row is added.
            Call setListView("new")

        Else

            ' "exist" adds the column styles and fills the totals from the kept rows. The binding
            ' comes right after, because the "exist" path in setListViewDetail does not bind.
            Call setListView("exist")

            'DataGridへのデータセットまで行う
            gdX1.SetDataBinding(SCdt_X1.DefaultView, "")
            gdY1.SetDataBinding(SCdt_Y1.DefaultView, "")
            If tINFOS.FlCnt > 0 Then
                gdX2.SetDataBinding(SCdt_X2.DefaultView, "")
                gdY2.SetDataBinding(SCdt_Y2.DefaultView, "")
            End If
        End If

        '対象ファイル名をタイトルバーに表示する

        If targetFileName <> "new" And targetFileName <> "" Then
            ' The values "new" and an empty name both count as an unsaved file and get the
            ' new-file marker instead of a name.
            Me.Text = Me.Text & " ■" & targetFileName
        Else
            Me.Text = Me.Text & " ■新規ファイル"
        End If

    End Sub
#End Region

#Region " リスト表示処理 (setListView)"

    ''' <summary>
    ''' リスト表示処理
    ''' </summary>
    ''' <param name="flag"></param>
    ''' <remarks></remarks>
    Private Function setListView(ByVal flag As String)

        ' Each table is handled by its own call with its own Try, so an error in one table still
        ' lets the others get their styles and totals.
        Call setListViewDetail(SCdt_X1, SCds_X1, gdX1, flag, txtPciX1, txtSciX1)
        Call setListViewDetail(SCdt_Y1, SCds_Y1, gdY1, flag, txtPciY1, txtSciY1)
        If tINFOS.FlCnt <> 0 Then
            Call setListViewDetail(SCdt_X2, SCds_X2, gdX2, flag, txtPciX2, txtSciX2)
            Call setListViewDetail(SCdt_Y2, SCds_Y2, gdY2, flag, txtPciY2, txtSciY2)
        End If

    End Function

#End Region

#Region " リスト表示処理 (setListViewDetail) "
    ''' <summary>
    ''' リスト表示処理詳細
    ''' </summary>

    ''' <param name="dt"></param>
    ''' <param name="ds"></param>
    ''' <param name="gd"></param>
    ''' <param name="flag"></param>
    ''' <remarks></remarks>
    Private Function setListViewDetail(ByVal dt As DataTable, ByVal ds As DataSet, ByVal gd As DataGrid, ByVal flag As String, ByVal txtPci As System.Windows.Forms.TextBox, ByVal txtSci As System.Windows.Forms.TextBox)

        ' Any failure in schema building, styling or totals is caught here and shown as a load
        ' error instead of stopping the form.
        Try

            'DataSetのスキーマを取得する

            If flag = "new" Then Call setCSeiDt(dt)

            '見出列を作成する
            Dim dgColStyle As New DataGridTableStyle

            '共通行作成処理を呼ぶ
            Call setDGCol(dgColStyle, dt, gd, 0, "柱No", 35, 0)
            ' Positions 0 to 14 follow the field order written in setDataToGd (Cno through
            ' codeIdx), and EditData reads cells by these same positions. Change all three
            ' together.
            Call setDGCol(dgColStyle, dt, gd, 1, "X", 35, 0)
            Call setDGCol(dgColStyle, dt, gd, 2, "Y", 35, 0)
            Call setDGCol(dgColStyle, dt, gd, 3, "コード", 35, 0)
            Call setDGCol(dgColStyle, dt, gd, 4, "材種", 35, 0)
            Call setDGCol(dgColStyle, dt, gd, 5, "柱の小径", 70, 0)
            Call setDGCol(dgColStyle, dt, gd, 6, "垂壁負担幅", 70, 0)
            Call setDGCol(dgColStyle, dt, gd, 7, "垂壁基準耐力", 70, 0)
            Call setDGCol(dgColStyle, dt, gd, 8, "独立柱基準耐力", 70, 0)
            Call setDGCol(dgColStyle, dt, gd, 9, "独立柱基準剛性", 70, 0)
            Call setDGCol(dgColStyle, dt, gd, 10, "劣化低減係数", 70, 0)
            Call setDGCol(dgColStyle, dt, gd, 11, "独立柱耐力", 70, 0)
            Call setDGCol(dgColStyle, dt, gd, 12, "独立柱剛性", 70, 0)
            ' Width 0 hides rekkaIdx and codeIdx while keeping them in the row. EditData restores
            ' rekkaIdx as the degradation combo's SelectedIndex.
            Call setDGCol(dgColStyle, dt, gd, 13, "rekkaIdx", 0, 0)
            Call setDGCol(dgColStyle, dt, gd, 14, "codeIdx", 0, 0)

            ' A new style is added on each call; it applies once the grid is bound to this table's
            ' view.
            gd.TableStyles.Add(dgColStyle)

            ' A freshly built table has no rows, so the totals are not computed on the "new" path.
            If flag = "new" Then
                Exit Function
            Else

                ' Column indices 11 (CP) and 12 (CS) are passed to getPwSum and getSwSum, and
                ' their results become the tab totals.
                txtPci.Text = getPwSum(dt, 11)
                txtSci.Text = getSwSum(dt, 12)

            End If

        Catch ex As Exception
            Call MsgBoxErr("各階の柱耐力画面ロード時にエラーが発生しました。" & _
                "エラー詳細：" & ex.Message)
        End Try

    End Function
#End Region

#Region " 各階の柱情報詳細展開処理 (setFromDetail) "
    ''' <summary>
    ''' 一覧から明細への展開
    ''' </summary>
    ''' <param name="loadType"></param>
    ''' <remarks></remarks>
    Function setFromDetail(ByVal loadType As String)

        ' Stays 0 when the grid shows no rows, so CurrentCell is never read on an empty grid. It
        ' is not used when loadType is "new".
        Dim tmpR As Integer

        ' Tab index mapping is 0 for 1F X, 1 for 1F Y, 2 for 2F X and 3 for 2F Y, the same as in
        ' btnDetail_Click, btnEdit_Click and btnDel_Click. Any other index does nothing.
        Select Case TabC.SelectedIndex
            '１F（X方向）
            Case 0
                If gdX1.VisibleRowCount > 0 Then
                    ' The grid's row number is passed straight through as the table row index used
                    ' by setDataToGd.
                    tmpR = gdX1.CurrentCell.RowNumber
                End If

                Call setDataToGd(SCdt_X1, gdX1, txtPciX1, txtSciX1, loadType, tmpR)

                '１F（Y方向）
            Case 1
                If gdY1.VisibleRowCount > 0 Then
                    tmpR = gdY1.CurrentCell.RowNumber
                End If

                Call setDataToGd(SCdt_Y1, gdY1, txtPciY1, txtSciY1, loadType, tmpR)

                '２F（X方向）
            Case 2
                If gdX2.VisibleRowCount > 0 Then
                    tmpR = gdX2.CurrentCell.RowNumber
                End If

                Call setDataToGd(SCdt_X2, gdX2, txtPciX2, txtSciX2, loadType, tmpR)

                '２F（Y方向）
            Case 3
                If gdY2.VisibleRowCount > 0 Then
                    tmpR = gdY2.CurrentCell.RowNumber
                End If

                Call setDataToGd(SCdt_Y2, gdY2, txtPciY2, txtSciY2, loadType, tmpR)
        End Select

    End Function
#End Region

#Region " 各階の柱情報一覧表データセット処理 (setDataToGd)"
    ''' <summary>
    ''' 各階の柱情報一覧表データセット処理
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="dg"></param>
    ''' <remarks></remarks>
    Private Function setDataToGd(ByVal dt As DataTable, ByVal dg As DataGrid, ByVal txtPwi As TextBox, ByVal txtSwi As TextBox, ByVal loadType As String, Optional ByVal tmpRow As Integer = 0)

        Try

            Dim dr As DataRow

            ' "new" fills a detached row and appends it afterward. Any other value overwrites row
            ' tmpRow in place, so tmpRow must be a valid index into dt.Rows.
            If loadType = "new" Then
                dr = dt.NewRow               '新しい行を作成
            Else
                dr = dt.Rows(tmpRow)         '既存の行を取得
            End If


            ' Each string is converted to the column type set by the schema. If one fails to
            ' convert, the Catch reports it and a new row is never added, but an edited row keeps
            ' the fields assigned before the failing one.
            dr("Cno") = datVal(0)
            dr("Cx") = datVal(1)                 '柱Ｘ座標
            dr("Cy") = datVal(2)                 '柱Ｙ座標
            dr("Code") = datVal(3)               '柱コード
            dr("Zai") = datVal(4)                '材種
            dr("Kei") = datVal(5)                '柱の小径
            dr("Lw") = datVal(6)                 '垂壁負担幅                     
            dr("Pw") = datVal(7)                 '垂壁基準耐力
            dr("baseP") = datVal(8)              '独立柱基準耐力
            dr("baseS") = datVal(9)              '独立柱基準剛性
            dr("cdw") = datVal(10)               '劣化係数
            dr("CP") = datVal(11)                '独立柱耐力
            dr("CS") = datVal(12)              '独立柱剛性
            dr("rekkaIdx") = datVal(13)
            dr("codeIdx") = datVal(14)

            ' An existing row is already in the table, so only a new row needs Rows.Add.
            If loadType = "new" Then
                dt.Rows.Add(dr)             '新しい行の場合は行を追加する
            End If

            '新規行を追加しないように設定
            dt.DefaultView.AllowNew = False

            ' Binding after AllowNew is off keeps the grid from showing a blank append row, so
            ' rows only arrive through the dialog. Setting CurrentRowIndex to 0 moves the
            ' selection to the first row after every add or edit.
            dg.SetDataBinding(dt.DefaultView, "")    '一覧にセットする
            dg.CurrentRowIndex = 0                      'カレント行を更新する

            ' Totals are recomputed from the whole table, so they also reflect the row just added
            ' or changed.
            txtPwi.Text = getPwSum(dt, 11)
            txtSwi.Text = getSwSum(dt, 12)

        Catch ex As Exception
            Call MsgBoxErr("各階の柱耐力データ設定時にエラーが発生しました。" & _
                "エラー詳細：" & ex.Message)
        End Try


    End Function
#End Region

#Region "「詳　細　設　定」ボタン押下処理 (btnDetail_Click) "

    ''' <summary>
    ''' Opens the dialog in "new" mode for the current tab's table. tmpDt stays Nothing for any tab
    ''' index outside 0 to 3.
    ''' </summary>
    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click

        Dim tmpDt As DataTable

        '新規入力用明細画面を立ちあげる

        Select Case TabC.SelectedIndex
            '１F（X方向）
            Case 0
                tmpDt = SCdt_X1
                '１F（Y方向）
            Case 1
                tmpDt = SCdt_Y1
                '２F（X方向）
            Case 2
                tmpDt = SCdt_X2
                '２F（Y方向）
            Case 3
                tmpDt = SCdt_Y2

        End Select

        Dim dlgInput As New SfrmCDetail

        '詳細画面に自身のインスタンスを渡す
        dlgInput.tmpFrm = Me

        'データロード用DataTableと処理区別を渡す
        Call dlgInput.setLoadType("new", tmpDt)
        ' ShowDialog is modal, so this handler returns only after the dialog closes.
        dlgInput.ShowDialog(Me)

    End Sub

#End Region

#Region " 「データを保存してメニューに戻る」ボタン押下処理 (btnSave_Click) "
    ''' <summary>
    ''' メイン画面に戻る
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Closing writes nothing. The shared tables keep their rows, so reopening the form takes
        ' the existing-data branch in Load. The flag is set after Close returns.
        Me.Close()
        excelSaveFL = False

    End Sub
#End Region

#Region " 選択ボタン押下処理 (btnEdit_Click) "
    ''' <summary>
    ''' 選択ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim tmpDt As DataTable
        Dim tmpRw As Integer

        '各種データテーブルを渡す
        Select Case TabC.SelectedIndex
            '１F（X方向）
            Case 0
                tmpDt = SCdt_X1
                ' Each case takes the grid's current row number; EditData uses it as the index
                ' into the table's Rows.
                tmpRw = gdX1.CurrentCell.RowNumber
                '１F（Y方向）
            Case 1
                tmpDt = SCdt_Y1
                tmpRw = gdY1.CurrentCell.RowNumber
                '２F（X方向）
            Case 2
                tmpDt = SCdt_X2
                tmpRw = gdX2.CurrentCell.RowNumber
                '２F（Y方向）
            Case 3
                tmpDt = SCdt_Y2
                tmpRw = gdY2.CurrentCell.RowNumber
        End Select

        Call EditData(tmpDt, tmpRw)

    End Sub
#End Region

#Region " 「選択されているデータの編集」ボタン押下処理 (EditData)"
    ''' <summary>
    ''' 選択されているデータの編集
    ''' </summary>
    ''' <param name="tmpDt"></param>
    ''' <param name="tmpRow"></param>
    ''' <remarks></remarks>
    Private Function EditData(ByVal tmpDt As DataTable, ByVal tmpRow As Integer)

        Try

            ' An empty table exits before any cell is read, so no dialog opens.
            If tmpDt.Rows.Count = 0 Then Exit Function

            Dim dlgInput As New SfrmCDetail

            '親画面のフォームを渡す
            dlgInput.tmpFrm = Me

            ' The dialog gets "exist" mode and the table before its fields are filled below; it is
            ' shown only after that.
            Call dlgInput.setLoadType("exist", tmpDt)

            '共通明細画面に表示するデータを各コントロールにセット
            dlgInput.cmbCno.Text = tmpDt.Rows(tmpRow).Item(0)
            ' Cells are copied by position 0 to 9; columns 10 to 12 and 14 are not copied to the
            ' dialog.
            dlgInput.txtCx.Text = tmpDt.Rows(tmpRow).Item(1)
            dlgInput.txtCy.Text = tmpDt.Rows(tmpRow).Item(2)
            dlgInput.txtCode.Text = tmpDt.Rows(tmpRow).Item(3)
            dlgInput.txtZai.Text = tmpDt.Rows(tmpRow).Item(4)
            dlgInput.txtKei.Text = tmpDt.Rows(tmpRow).Item(5)
            dlgInput.txtLeng.Text = tmpDt.Rows(tmpRow).Item(6)
            dlgInput.txtW_P.Text = tmpDt.Rows(tmpRow).Item(7)
            dlgInput.txtbaseP.Text = tmpDt.Rows(tmpRow).Item(8)
            dlgInput.txtbaseS.Text = tmpDt.Rows(tmpRow).Item(9)
            ' The stored rekkaIdx becomes the combo's SelectedIndex, so it must be a valid index
            ' for that list. Otherwise the assignment throws and the Catch reports an edit error.
            dlgInput.cmbHashiraRekka.SelectedIndex = tmpDt.Rows(tmpRow).Item(13)
            dlgInput.ShowDialog(Me)

        Catch ex As Exception
            Call MsgBoxErr("各階の柱耐力データ編集処理時にエラーが発生しました。" & _
                            "エラー詳細：" & ex.Message)
        End Try

    End Function
#End Region

#Region " 「選択されているデータの削除」ボタン押下処理 (DelData)"
    ''' <summary>
    ''' 選択されているデータの削除処理
    ''' </summary>
    ''' <param name="tmpDt"></param>
    ''' <param name="tmpRow"></param>
    ''' <param name="tmpdg"></param>
    ''' <remarks></remarks>
    Private Function DelData(ByVal tmpDt As DataTable, ByVal tmpRow As Integer, ByVal tmpdg As DataGrid)

        'データ件数０の場合は処理終了
        If tmpDt.Rows.Count = 0 Then Exit Function

        Dim rtn As DialogResult

        ' Only a No answer aborts; any other result goes on to delete.
        rtn = MsgBoxYN("選択されているデータを削除します。よろしいですか？", "Q")

        If rtn = DialogResult.No Then Exit Function

        ' Remove takes the row out of the table at once instead of marking it Deleted. The grid row
        ' number is resolved through the bound view, so a sorted grid removes the selected row.
        tmpDt.Rows.Remove(tmpDt.DefaultView(tmpRow).Row)        '選択されている行を削除する
        ' Rebinding refreshes the grid after the removal. btnDel_Click recomputes the totals
        ' afterward.
        tmpdg.SetDataBinding(tmpDt.DefaultView, "")   '一覧にセットする

    End Function
#End Region

#Region " 「選択されているデータの削除」ボタン押下処理 (btnDel_Click)"
    ''' <summary>
    ''' 選択されているデータの削除
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        ' Collects the current tab's table, row, grid and total boxes so that one DelData call and
        ' one totals refresh serve all four tabs.
        Dim tmpDt As DataTable
        Dim tmpdg As DataGrid
        Dim tmpPci As TextBox
        Dim tmpSci As TextBox
        Dim tmpRw As Integer

        '各種データテーブルを渡す
        Select Case TabC.SelectedIndex
            '１F（X方向）
            Case 0
                tmpDt = SCdt_X1
                tmpRw = gdX1.CurrentCell.RowNumber
                tmpdg = gdX1
                tmpPci = txtPciX1
                tmpSci = txtSciX1
                '１F（Y方向）
            Case 1
                tmpDt = SCdt_Y1
                tmpRw = gdY1.CurrentCell.RowNumber
                tmpdg = gdY1
                tmpPci = txtPciY1
                tmpSci = txtSciY1
                '２F（X方向）
            Case 2
                tmpDt = SCdt_X2
                tmpRw = gdX2.CurrentCell.RowNumber
                tmpdg = gdX2
                tmpPci = txtPciX2
                tmpSci = txtSciX2
                '２F（Y方向）
            Case 3
                tmpDt = SCdt_Y2
                tmpRw = gdY2.CurrentCell.RowNumber
                tmpdg = gdY2
                tmpPci = txtPciY2
                tmpSci = txtSciY2
        End Select

        ' The totals below are recomputed whether or not the deletion went ahead, so a cancel
        ' leaves them unchanged in value.
        Call DelData(tmpDt, tmpRw, tmpdg)
        tmpPci.Text = getPwSum(tmpDt, 11)
        tmpSci.Text = getSwSum(tmpDt, 12)

    End Sub
#End Region

#Region " 明細行ダブルクリック処理 (gdX1_DoubleClick) "
    ''' <summary>
    ''' 行のダブルクリックで編集処理呼び出し
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gdX1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdX1.DoubleClick

        '明細データ編集処理

        EditData(SCdt_X1, gdX1.CurrentCell.RowNumber)

    End Sub
#End Region

#Region " 明細行ダブルクリック処理 (gdX2_DoubleClick) "
    ''' <summary>
    ''' 行のダブルクリックで編集処理呼び出し
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gdX2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdX2.DoubleClick

        '明細データ編集処理

        Call EditData(SCdt_X2, gdX2.CurrentCell.RowNumber)

    End Sub
#End Region

#Region " 明細行ダブルクリック処理 (gdY1_DoubleClick) "
    ''' <summary>
    ''' 行のダブルクリックで編集処理呼び出し
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gdY1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdY1.DoubleClick

        '明細データ編集処理

        Call EditData(SCdt_Y1, gdY1.CurrentCell.RowNumber)

    End Sub
#End Region

#Region " 明細行ダブルクリック処理 (gdY2_DoubleClick) "
    ''' <summary>
    ''' 行のダブルクリックで編集処理呼び出し
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gdY2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdY2.DoubleClick

        '明細データ編集処理

        Call EditData(SCdt_Y2, gdY2.CurrentCell.RowNumber)

    End Sub
#End Region

End Class
