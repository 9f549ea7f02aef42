Module M_Common

    '-------------------------------------------------------------------------------
    '　機能：　　汎用JAVA型　メッセージボックス(エラー)
    '　引数：　　String      ：メッセージ文字列
    '　戻り値：
    '　機能説明：
    '   処理ロジック：   　 汎用メッセージボックス(エラー)メソッド
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function MsgBoxErr(ByVal msg As String)

        ' Shows an OK-only box with the error caption and icon. The Function declares no return
        ' type and assigns nothing, so a caller that reads its value gets Nothing. CalcK_CT,
        ' Calcre and SaveDataAsNew use it to report problems to the user directly, while most
        ' other methods here write to the trace log instead.
        MessageBox.Show(msg, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　汎用JAVA型　メッセージボックス(YesNo確認)
    '　引数：　　String      ：メッセージ文字列、タイプ(AlertかInfoか)
    '　戻り値：
    '　機能説明：
    '   処理ロジック：   　 汎用メッセージボックス(YesNo確認)メソッド
    '                       タイプによってメッセージボックスの色が変わる
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function MsgBoxYN(ByVal msg As String, Optional ByVal type As String = "Q") As DialogResult

        ' The type string is matched exactly. "Q" (the default) and "ALERT" return the Yes/No
        ' choice the user made. "INFO" only shows an OK-only completion box and leaves the result
        ' at its default DialogResult.None. Any other string shows nothing and also returns None,
        ' so a caller comparing the result with No sees "not No" in those cases.
        Select Case type
            Case "Q"
                ' Plain question box: Yes is the default button, so pressing Enter accepts.
                ' SaveDataAsNew uses this form for its overwrite prompt and treats only an
                ' explicit No as a refusal.
                MsgBoxYN = MessageBox.Show(msg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            Case "ALERT"
                ' The warning variant makes the second button (No) the default, so pressing Enter
                ' declines. Use it where an accidental confirmation would be costly.
                MsgBoxYN = MessageBox.Show(msg, "警告", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

            Case "INFO"
                ' This branch shows OK only and never assigns MsgBoxYN, so callers must not use
                ' the returned value for the "INFO" type.
                MessageBox.Show(msg, "完了", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Select

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　ログファイルをバックアップする
    '　引数：　　
    '　戻り値：
    '　機能説明：
    '   処理ロジック：   　 ログファイルを指定ディレクトリに移動する
    '                       バックアップは指定数分のファイルになる
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function LotateLogFile()

        ' fInfo0 describes the live log and fInfo1 the backup. Both paths come from module fields
        ' built from the program's start-up folder.
        Dim fInfo0 As IO.FileInfo
        Dim fInfo1 As IO.FileInfo

        ' Nothing happens when the live log does not exist. On a first run with no log, any backup
        ' is left untouched.
        If IO.File.Exists(TraceLogPath) Then

            fInfo0 = New IO.FileInfo(TraceLogPath)
            fInfo1 = New IO.FileInfo(TraceLogBakPath)

            ' Rotation runs at most once per calendar day. The backup's creation date and today
            ' are both formatted as yyyy/MM/dd text and compared. When no backup exists, FileInfo
            ' reports a fixed default time far in the past, so the texts differ and the copy goes
            ' ahead. Example: a backup created on an earlier day and a present log → the old
            ' backup is deleted, the log is copied to the backup name and then deleted. If the
            ' backup was created today, nothing changes and the log keeps growing.
            If Format(fInfo1.CreationTime, "yyyy/MM/dd") <> Format(Today, "yyyy/MM/dd") Then
                If IO.File.Exists(TraceLogBakPath) Then
                    ' The old backup is removed first because FileInfo.CopyTo without an overwrite
                    ' argument throws when the target already exists.
                    fInfo1.Delete()
                End If
                ' Copy and then delete, not a move. No exception is caught here, so an I/O failure
                ' propagates to whoever called the rotation.
                fInfo0.CopyTo(TraceLogBakPath)
                fInfo0.Delete()
            End If
        End If

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　分割されたデータの切り出し
    '　引数：　　分割元データ,デリミタ,切り出す配列の位置
    '　戻り値：　切り出されたデータ
    '　機能説明：
    '   処理ロジック：   　 MINACカンプの時に使っていたが既に
    '　備考：
    '-------------------------------------------------------------------------------
    Public Function separateDat(ByVal buf As String, ByVal delimita As String, ByVal i As Int32) As String
        ' Splits buf on the delimiter and returns the piece at zero-based position i. Example:
        ' separateDat("a,b,c", ",", 1) returns "b". An i past the last piece throws
        ' IndexOutOfRangeException to the caller. An empty buf yields one empty piece at index 0,
        ' so i = 0 returns "".
        Dim earr() As String = Split(buf, delimita)
        Return earr(i)
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　西暦年を和暦に変換する
    '　引数：　　西暦年(数値文字列)
    '　戻り値：　和暦
    '　機能説明：
    '   処理ロジック：   　 西暦年を和暦に変換するのに使っていた
    '                       しかし既に使っていない可能性あり
    '　備考：
    '-------------------------------------------------------------------------------
    Public Function getWareki(ByVal target As String) As String
        ' Blank input, or input that Val reads as 0 (for example "abc"), is returned unchanged.
        ' Val reads only leading digits, so "1975年" is treated as 1975.
        If target = "" Or Val(target) = 0 Then
            getWareki = target
        ElseIf Val(target) <= 1912 Then
            getWareki = "明治" & CStr(Val(target) - 1867) & "年"
        ElseIf Val(target) <= 1926 Then
            ' Example: 1920 → 1920 − 1911 = 9 → 大正9年; the last year caught here, 1926, gives
            ' 大正15年.
            getWareki = "大正" & CStr(Val(target) - 1911) & "年"
        ElseIf Val(target) <= 1989 Then
            ' Example: 1988 → 1988 − 1925 = 63 → 昭和63年. 1989 also lands in this branch and gives
            ' 昭和64年.
            getWareki = "昭和" & CStr(Val(target) - 1925) & "年"
        Else
            ' Every year after 1989 takes this branch, with no further upper limit. Example: 2000
            ' → 2000 − 1988 = 12 → 平成12年.
            getWareki = "平成" & CStr(Val(target) - 1988) & "年"
        End If
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　エクセルプロセスの終了
    '　引数：　　EXCELアプリケーション
    '　戻り値：　成功の可否
    '　機能説明：
    '   処理ロジック：   　 強制的にシートブックアプリケーションプロセスを終了させる
    '                       タスクマネージャで残り続けるタスクを削除する
    '　備考：
    '-------------------------------------------------------------------------------
    Public Function FinishProcesses(ByVal xlapp As Excel.Application, ByVal xlBooks As Object, ByVal xlBook As Object, ByVal xlSheets As Object) As Boolean

        Dim ps() As Process
        Dim i As Integer
        Dim pId As Integer

        Try

            ' Alerts are switched off so that closing the workbook without saving raises no
            ' prompt. They are switched back on before Quit so the application setting is not left
            ' off.
            xlapp.DisplayAlerts = False

            ' Objects are released from the innermost outward: sheets, then the workbook after
            ' closing it, then the Workbooks collection, and the application after Quit.
            ' MRComObject takes its argument ByRef, but these parameters are ByVal. So only the
            ' local copies become Nothing, and the caller's own variables still point at released
            ' wrappers; they must not be used again.
            MRComObject(xlSheets)
            ' xlBook is typed Object, so Close is late-bound. The False argument discards unsaved
            ' changes rather than saving them.
            xlBook.Close(False)
            MRComObject(xlBook)
            MRComObject(xlBooks)

            xlapp.DisplayAlerts = True

            ' Quit is called only after all child wrappers are released. Releasing the application
            ' wrapper afterwards drops this program's last reference to the Excel instance.
            xlapp.Quit()
            MRComObject(xlapp)

            'Processの取得
            ps = Process.GetProcessesByName("Excel")


            '不要なプロセスを探して破棄する
            For i = 0 To ps.Length - 1
                ' pId holds the process id of the current entry while the loop checks it.
                pId = ps(i).Id

                ' Every process named Excel whose main window title is empty is killed. This
                ' includes hidden instances started by other programs, while an Excel window with
                ' a visible title is left running.
                If ps(i).MainWindowTitle = "" Then
                    ' Kill ends the process. Close and Dispose then free the local Process object
                    ' that wrapped it.
                    ps(i).Kill()
                    ps(i).Close()
                    ps(i).Dispose()
                End If
            Next

        Catch ex As Exception

            ' Any failure stops the sequence at that step, so later steps such as Quit or the
            ' process sweep are skipped. The method then returns False after logging the message.
            C_Trace.LogOut("ER", "Excelファイルプロセス終了時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, False)
            Return False

        End Try

        FinishProcesses = True

    End Function

    Public Function releaseGlobals() As Boolean

        ' Shared state is returned to a blank starting point for the next report. Structures get
        ' fresh default instances, arrays of triangle records shrink to one default element, and
        ' DataSets and DataTables become Nothing so the next read rebuilds them.
        Try
            'globals
            tINFOS = New T_INFO_S
            ' A new NEED_T zeroes every total, including S1, S2 and their corrected values, which
            ' the area readers fill again.
            needTINFO = New NEED_T

            ' With flSINFO_1 set to Nothing, setMenseki_Data treats the job as having no area data
            ' and writes nothing.
            flSINFO_1 = Nothing
            flSINFO_2 = Nothing
            ' The triangle arrays are left as one-element arrays, not Nothing. getMenseki_Data
            ' re-dimensions them again before reading, so the element left here is overwritten.
            ReDim flTRSINFO_1(0)
            ReDim flTRSINFO_2(0)

            ' The DataSet and DataTable pairs behind the area, wall and plan grids are dropped
            ' here. Grids still bound to them keep their own references until rebound.
            Sds01 = Nothing
            Sdt01 = Nothing
            Sds02 = Nothing
            Sdt02 = Nothing

            SWds_X1 = Nothing
            SWdt_X1 = Nothing
            SWds_Y1 = Nothing
            SWdt_Y1 = Nothing

            SWds_X2 = Nothing
            SWdt_X2 = Nothing
            SWds_Y2 = Nothing
            SWdt_Y2 = Nothing
            SWds_N1 = Nothing
            SWdt_N1 = Nothing
            SWds_N2 = Nothing
            SWdt_N2 = Nothing

            SCds_X1 = Nothing
            SCdt_X1 = Nothing
            SCds_X2 = Nothing
            SCdt_X2 = Nothing
            SCds_Y1 = Nothing
            SCdt_Y1 = Nothing
            SCds_Y2 = Nothing
            SCdt_Y2 = Nothing

            ' kakubuINFO is replaced by a fresh instance, so every text field in it becomes
            ' Nothing.
            kakubuINFO = New KAKUBU_INFO

        Catch ex As Exception

            releaseGlobals = False
            C_Trace.LogOut("ER", "GLOBAL変数解放時にエラー発生。詳細：" & ex.Message, True)

        End Try

        releaseGlobals = True

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　面積データ設定
    '　引数：　　エクセルシートオブジェト
    '　戻り値：　面積データある・なし
    '　機能説明：
    '   処理ロジック：   　 面積データ及び面積データ合計をエクセルシートへ出力する
    '　備考：
    '--------------------------------------------------------------------------------
    Private Function setMenseki_Data(ByVal xlSheet As Excel.Worksheet) As Boolean

        '計算用諸条件
        Dim i As Integer
        ' Row 5 is the first data row of the first surface block and column 7 (G) the first of six
        ' value columns. These positions must match the rows and columns setMensekiDetail reads
        ' from.
        Dim r1 As Integer = 5
        Dim c1 As Integer = 7

        ' When no area data has been loaded, the function falls through without touching the sheet
        ' and returns its default value.
        If flSINFO_1 IsNot Nothing Then

            Try

                '1面目
                clearOldCells(xlSheet, 5, 7, 29, 12)
                ' G5:L29 was cleared just before, so a shorter list leaves no stale rows. Record k
                ' of flSINFO_1 goes to row 5 + k; for example, three records fill rows 5 to 7.
                ' Decimal fields are turned into text on the way into setDatatoCell's String
                ' parameter.
                For i = r1 To r1 + flSINFO_1.Length - 1
                    setDatatoCell(xlSheet, i, c1, flSINFO_1(i - r1).la)
                    setDatatoCell(xlSheet, i, (c1 + 1), flSINFO_1(i - r1).lb)
                    setDatatoCell(xlSheet, i, (c1 + 2), flSINFO_1(i - r1).lx)
                    setDatatoCell(xlSheet, i, (c1 + 3), flSINFO_1(i - r1).ly)
                    setDatatoCell(xlSheet, i, (c1 + 4), flSINFO_1(i - r1).lxe)
                    setDatatoCell(xlSheet, i, (c1 + 5), flSINFO_1(i - r1).lye)
                Next

                ' The corrected total S1_ex, read earlier from H30, is written back to the same
                ' cell, so the value round-trips unchanged unless something altered needTINFO in
                ' between.
                setDatatoCell(xlSheet, 30, 8, needTINFO.S1_ex)

                '2面目
                clearOldCells(xlSheet, 48, 7, 72, 12)
                ' The second block G48:L72 is cleared even when there is no second surface, so
                ' rows from an earlier two-surface job cannot remain.
                If flSINFO_2 Is Nothing Then
                    Exit Function
                End If
                ' Same layout as the first block, starting at row 48. Record k of flSINFO_2 goes
                ' to row 48 + k.
                r1 = 48

                For i = r1 To r1 + flSINFO_2.Length - 1
                    setDatatoCell(xlSheet, i, c1, flSINFO_2(i - r1).la)
                    setDatatoCell(xlSheet, i, (c1 + 1), flSINFO_2(i - r1).lb)
                    setDatatoCell(xlSheet, i, (c1 + 2), flSINFO_2(i - r1).lx)
                    setDatatoCell(xlSheet, i, (c1 + 3), flSINFO_2(i - r1).ly)
                    setDatatoCell(xlSheet, i, (c1 + 4), flSINFO_2(i - r1).lxe)
                    setDatatoCell(xlSheet, i, (c1 + 5), flSINFO_2(i - r1).lye)
                Next

                ' H73 receives the second surface's corrected total, in the same way as H30 for
                ' the first.
                setDatatoCell(xlSheet, 73, 8, needTINFO.S2_ex)

            Catch ex As Exception

                ' Errors are logged and reported as False. Cells written before the failure stay
                ' on the sheet.
                C_Trace.LogOut("ER", "面積情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
                Return False

            End Try

            Return True

        End If

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　面積データ読み込み
    '　引数：　　エクセルシートオブジェト,元タイプの種類
    '　戻り値：　成功の可否
    '　機能説明：
    '   処理ロジック：   　 面積データ及び面積データ合計をエクセルシートへ出力する
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function getMenseki_Data(ByVal xlSheet As Excel.Worksheet, ByVal motoType As Int32) As Boolean

        ' flCnt decides whether a second surface is read. It stays 0 when ReportType is neither 1
        ' nor 2, so in that case only the first surface is loaded.
        Dim flCnt As Int32

        Try

            ' flSINFO_1 is reset to one default element before reading. If the first data cell is
            ' empty, setMensekiDetail stores this single all-zero record back into the global.
            ReDim flSINFO_1(0)
            ' ReportType 1 takes the floor count from tINFO and ReportType 2 from tINFOS. Only
            ' type 2 also reads FukiS from H31, through Val, so a blank cell becomes 0 and leading
            ' digits are kept.
            If ReportType = 1 Then
                flCnt = tINFO.FlCnt
            ElseIf ReportType = 2 Then
                flCnt = tINFOS.FlCnt
                needTINFO.FukiS = Val(getDatatoCell(xlSheet, 31, 8))
            End If

            ' The triangle array for surface 1 gets the same one-element reset as the rectangle
            ' array above.
            ReDim flTRSINFO_1(0)

            'データ保持変数設定
            Sds01 = New DataSet("SGD1")
            ' A new DataSet and table are made on every call, and setMensekiDetail adds the
            ' columns. Reusing an old table would fail, because adding a column name that already
            ' exists throws DuplicateNameException.
            Sdt01 = Sds01.Tables.Add("SGD1")

            '1面目
            setMensekiDetail(1, xlSheet)

            ' The second surface is read only when the floor count equals 1. For any other value,
            ' flSINFO_2, Sds02 and Sdt02 keep whatever an earlier call left in them.
            If flCnt = 1 Then
                ReDim flSINFO_2(0)

                Sds02 = New DataSet("SGD2")
                Sdt02 = Sds02.Tables.Add("SGD2")

                setMensekiDetail(2, xlSheet)
            End If

            'データ保持変数設定
            STRds01 = New DataSet("STRGD1")
            ' The triangle tables are built after the rectangle tables on purpose.
            ' setTRMensekiDetail adds its triangle sum onto needTINFO.S1/S2, which
            ' setMensekiDetail has just overwritten with the rectangle sum; swapping the two calls
            ' would lose the triangle part.
            STRdt01 = STRds01.Tables.Add("STRGD1")

            '1面目
            setTRMensekiDetail(1, xlSheet, motoType)

            ' Same floor-count rule as for the rectangles. flTRSINFO_2 and the STR*02 objects are
            ' rebuilt only in this case.
            If flCnt = 1 Then
                ReDim flTRSINFO_2(0)

                STRds02 = New DataSet("STRGD2")
                STRdt02 = STRds02.Tables.Add("STRGD2")

                setTRMensekiDetail(2, xlSheet, motoType)
            End If


        Catch ex As Exception

            ' Any failure, such as non-numeric text in a numeric cell or a side set that cannot
            ' form a triangle, is logged and returns False. Globals filled before the failure keep
            ' their partial values.
            C_Trace.LogOut("ER", "面積データ取得時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False

        End Try

        Return True

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　面積データ読み込み詳細
    '　引数：　　面数,エクセルシートオブジェト
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 面積データの詳細をエクセルシートより読込む
    '　備考：
    '--------------------------------------------------------------------------------
    Private Function setMensekiDetail(ByVal flNo As Int32, ByVal xlSheet As Excel.Worksheet)

        ' c1 = 7 is column G. Each record spans seven columns, G to M: la, lb, lx, ly, lxe, lye
        ' and bal.
        Dim c1 As Int32 = 7
        Dim r1, i As Int32
        Dim wk As Decimal = 0
        Dim wkru As Decimal
        Dim wkSnum As Decimal
        Dim flSInfoS() As FLOOR_S
        Dim row As DataRow
        Dim dt As DataTable

        ' flNo picks the target. 1 uses flSINFO_1, Sdt01 and start row 5; 2 uses flSINFO_2, Sdt02
        ' and start row 48. Any other value leaves dt as Nothing, so the first Columns.Add throws.
        If flNo = 1 Then
            flSInfoS = flSINFO_1
            dt = Sdt01
            r1 = 5
        ElseIf flNo = 2 Then
            r1 = 48
            flSInfoS = flSINFO_2
            dt = Sdt02
        End If

        ' Six text columns for the grid. lxe and lye are kept in the FLOOR_S records but not shown
        ' in this table.
        dt.Columns.Add("a", Type.GetType("System.String"))
        dt.Columns.Add("b", Type.GetType("System.String"))
        dt.Columns.Add("lx", Type.GetType("System.String"))
        dt.Columns.Add("ly", Type.GetType("System.String"))
        dt.Columns.Add("bal", Type.GetType("System.String"))
        dt.Columns.Add("S", Type.GetType("System.String"))

        ' At most 26 rows are read (r1 to r1 + 25). Reading stops at the first row whose column-G
        ' cell is empty, so a blank row ends the list even if later rows hold data.
        For r2 As Int32 = r1 To r1 + 25

            If getDatatoCell(xlSheet, r2, c1) = "" Then
                Exit For
            End If

            ' ReDim Preserve grows the array by one element per row. i counts records read so far,
            ' so element i always matches the i-th non-empty row.
            ReDim Preserve flSInfoS(i)

            ' Cell text is converted to Decimal implicitly. A non-numeric value throws, and the
            ' whole read then ends in getMenseki_Data's handler.
            flSInfoS(i).la = getDatatoCell(xlSheet, r2, c1)
            flSInfoS(i).lb = getDatatoCell(xlSheet, r2, c1 + 1)
            flSInfoS(i).lx = getDatatoCell(xlSheet, r2, c1 + 2)
            flSInfoS(i).ly = getDatatoCell(xlSheet, r2, c1 + 3)

            flSInfoS(i).lxe = getDatatoCell(xlSheet, r2, c1 + 4)
            flSInfoS(i).lye = getDatatoCell(xlSheet, r2, c1 + 5)
            ' bal is kept as raw text. Only whether it is empty matters for the area below.
            flSInfoS(i).bal = getDatatoCell(xlSheet, r2, c1 + 6)

            row = dt.NewRow

            ' The grid columns receive values passed through ketaMake with 3, while the Decimal
            ' records keep the values as read from the cells.
            row.Item("a") = ketaMake(flSInfoS(i).la, 3)
            row.Item("b") = ketaMake(flSInfoS(i).lb, 3)
            row.Item("lx") = ketaMake(flSInfoS(i).lx, 3)
            row.Item("ly") = ketaMake(flSInfoS(i).ly, 3)
            row.Item("bal") = flSInfoS(i).bal

            ' The row area is la × lb, multiplied by 0.4 when the bal cell holds any text.
            ' Example: la 3 and lb 4 give 12 with bal empty and 3 × 4 × 0.4 = 4.8 with bal
            ' non-empty.
            If flSInfoS(i).bal <> "" Then
                wkru = flSInfoS(i).la * flSInfoS(i).lb * 0.4
            Else
                wkru = flSInfoS(i).la * flSInfoS(i).lb
            End If

            ' The table's S column shows the row area, and wk adds the same value to the running
            ' total.
            row.Item("S") = ketaMake(wkru, 3)
            ' wk accumulates the row areas in sheet order. Example: rows of 12 and 4.8 leave wk =
            ' 16.8.
            wk += wkru
            dt.Rows.Add(row)

            i += 1

        Next

        ' The array read here replaces the global. S1 is overwritten, not added to, with the row
        ' total, and S1_ex takes H30 when that cell has text; otherwise it stays 0.
        If flNo = 1 Then
            If getDatatoCell(xlSheet, 30, 8) <> "" Then
                ' H30 is assigned to Decimal implicitly, so text there that is not a number throws
                ' and aborts the read.
                wkSnum = getDatatoCell(xlSheet, 30, 8)
            End If
            flSINFO_1 = flSInfoS
            needTINFO.S1 = wk
            needTINFO.S1_ex = wkSnum
        ElseIf flNo = 2 Then
            ' The second surface uses H73 for its corrected total and replaces flSINFO_2 and S2 in
            ' the same way.
            If getDatatoCell(xlSheet, 73, 8) <> "" Then
                wkSnum = getDatatoCell(xlSheet, 73, 8)
            End If
            flSINFO_2 = flSInfoS
            needTINFO.S2 = wk
            needTINFO.S2_ex = wkSnum
        End If

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　ねじれ剛性等への面積データ読み込み詳細
    '　引数：　　面数,エクセルシートオブジェト
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 面積データをエクセルシートより読込ねじれ剛性等を読込
    '　備考：
    '--------------------------------------------------------------------------------
    Private Function setTRMensekiDetail(ByVal flNo As Int32, ByVal xlSheet As Excel.Worksheet, ByVal motoType As Int32)

        ' c1 stays 0 unless motoType is 1 or 2.
        Dim c1 As Int32 = 0
        Dim r1, i As Int32
        Dim wk As Decimal = 0
        Dim wkru As Decimal
        Dim a, b, c, s As Decimal
        Dim flTRSInfoS() As FLOOR_TR
        Dim row As DataRow
        Dim dt As DataTable

        ' flNo chooses array, table and start row as in setMensekiDetail. Here the second surface
        ' starts at row 27, not row 48.
        If flNo = 1 Then
            flTRSInfoS = flTRSINFO_1
            dt = STRdt01
            r1 = 5
        ElseIf flNo = 2 Then
            r1 = 27
            flTRSInfoS = flTRSINFO_2
            dt = STRdt02
        End If

        ' motoType chooses the first of nine columns: 39 + 6 = 45 (column AS, see CtoA) or 92 + 6
        ' = 98 (column CT). Both surfaces use the same columns; only the rows differ.
        If motoType = 1 Then
            c1 = 39 + 6
        ElseIf motoType = 2 Then
            c1 = 92 + 6
        End If

        ' Ten text columns: three vertex coordinate pairs, three side lengths and the computed
        ' area.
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

        ' Up to 11 triangles per surface (r1 to r1 + 10). The first empty cell in the starting
        ' column ends the list.
        For r2 As Int32 = r1 To r1 + 10

            If getDatatoCell(xlSheet, r2, c1) = "" Then
                Exit For
            End If

            ' The array grows by one element per triangle, with i as the running index, as in
            ' setMensekiDetail.
            ReDim Preserve flTRSInfoS(i)

            ' Columns c1 to c1+5 hold the three vertex coordinates and c1+6 to c1+8 the three side
            ' lengths. Only the side lengths feed the area.
            flTRSInfoS(i).x1 = getDatatoCell(xlSheet, r2, c1)
            flTRSInfoS(i).y1 = getDatatoCell(xlSheet, r2, c1 + 1)
            flTRSInfoS(i).x2 = getDatatoCell(xlSheet, r2, c1 + 2)
            flTRSInfoS(i).y2 = getDatatoCell(xlSheet, r2, c1 + 3)
            flTRSInfoS(i).x3 = getDatatoCell(xlSheet, r2, c1 + 4)
            flTRSInfoS(i).y3 = getDatatoCell(xlSheet, r2, c1 + 5)
            flTRSInfoS(i).la = getDatatoCell(xlSheet, r2, c1 + 6)
            flTRSInfoS(i).lb = getDatatoCell(xlSheet, r2, c1 + 7)
            flTRSInfoS(i).lc = getDatatoCell(xlSheet, r2, c1 + 8)

            ' Copies of the sides keep Heron's formula short.
            a = flTRSInfoS(i).la
            b = flTRSInfoS(i).lb
            c = flTRSInfoS(i).lc

            ' Heron's formula: s is half the perimeter and the area is √(s(s−a)(s−b)(s−c)).
            ' Example: sides 3, 4, 5 give s = 6 and 6·3·2·1 = 36, so the area is 6. Math.Sqrt
            ' works in Double, so the Decimal values are converted to Double and the result back
            ' to Decimal.
            s = (a + b + c) / 2
            ' Sides that cannot form a triangle make the product negative, and Sqrt returns NaN.
            ' Converting NaN to Decimal throws OverflowException, which ends the read in
            ' getMenseki_Data. A side of 0 gives area 0.
            wkru = Math.Sqrt(s * (s - a) * (s - b) * (s - c))

            wk += wkru

            row = dt.NewRow

            row.Item("x1") = ketaMake(flTRSInfoS(i).x1, 3)
            row.Item("y1") = ketaMake(flTRSInfoS(i).y1, 3)
            row.Item("x2") = ketaMake(flTRSInfoS(i).x2, 3)
            row.Item("y2") = ketaMake(flTRSInfoS(i).y2, 3)
            row.Item("x3") = ketaMake(flTRSInfoS(i).x3, 3)
            row.Item("y3") = ketaMake(flTRSInfoS(i).y3, 3)

            row.Item("la") = ketaMake(flTRSInfoS(i).la, 3)
            row.Item("lb") = ketaMake(flTRSInfoS(i).lb, 3)
            row.Item("lc") = ketaMake(flTRSInfoS(i).lc, 3)

            ' The grid row shows the formatted triangle area next to its inputs.
            row.Item("S") = ketaMake(wkru, 3)
            dt.Rows.Add(row)

            i += 1

        Next

        ' The triangle total is added to the area that setMensekiDetail has already stored, not
        ' written over it, so this must run after that method for the same surface. Example:
        ' rectangles summing to 16.8 plus one 3-4-5 triangle give S1 = 22.8.
        If flNo = 1 Then
            flTRSINFO_1 = flTRSInfoS
            needTINFO.S1 = needTINFO.S1 + wk
        ElseIf flNo = 2 Then
            flTRSINFO_2 = flTRSInfoS
            needTINFO.S2 = needTINFO.S2 + wk
        End If

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　表紙の出力
    '　引数：　　エクセルシートオブジェト,診断法の種類
    '　戻り値：　成功の可否
    '　機能説明：
    '   処理ロジック：   　 表紙の出力
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function outSurface_Data(ByVal xlSheet As Excel.Worksheet, ByVal sindan As Int32)

        Dim shindanstr As String
        Dim chiban As String
        Dim chiban2 As String

        Try

            'シート1出力
            If sindan = 1 Then
                ' sindan 1, 2 and 3 map to the three construction-method labels. Any other value
                ' leaves shindanstr as Nothing, and that is passed on to the cell.
                shindanstr = "在来軸組構法"
            ElseIf sindan = 2 Then
                shindanstr = "伝統構法"
            ElseIf sindan = 3 Then
                shindanstr = "枠組壁構法"
            End If

            ' Name and Place2 are always taken from tINFOS, not from tINFO, whatever ReportType
            ' is.
            chiban = tINFOS.Name
            chiban2 = tINFOS.Place2

            ' Fixed cover-sheet positions: M35 gets the method label, K41 and K43 the two tINFOS
            ' fields, and K45 to K51 the report and diagnosis fields, with Z47 and Z51 the numbers
            ' beside them.
            setDatatoCell(xlSheet, 35, 13, shindanstr)
            setDatatoCell(xlSheet, 41, 11, chiban)
            setDatatoCell(xlSheet, 43, 11, chiban2)

            ' The Date fields go to a String parameter, so they become text in the current
            ' culture's date format before reaching the cell.
            setDatatoCell(xlSheet, 45, 11, sindanINFO.houkokuDate)

            setDatatoCell(xlSheet, 47, 11, sindanINFO.genchouName)
            setDatatoCell(xlSheet, 47, 26, sindanINFO.genchouNo)
            setDatatoCell(xlSheet, 49, 11, sindanINFO.sindanDate)
            setDatatoCell(xlSheet, 51, 11, sindanINFO.sindanName)
            setDatatoCell(xlSheet, 51, 26, sindanINFO.soudanNo1)

            ' D16 receives the Joutai text from tINFOS.
            setDatatoCell(xlSheet, 16, 4, tINFOS.Joutai)

            ' When sindanNo equals this exact value, three cells (W58, V47 and Y47) are set to
            ' empty text after everything else has been written. The order matters because V47 and
            ' Y47 share a row with the fields written above.
            If sindanINFO.sindanNo = "000777" Then
                setDatatoCell(xlSheet, 58, 23, "")
                setDatatoCell(xlSheet, 47, 22, "")
                setDatatoCell(xlSheet, 47, 25, "")
            End If

        Catch ex As Exception

            C_Trace.LogOut("ER", "表紙出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False

        End Try

        Return True

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　Kの計算
    '　引数：　　Datatable　重心値XY,建物データ列1
    '　戻り値：　K_CT
    '　機能説明：
    '   処理ロジック：   　 ねじれ剛性，偏心率等の計算用K_CTの計算
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function CalcK_CT(ByVal dt As DataTable, ByVal s As Decimal, ByVal colNumXY As Int32, ByVal colNumDat As Int32) As Decimal

        ' buf starts at 0, the Decimal default, so an empty table returns 0.
        Dim buf As Decimal
        Dim i As Int32

        Try

            ' Sums weight × (xy − s)² over every row, with xy from column colNumXY and the weight
            ' from column colNumDat. Example: rows (xy 2, weight 3) and (xy 5, weight 1) with s =
            ' 3 give 3·1 + 1·4 = 7. The cells are Objects, so the arithmetic is late-bound, and ^
            ' works in Double before the sum returns to Decimal.
            For i = 0 To dt.Rows.Count - 1
                buf = buf + (dt.Rows(i).Item(colNumDat) * ((dt.Rows(i).Item(colNumXY) - s) ^ 2))
            Next

        Catch ex As Exception

            ' A bad cell such as DBNull or non-numeric text shows a message box and returns 0.
            ' Callers cannot tell this from a real zero sum.
            MsgBoxErr("ねじれ剛性詳細情報取得時にエラーが発生しました。詳細：" & ex.Message)
            Return 0

        End Try

        Return buf

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　弾力半径の計算
    '　引数：　　Datatable　,建物データ列1
    '　戻り値：　弾力半径
    '　機能説明：
    '   処理ロジック：   　 弾力半径の計算
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function Calcre(ByVal dt As DataTable, ByVal colNum As Int32) As Decimal

        Dim buf As Decimal
        Dim i As Int32

        Try

            ' A plain column sum over every row. Example: values 1.5, 2 and 0.5 give 4; an empty
            ' table gives 0.
            For i = 0 To dt.Rows.Count - 1
                buf = buf + (dt.Rows(i).Item(colNum))
            Next

        Catch ex As Exception

            ' As in CalcK_CT, a failure shows a message box and returns 0 rather than logging.
            MsgBoxErr("弾力半径詳細情報取得時にエラーが発生しました。詳細：" & ex.Message)
            Return 0

        End Try

        Return buf

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　INIファイル読み込み
    '　引数：　　
    '　戻り値：　
    '　機能説明：
    '   処理ロジック：   　 INIファイルからデータを読み込む
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function getIniDat() As Boolean

        Dim aryline As String
        Dim sr As System.IO.StreamReader
        Dim ary() As String
        Dim rec As Int32 = 0
        ' buf holds at most nine values (indexes 0 to 8). A tenth line raises
        ' IndexOutOfRangeException, which the handler turns into False.
        Dim buf(8) As String

        Try

            ' Encoding.Default reads the file with the system's ANSI code page, so the INI file
            ' must be saved in that encoding for non-ASCII text to read correctly.
            sr = New System.IO.StreamReader(EPDWA_IniFile, System.Text.Encoding.Default)
            'データ読み込み
            aryline = sr.ReadLine

            While Not aryline Is Nothing
                ' Keys are ignored, and each value is stored by its position in the file. Only the
                ' text between the first and second '=' is kept, so a value containing '=' is cut
                ' off there. A line with no '=' throws on ary(1), and the read fails.
                ary = aryline.Split("=")
                buf(rec) = ary(1)
                rec = rec + 1
                aryline = sr.ReadLine()
            End While

            ' First value → postcode, second → address, third → telephone, fourth → company, and
            ' seventh to ninth → genchouName, genchouNo and soudanNo1. The fifth and sixth values
            ' are read but not used. With fewer lines, the later fields receive Nothing.
            sindanINFO.sindanYuubin = buf(0)
            sindanINFO.sindanAddress = buf(1)
            sindanINFO.sindanTel = buf(2)
            sindanINFO.sindanCampany = buf(3)
            sindanINFO.genchouName = buf(6)
            sindanINFO.genchouNo = buf(7)
            sindanINFO.soudanNo1 = buf(8)

        Catch ex As Exception

            C_Trace.LogOut("ER", "INIファイル取得時にエラーが発生しました。" & _
                                 "詳細：" & ex.Message, True)
            Return False

        Finally
            ' sr stays Nothing when the file cannot be opened, so this check keeps Finally from
            ' raising a second exception.
            If Not sr Is Nothing Then
                sr.Close()
            End If
        End Try

        Return True

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　担当者リスト作成
    '　引数：　
    '　戻り値：　
    '　機能説明：
    '   処理ロジック：   　 INIファイルから担当者リストデータを作成する。
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function getIniName(ByVal keyW As String) As ArrayList

        Dim aryline As String
        Dim sr As System.IO.StreamReader
        Dim ary() As String
        Dim rec As Int32 = 0
        ' Collects every value whose key equals keyW exactly, case included, in file order;
        ' duplicates are kept.
        Dim nameList As ArrayList = New ArrayList

        Try

            sr = New System.IO.StreamReader(EPDWA_NameFile, System.Text.Encoding.Default)
            'データ読み込み
            aryline = sr.ReadLine

            While Not aryline Is Nothing
                ary = aryline.Split("=")
                ' A line without '=' throws here on ary(1) only if it matches nothing earlier; the
                ' Split itself never fails, but ary(1) is read only after ary(0) matches keyW.
                If ary(0) = keyW Then
                    nameList.Add(ary(1))
                End If
                rec = rec + 1
                aryline = sr.ReadLine()
            End While

        Catch ex As Exception

            ' After an error, the list gathered so far is still returned. A read failure therefore
            ' looks like a shorter list to the caller.
            C_Trace.LogOut("ER", "INIファイル取得時にエラーが発生しました。" & _
                                 "詳細：" & ex.Message, True)

        Finally
            If Not sr Is Nothing Then
                sr.Close()
            End If
        End Try

        getIniName = nameList

    End Function

#Region "Excel操作"

    '-------------------------------------------------------------------------------
    '　機能：　　Excelデータ出力
    '　引数：　　EXCELシートオブジェクト,行数,列数,出力データ,整数フラグ
    '　戻り値：
    '　機能説明：
    '   処理ロジック：   　 エクセルファイルにデータを書き込む、
    '                       最終的な出力メソッド。
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function setDatatoCell( _
                    ByVal xlSheet As Excel.Worksheet, _
                    ByVal rowNum As Int32, _
                    ByVal colNum As Int32, _
                    ByVal datVal As String, _
                    Optional ByVal intFL As Boolean = False)


        Dim objRange As Excel.Range
        Dim objCel As Excel.Range

        Try

            ' objRange and objCel refer to the same Cells range object. After the write, that one
            ' wrapper is released once through objCel.
            objRange = xlSheet.Cells
            objCel = objRange

            ' With intFL the text goes through Val: "12.5" becomes 12.5, "12abc" becomes 12 and ""
            ' becomes 0. Without it, the string itself is assigned to the cell.
            If intFL Then

                objCel.Item(rowNum, colNum).Value = Val(datVal)
            Else

                objCel.Item(rowNum, colNum).Value = datVal
            End If

            ' Releasing the Cells wrapper right after each write keeps the number of live COM
            ' references from growing over the many calls made while filling a sheet.
            MRComObject(objCel)

        Catch ex As Exception

            ' Errors are logged and swallowed. A failed write does not stop the caller, which
            ' carries on with the next cell.
            C_Trace.LogOut("ER", "Excel出力時にエラーが発生しました。詳細：" & ex.Message, False)
        End Try

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　Excelデータ読込
    '　引数：　　EXCELシートオブジェクト,行数,列数
    '　戻り値：　
    '　機能説明：
    '   処理ロジック：   　 エクセルファイルからデータを読み込む
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function getDatatoCell(ByVal xlSheet As Excel.Worksheet, ByVal rowNum As Int32, ByVal colNum As Int32) As String

        Dim getd As String
        Dim objRange As Excel.Range
        Dim objCel As Excel.Range

        Try

            objRange = xlSheet.Cells
            objCel = objRange

            ' Value comes back as an Object and is converted to String implicitly: a number
            ' becomes its text form, and an empty cell gives Nothing, which is changed to ""
            ' below.
            getd = objCel.Item(rowNum, colNum).Value

            MRComObject(objCel)

            If getd Is Nothing Then
                getd = ""
            End If

            ' "" stands for an empty cell, and every reader loop in this module stops on it.
            getDatatoCell = getd

        Catch ex As Exception

            ' After an exception the function returns Nothing. Callers that test = "" still treat
            ' it as empty, because VB string comparison treats Nothing and "" as equal, so the
            ' reader loops end there.
            C_Trace.LogOut("ER", "Excelからデータ取得時にエラーが発生しました。詳細：" & ex.Message, False)

        End Try

    End Function
#End Region

#Region "DataGrid"

    '-------------------------------------------------------------------------------
    '　機能：　　DataGrid用Column設定
    '　引数：　　DatagridTableStyle,DataTable,DataGrid,列名,見出し,幅
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 データグリッド表作成時に使用
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function setDGCol(ByVal dgts As DataGridTableStyle, _
                             ByVal dt As DataTable, _
                             ByVal dg As DataGrid, _
                             ByVal col_no As Integer, _
                             ByVal name As String, _
                             ByVal wid As Int32, _
                             Optional ByVal align As Int32 = 0)

        ' The table style's MappingName is set to the DataTable's name on every call, so the style
        ' binds to that table. Passing a different table re-points the whole style, including
        ' columns added earlier.
        dgts.MappingName = dt.TableName
        Dim myTextBoxColumn As New DataGridTextBoxColumn

        ' The column is picked by position col_no but bound by its column name.
        myTextBoxColumn.MappingName = dt.Columns(col_no).ColumnName
        myTextBoxColumn.Alignment = HorizontalAlignment.Left
        myTextBoxColumn.HeaderText = name
        myTextBoxColumn.Width = wid

        ' align 0 means left, 1 right and 2 centre. Any other value keeps the left alignment set
        ' just above.
        Select Case align
            Case 0
                myTextBoxColumn.Alignment = HorizontalAlignment.Left
            Case 1
                myTextBoxColumn.Alignment = HorizontalAlignment.Right
            Case 2
                myTextBoxColumn.Alignment = HorizontalAlignment.Center
        End Select

        ' Null cells show as empty text instead of the grid's default null marker.
        myTextBoxColumn.NullText = ""

        ' Columns appear in the grid in the order of these calls.
        dgts.GridColumnStyles.Add(myTextBoxColumn)

    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　DataGridComboBox用Column設定
    '　引数：　　DatagridTableStyle,マッピング名,列名,見出し,幅,コンボセットリスト
    '　戻り値：
    '　機能説明：
    '   処理ロジック：   　 データグリッド表作成時に使用
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function setDGComboBox(ByVal dgts As DataGridTableStyle, _
                                  ByVal mName As String, _
                                  ByVal cName As String, _
                                  ByVal hName As String, _
                                  ByVal wid As Int32, _
                                  ByVal ParamArray item() As String)

        ' Any exception, including one from the combo column's constructor, is swallowed silently,
        ' and then no column is added.
        Try

            ' MappingName is set before the empty-list check, so it changes even when no column is
            ' added.
            dgts.MappingName = mName
            Dim dgCombo As DataTable = New DataTable("tDgCombo")

            ' Each item becomes a row with its position as the value. Items "A", "B", "C" give
            ' values 0, 1, 2, so the bound grid column must hold those integers.
            dgCombo.Columns.Add("DisplayMember", GetType(String))
            dgCombo.Columns.Add("ValueMember", GetType(Integer))

            ' With no items the function leaves early, and no combo column is added to the style.
            If item.Length = 0 Then
                Exit Function
            End If

            For i As Integer = 0 To item.Length - 1
                dgCombo.Rows.Add(item(i), i)
            Next i

            ' The combo column reads its choices through a DataView of this local table, pairing
            ' the display and value columns by name.
            Dim myCombo As New GridCombo.Forms.DataGridComboBoxColumn( _
            dgCombo.DefaultView, "DisplayMember", "ValueMember")

            myCombo.MappingName = cName
            myCombo.HeaderText = hName
            ' Width is in pixels, as for setDGCol.
            myCombo.Width = wid

            dgts.GridColumnStyles.Add(myCombo)

        Catch ex As Exception

        End Try

    End Function

#End Region

#Region "特定用語"

    '-------------------------------------------------------------------------------
    '　機能：　　複数オブジェクトの解放
    '　引数：　　開放するオブジェクト
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 複数オブジェクトの解放
    '　備考：
    '--------------------------------------------------------------------------------
    Public Sub MRComObject(ByRef objCom As Object)
        Try
            ' ReleaseComObject lowers the runtime wrapper's reference count. Passing Nothing or a
            ' non-COM object throws, and that exception is ignored here.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
        Catch
        Finally
            ' Whatever happened above, the variable passed in is set to Nothing. When the caller
            ' passes its own variable, the caller sees Nothing afterwards.
            objCom = Nothing
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：　　範囲内のセルをクリア
    '　引数：　　EXCELシートオブジェクト,開始行,開始列,終了行,終了列
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 範囲内のセルをクリアする
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function clearOldCells(ByVal sheet As Excel.Worksheet, ByVal r1 As Int32, ByVal c1 As Int32, _
                                  ByVal r2 As Int32, ByVal c2 As Int32)
        Dim rangeObj As Excel.Range
        ' The coordinates become an A1 range; for example, (5, 7, 29, 12) gives "G5:L29".
        ' ClearContents removes values and formulas but keeps formatting and borders, so the
        ' template layout survives.
        rangeObj = sheet.Range(R1ToA1(r1, c1, r2, c2))
        rangeObj.ClearContents()
        MRComObject(rangeObj)
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　挿入用シート作成
    '　引数：　　シート
    '　戻り値：
    '　機能説明:
    '    処理ロジック:      シート作成
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function InsertSheet(ByVal sheets As Excel.Sheets, ByRef newSheet As Excel.Worksheet)
        ' With the first sheet selected, Sheets.Add inserts the new sheet in front of it, so the
        ' new sheet is at index 1. It is then moved after the last sheet, which leaves the
        ' existing sheets in their original order.
        sheets.Item(1).Select()
        sheets.Add()
        ' newSheet is ByRef, so the caller receives the new worksheet object through this
        ' assignment.
        newSheet = sheets.Item(1)
        newSheet.Move(After:=sheets.Item(sheets.Count))
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　選択範囲に罫線の設定
    '　引数：　　エクセルシート,罫線を設定する範囲(開始行,開始列,終了行,終了列)
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 選択範囲に罫線を設定する
    '　備考：
    '--------------------------------------------------------------------------------

    '罫線の指定については「Excel  VBA 罫線 定数」で検索
    '定数一覧の表を参照
    Public Sub SetLine(ByVal sheet As Excel.Worksheet, ByVal r1 As Integer, _
                       ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, _
                       ByVal ls As Integer, ByVal lw As Integer, Optional ByVal lps As Integer = 0)
        Dim rangeObj As Excel.Range
        Dim bordersObj As Excel.Borders
        Dim borderObj As Excel.Border
        ' The rectangle is turned into an A1 range by R1ToA1, as in clearOldCells.
        rangeObj = sheet.Range(R1ToA1(r1, c1, r2, c2))
        bordersObj = rangeObj.Borders
        ' lps 0 styles the whole Borders collection at once. lps 34 styles items 7 to 10 one by
        ' one, which in Excel's border index are the left, top, bottom and right outer edges. Any
        ' other value is used as a single border index.
        If lps = 0 Then
            bordersObj.LineStyle = ls
            bordersObj.Weight = lw
        Else
            If lps = 34 Then
                For i As Integer = 7 To 10
                    borderObj = bordersObj.Item(i)
                    borderObj.LineStyle = ls
                    borderObj.Weight = lw
                    ' Each Border wrapper is released inside the loop before the next is fetched.
                    MRComObject(borderObj)
                Next
            Else
                borderObj = bordersObj.Item(lps)
                borderObj.LineStyle = ls
                borderObj.Weight = lw
                MRComObject(borderObj)
            End If
        End If
        ' Release runs from the Borders collection out to the range.
        MRComObject(bordersObj)
        MRComObject(rangeObj)
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：　　セルの結合
    '　引数：　　エクセルシート,結合するセルの範囲(開始行,開始列,終了行,終了列),文字列の位置
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 セルを結合する
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function UniteCell(ByVal sheet As Excel.Worksheet, ByVal r1 As Int32, ByVal c1 As Int32, _
                              ByVal r2 As Int32, ByVal c2 As Int32, Optional ByVal ha As Int32 = 0)
        Dim rangeObj As Excel.Range
        rangeObj = sheet.Range(R1ToA1(r1, c1, r2, c2))
        ' Merges the rectangle and always centres the content vertically.
        rangeObj.Merge()
        rangeObj.VerticalAlignment = Excel.XlVAlign.xlVAlignCenter
        ' ha 0 centres, 1 aligns left and 2 aligns right. Any other value keeps the range's
        ' current horizontal alignment.
        Select Case ha
            Case 0
                rangeObj.HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            Case 1
                rangeObj.HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
            Case 2
                rangeObj.HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
        End Select
        MRComObject(rangeObj)
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　行のコピーと貼り付け
    '　引数：　　シート,コピーする行,貼り付ける行,列数(1始まり)
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 指定してコピーしてる部分を指定した行に貼り付ける
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function CopyAndPaste(ByVal sheet As Excel.Worksheet, _
                                 ByVal rCopy As Int32, _
                                 ByVal rPaste As Int32, _
                                 ByVal col As Int32)
        Dim rangeObj As Excel.Range
        ' Columns 1 to col of row rCopy are copied to the clipboard; for example, rCopy 3 and col
        ' 5 give "A3:E3". The copy replaces whatever else was on the clipboard.
        rangeObj = sheet.Range(R1ToA1(rCopy, 1, rCopy, col))
        rangeObj.Copy()
        ' The source wrapper can be released before pasting because the copied content already
        ' sits on the clipboard.
        MRComObject(rangeObj)
        rangeObj = sheet.Range(R1ToA1(rPaste, 1, rPaste, col))
        ' Everything is pasted (values, formulas and formats) into the same columns of row rPaste,
        ' e.g. "A10:E10" for rPaste 10.
        rangeObj.PasteSpecial(Excel.XlPasteType.xlPasteAll, Excel.XlPasteSpecialOperation.xlPasteSpecialOperationNone)
        MRComObject(rangeObj)
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　列のグループ化
    '　引数：　　エクセルシート,開始列,終了列
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 列をグループ化する
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function ColumnGroup(ByVal sheet As Excel.Worksheet, ByVal st As Int32, ByVal en As Int32, _
                                ByVal closeFlag As Int32)
        Dim rangeObj As Excel.Range
        ' seType 1 makes R1ToA1 leave out row numbers, which gives a whole-column reference such
        ' as "C:F" for st 3 and en 6. The row arguments of 0 are ignored.
        rangeObj = sheet.Columns.Item(R1ToA1(0, st, 0, en, 1))
        rangeObj.Group()
        MRComObject(rangeObj)
        ' ShowLevels with 0 for rows leaves the row outline alone and shows closeFlag levels of
        ' the column outline. For example, 1 shows only the top level, which collapses the new
        ' group.
        sheet.Outline.ShowLevels(0, closeFlag)
    End Function

#End Region

#Region "セル操作用用語"

    '-------------------------------------------------------------------------------
    '　機能：　　フォント設定
    '　引数：　　エクセルシート,サイズ,色の指定,表示モードの指定
    '　戻り値：　なし
    '　機能説明：
    '   処理ロジック：   　 フォント設定を行う
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function setFont(ByRef range As Excel.Range, ByVal size As Int32, _
                ByVal color As Int32, ByVal style As String)
        ' range is ByRef, but only its properties change; the caller's variable is not replaced.
        range.Font.Size = size
        range.Font.ColorIndex = color
        'ColorInd 0...Auto 1...黒 2...白 3...赤 4...緑 40...濃い黄 5...青
        'ByteColor VBマクロのほうがいいかも
        If InStr(style, "B") > 0 Then range.Font.Bold = True
        ' Style letters are tested independently and case-sensitively, so "BU" gives bold plus a
        ' single underline. The letters only switch attributes on, never off, so bold or italic
        ' already on the range stays.
        If InStr(style, "I") > 0 Then range.Font.Italic = True
        If InStr(style, "U") > 0 Then range.Font.Underline = Excel.XlUnderlineStyle.xlUnderlineStyleSingle
        'Underline 2...一重線
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　選択範囲文字列の設定
    '　引数：　　r1,c1,r2,c2(c1 or c2が3以上なら A1,B1形式が帰ってくる)
    '　戻り値：　
    '　機能説明：
    '   処理ロジック：   　
    '　備考：
    '--------------------------------------------------------------------------------
    '範囲選択用文字列に変えて返す
    '2列目以降の変換がよくわかってないけど役立つかなと思い作成
    Public Function R1ToA1(ByVal r1 As Int32, ByVal c1 As Int32, ByVal r2 As Int32, _
                           ByVal c2 As Int32, Optional ByVal seType As Int32 = 0) As String
        Dim buf As String
        ' Column numbers become letters in base 26 with no zero digit. The integer part of (c − 1)
        ' / 26 gives the leading letter, used only when c > 26, and c − 26 × that gives the
        ' trailing letter. Examples: 7 → G; 26 → Z; 28 → 1 and 2 → AB; 52 → 1 and 26 → AZ. Two
        ' letters reach at most 702 (ZZ); larger columns produce characters outside A–Z.
        Dim firstPos As Integer = Int(((c1 - 1) \ 26))
        R1ToA1 = IIf(c1 > 26, Chr(64 + firstPos), "")
        firstPos = c1 - 26 * firstPos
        R1ToA1 = R1ToA1 & Chr(64 + firstPos)
        ' seType 0 appends the row numbers (G5:L29). Any other value returns a whole-column
        ' reference (G:L).
        If seType = 0 Then
            R1ToA1 = R1ToA1 & r1
        End If
        ' The end column uses the same calculation. Example: 12 → 11 \ 26 = 0, no leading letter,
        ' 12 → L.
        Dim endPos As Integer = Int(((c2 - 1) \ 26))
        buf = IIf(c2 > 26, Chr(64 + endPos), "")
        endPos = c2 - 26 * endPos
        buf = buf & Chr(64 + endPos)
        If seType = 0 Then
            buf = buf & r2
        End If
        ' The two halves are joined with a colon, even when both coordinates name the same cell.
        R1ToA1 = R1ToA1 & ":" & buf
    End Function
    '範囲選択用文字列に変えて返す
    '2列目以降の変換がよくわかってないけど役立つかなと思い作成
    Public Function CtoA(ByVal c As Int32) As String
        Dim buf As String
        Dim buf2 As String
        ' Same letter calculation for a single column, reusing buf as a number through implicit
        ' conversions. Examples: 45 → 44 \ 26 = 1 → "A", 45 − 26 = 19 → "S", giving "AS"; 98 → 97
        ' \ 26 = 3 → "C", 98 − 78 = 20 → "T", giving "CT".
        buf = Int(((c - 1) \ 26))
        buf2 = IIf(c > 26, Chr(64 + buf), "")
        buf = c - 26 * buf
        buf2 = buf2 & Chr(64 + buf)
        CtoA = buf2
    End Function

#End Region

#Region "ファイル操作"

    '-------------------------------------------------------------------------------
    '　機能：　　ファイル出力
    '　引数：　　SAVEFileDIALOGオブジェクト
    '　戻り値：　成功の可否
    '　機能説明：
    '   処理ロジック：   　 指定された名前でファイルを保存する
    '　備考：
    '--------------------------------------------------------------------------------
    Public Function SaveDataAsNew(ByVal tmpDialog As SaveFileDialog) As Boolean

        Dim DFileInfo As System.IO.FileInfo
        Dim TFileInfo As System.IO.FileInfo
        ' The current name is kept so that declining an overwrite can restore it.
        Dim oldFileName As String = targetFileName

        Try
            With tmpDialog

                .Title = "保存先ファイル名を指定して下さい"
                .Filter = "EXCELファイル(*.xls)|*.xls"

                ' Cancelling the dialog leaves with the default False and leaves targetFileName
                ' unchanged.
                If .ShowDialog() = DialogResult.OK Then
                    ' The extension check is a case-insensitive substring test. "Report.XLS" is
                    ' kept as it is and "report" becomes "report.xls". A name with .xls anywhere,
                    ' for example inside a folder name or as part of .xlsx, gets nothing appended.
                    If InStr(LCase(.FileName), ".xls") > 0 Then
                        targetFileName = .FileName
                    Else
                        targetFileName = .FileName + ".xls"
                    End If
                Else
                    Exit Function
                End If

            End With

            'argument processing
            If targetFileName = "new" Or targetFileName = "" Then

                ' This message and return are reached only when the name equals "new" or is empty.
                MsgBoxErr("ファイル名が指定されていないか、「.xls」以外の拡張子のファイル名が指定されています")
                Return False

            Else
                ' The file written is a copy of the template srcFileName, not of any open
                ' workbook.
                DFileInfo = New IO.FileInfo(srcFileName)

                'ファイルの存在確認
                If System.IO.File.Exists(targetFileName) Then
                    ' Any answer other than No proceeds. No restores the previous name and leaves
                    ' through Exit Function, which returns False.
                    If MsgBoxYN("指定されたファイルは既に存在しています上書きしてよろしいですか？") = DialogResult.No Then
                        targetFileName = oldFileName
                        Exit Function
                    End If
                End If

                TFileInfo = New System.IO.FileInfo(targetFileName)
                ' FileInfo.Delete does nothing when the file is absent, so delete-then-copy also
                ' works for a new name. CopyTo then creates the target without overwriting.
                TFileInfo.Delete()
                DFileInfo.CopyTo(targetFileName)
            End If


        Catch ex As Exception

            ' Copy or delete errors, such as a target file held open elsewhere, are logged and
            ' return False. targetFileName keeps the new name in that case.
            C_Trace.LogOut("ER", "ファイル保存時にエラーが発生しました。詳細：" & _
                                 ex.Message & vbCrLf, True)
            Return False

        End Try

        Return True

    End Function

#End Region

    '20100208　担当者の追加
    Public Function setEntryList()

        ' Fills the fixed entryList table by explicit index. Each entry gets entryName, entryName2
        ' and a seven-character entryNo. The same entryName or entryName2 text appears at several
        ' indexes, so neither field alone identifies an entry.
        entryList(0).entryName = "姓1"
        entryList(0).entryName2 = "名1"
        entryList(0).entryNo = "1012001"
        entryList(1).entryName = "姓2"
        entryList(1).entryName2 = "名2"
        entryList(1).entryNo = "1012002"
        entryList(2).entryName = "姓3"
        entryList(2).entryName2 = "名3"
        entryList(2).entryNo = "1012003"
        entryList(3).entryName = "姓4"
        entryList(3).entryName2 = "名4"
        entryList(3).entryNo = "1012004"
        entryList(4).entryName = "姓5"
        entryList(4).entryName2 = "名5"
        entryList(4).entryNo = "1012005"
        entryList(5).entryName = "姓6"
        entryList(5).entryName2 = "名6"
        entryList(5).entryNo = "1012006"
        entryList(6).entryName = "姓7"
        entryList(6).entryName2 = "名7"
        entryList(6).entryNo = "1012007"
        entryList(7).entryName = "姓8"
        entryList(7).entryName2 = "名8"
        entryList(7).entryNo = "1012008"
        entryList(8).entryName = "姓9"
        entryList(8).entryName2 = "名9"
        entryList(8).entryNo = "1012009"
        entryList(9).entryName = "姓10"
        entryList(9).entryName2 = "名10"
        entryList(9).entryNo = "1012010"
        entryList(10).entryName = "姓11"
        entryList(10).entryName2 = "名11"
        entryList(10).entryNo = "1012011"
        entryList(11).entryName = "姓12"
        entryList(11).entryName2 = "名12"
        entryList(11).entryNo = "1012012"
        entryList(12).entryName = "姓13"
        entryList(12).entryName2 = "名13"
        entryList(12).entryNo = "1022013"
        entryList(13).entryName = "姓8"
        entryList(13).entryName2 = "名14"
        entryList(13).entryNo = "1022014"
        entryList(14).entryName = "姓14"
        entryList(14).entryName2 = "名15"
        entryList(14).entryNo = "1022015"
        entryList(15).entryName = "姓15"
        entryList(15).entryName2 = "名16"
        entryList(15).entryNo = "1022016"
        entryList(16).entryName = "姓16"
        entryList(16).entryName2 = "名17"
        entryList(16).entryNo = "1022017"
        entryList(17).entryName = "姓17"
        entryList(17).entryName2 = "名18"
        entryList(17).entryNo = "1022018"
        entryList(18).entryName = "姓18"
        entryList(18).entryName2 = "名19"
        entryList(18).entryNo = "1022019"
        entryList(19).entryName = "姓18"
        entryList(19).entryName2 = "名20"
        entryList(19).entryNo = "1022020"
        entryList(20).entryName = "姓18"
        entryList(20).entryName2 = "名21"
        entryList(20).entryNo = "1022021"
        entryList(21).entryName = "姓19"
        entryList(21).entryName2 = "名22"
        entryList(21).entryNo = "1022022"
        entryList(22).entryName = "姓20"
        entryList(22).entryName2 = "名23"
        entryList(22).entryNo = "1022023"
        entryList(23).entryName = "姓21"
        entryList(23).entryName2 = "名24"
        entryList(23).entryNo = "1022024"
        entryList(24).entryName = "姓22"
        entryList(24).entryName2 = "名25"
        entryList(24).entryNo = "1032026"
        entryList(25).entryName = "姓18"
        entryList(25).entryName2 = "名26"
        entryList(25).entryNo = "1032027"
        entryList(26).entryName = "姓23"
        entryList(26).entryName2 = "名27"
        entryList(26).entryNo = "1032028"
        entryList(27).entryName = "姓24"
        entryList(27).entryName2 = "名28"
        entryList(27).entryNo = "1032029"
        entryList(28).entryName = "姓18"
        entryList(28).entryName2 = "名29"
        entryList(28).entryNo = "1032030"
        entryList(29).entryName = "姓25"
        entryList(29).entryName2 = "名30"
        entryList(29).entryNo = "1032031"
        entryList(30).entryName = "姓26"
        entryList(30).entryName2 = "名16"
        entryList(30).entryNo = "1032032"
        entryList(31).entryName = "姓27"
        entryList(31).entryName2 = "名31"
        entryList(31).entryNo = "1042033"
        entryList(32).entryName = "姓28"
        entryList(32).entryName2 = "名32"
        entryList(32).entryNo = "1042034"
        entryList(33).entryName = "姓29"
        entryList(33).entryName2 = "名33"
        entryList(33).entryNo = "1042035"
        entryList(34).entryName = "姓30"
        entryList(34).entryName2 = "名34"
        entryList(34).entryNo = "1042036"
        entryList(35).entryName = "姓31"
        entryList(35).entryName2 = "名35"
        entryList(35).entryNo = "1042037"
        entryList(36).entryName = "姓32"
        entryList(36).entryName2 = "名36"
        entryList(36).entryNo = "1042038"
        entryList(37).entryName = "姓33"
        entryList(37).entryName2 = "名37"
        entryList(37).entryNo = "1042039"
        entryList(38).entryName = "姓34"
        entryList(38).entryName2 = "名38"
        entryList(38).entryNo = "1042040"
        entryList(39).entryName = "姓35"
        entryList(39).entryName2 = "名39"
        entryList(39).entryNo = "1042041"
        entryList(40).entryName = "姓36"
        entryList(40).entryName2 = "名40"
        entryList(40).entryNo = "1042042"
        entryList(41).entryName = "姓37"
        entryList(41).entryName2 = "名41"
        entryList(41).entryNo = "1042043"
        entryList(42).entryName = "姓38"
        entryList(42).entryName2 = "名42"
        entryList(42).entryNo = "1042044"
        entryList(43).entryName = "姓39"
        entryList(43).entryName2 = "名43"
        entryList(43).entryNo = "1042045"
        entryList(44).entryName = "姓40"
        entryList(44).entryName2 = "名44"
        entryList(44).entryNo = "1042046"
        entryList(45).entryName = "姓41"
        entryList(45).entryName2 = "名45"
        entryList(45).entryNo = "1042047"
        entryList(46).entryName = "姓42"
        entryList(46).entryName2 = "名46"
        entryList(46).entryNo = "1042048"
        entryList(47).entryName = "姓43"
        entryList(47).entryName2 = "名47"
        entryList(47).entryNo = "1042049"
        entryList(48).entryName = "姓44"
        entryList(48).entryName2 = "名48"
        entryList(48).entryNo = "1042050"
        entryList(49).entryName = "姓45"
        entryList(49).entryName2 = "名49"
        entryList(49).entryNo = "1042051"
        entryList(50).entryName = "姓46"
        entryList(50).entryName2 = "名50"
        entryList(50).entryNo = "1042052"
        entryList(51).entryName = "姓47"
        entryList(51).entryName2 = "名51"
        entryList(51).entryNo = "1042053"
        entryList(52).entryName = "姓48"
        entryList(52).entryName2 = "名52"
        entryList(52).entryNo = "1042054"
        entryList(53).entryName = "姓49"
        entryList(53).entryName2 = "名53"
        entryList(53).entryNo = "1042055"
        entryList(54).entryName = "姓50"
        entryList(54).entryName2 = "名54"
        entryList(54).entryNo = "1042056"
        entryList(55).entryName = "姓51"
        entryList(55).entryName2 = "名55"
        entryList(55).entryNo = "1042057"
        entryList(56).entryName = "姓52"
        entryList(56).entryName2 = "名56"
        entryList(56).entryNo = "1042058"
        entryList(57).entryName = "姓53"
        entryList(57).entryName2 = "名57"
        entryList(57).entryNo = "1042059"
        entryList(58).entryName = "姓54"
        entryList(58).entryName2 = "名58"
        entryList(58).entryNo = "1042060"
        entryList(59).entryName = "姓55"
        entryList(59).entryName2 = "名59"
        entryList(59).entryNo = "1042061"
        entryList(60).entryName = "姓56"
        entryList(60).entryName2 = "名60"
        entryList(60).entryNo = "1042062"
        entryList(61).entryName = "姓57"
        entryList(61).entryName2 = "名61"
        entryList(61).entryNo = "1042063"
        entryList(62).entryName = "姓58"
        entryList(62).entryName2 = "名62"
        entryList(62).entryNo = "1042064"
        entryList(63).entryName = "姓59"
        entryList(63).entryName2 = "名63"
        entryList(63).entryNo = "1042065"
        entryList(64).entryName = "姓60"
        entryList(64).entryName2 = "名64"
        entryList(64).entryNo = "1042066"
        entryList(65).entryName = "姓61"
        entryList(65).entryName2 = "名65"
        entryList(65).entryNo = "1042067"
        entryList(66).entryName = "姓62"
        entryList(66).entryName2 = "名66"
        entryList(66).entryNo = "1042068"
        entryList(67).entryName = "姓63"
        entryList(67).entryName2 = "名67"
        entryList(67).entryNo = "1042069"
        entryList(68).entryName = "姓53"
        entryList(68).entryName2 = "名68"
        entryList(68).entryNo = "1042070"
        entryList(69).entryName = "姓64"
        entryList(69).entryName2 = "名69"
        entryList(69).entryNo = "1042071"
        entryList(70).entryName = "姓65"
        entryList(70).entryName2 = "名70"
        entryList(70).entryNo = "1052072"
        entryList(71).entryName = "姓18"
        entryList(71).entryName2 = "名71"
        entryList(71).entryNo = "1052073"
        entryList(72).entryName = "姓15"
        entryList(72).entryName2 = "名72"
        entryList(72).entryNo = "1052074"
        entryList(73).entryName = "姓66"
        entryList(73).entryName2 = "名73"
        entryList(73).entryNo = "1052075"
        entryList(74).entryName = "姓67"
        entryList(74).entryName2 = "名27"
        entryList(74).entryNo = "1052076"
        entryList(75).entryName = "姓68"
        entryList(75).entryName2 = "名74"
        entryList(75).entryNo = "1052077"
        entryList(76).entryName = "姓69"
        entryList(76).entryName2 = "名75"
        entryList(76).entryNo = "1052078"
        entryList(77).entryName = "姓70"
        entryList(77).entryName2 = "名55"
        entryList(77).entryNo = "1052079"
        entryList(78).entryName = "姓18"
        entryList(78).entryName2 = "名76"
        entryList(78).entryNo = "1052080"
        entryList(79).entryName = "姓71"
        entryList(79).entryName2 = "名77"
        entryList(79).entryNo = "1052081"
        entryList(80).entryName = "姓72"
        entryList(80).entryName2 = "名78"
        entryList(80).entryNo = "1052082"
        entryList(81).entryName = "姓73"
        entryList(81).entryName2 = "名79"
        entryList(81).entryNo = "1052083"
        entryList(82).entryName = "姓74"
        entryList(82).entryName2 = "名80"
        entryList(82).entryNo = "1052084"
        entryList(83).entryName = "姓75"
        entryList(83).entryName2 = "名81"
        entryList(83).entryNo = "1052085"
        entryList(84).entryName = "姓76"
        entryList(84).entryName2 = "名57"
        entryList(84).entryNo = "1052086"
        entryList(85).entryName = "姓77"
        entryList(85).entryName2 = "名82"
        entryList(85).entryNo = "1052087"
        entryList(86).entryName = "姓78"
        entryList(86).entryName2 = "名83"
        entryList(86).entryNo = "1052088"
        entryList(87).entryName = "姓79"
        entryList(87).entryName2 = "名84"
        entryList(87).entryNo = "1052089"
        entryList(88).entryName = "姓80"
        entryList(88).entryName2 = "名85"
        entryList(88).entryNo = "1052090"
        entryList(89).entryName = "姓51"
        entryList(89).entryName2 = "名86"
        entryList(89).entryNo = "1052091"
        entryList(90).entryName = "姓19"
        entryList(90).entryName2 = "名87"
        entryList(90).entryNo = "1052092"
        entryList(91).entryName = "姓81"
        entryList(91).entryName2 = "名88"
        entryList(91).entryNo = "1052093"
        entryList(92).entryName = "姓82"
        entryList(92).entryName2 = "名89"
        entryList(92).entryNo = "1052094"
        entryList(93).entryName = "姓82"
        entryList(93).entryName2 = "名90"
        entryList(93).entryNo = "1052095"
        entryList(94).entryName = "姓83"
        entryList(94).entryName2 = "名91"
        entryList(94).entryNo = "1052096"
        entryList(95).entryName = "姓84"
        entryList(95).entryName2 = "名92"
        entryList(95).entryNo = "1052097"
        entryList(96).entryName = "姓85"
        entryList(96).entryName2 = "名93"
        entryList(96).entryNo = "1052098"
        entryList(97).entryName = "姓86"
        entryList(97).entryName2 = "名94"
        entryList(97).entryNo = "1052099"
        entryList(98).entryName = "姓87"
        entryList(98).entryName2 = "名95"
        entryList(98).entryNo = "1052100"
        entryList(99).entryName = "姓53"
        entryList(99).entryName2 = "名96"
        entryList(99).entryNo = "1052101"
        entryList(100).entryName = "姓88"
        entryList(100).entryName2 = "名97"
        entryList(100).entryNo = "1052102"
        entryList(101).entryName = "姓89"
        entryList(101).entryName2 = "名98"
        entryList(101).entryNo = "1052103"
        entryList(102).entryName = "姓25"
        entryList(102).entryName2 = "名99"
        entryList(102).entryNo = "1052104"
        entryList(103).entryName = "姓90"
        entryList(103).entryName2 = "名100"
        entryList(103).entryNo = "1052105"
        entryList(104).entryName = "姓91"
        entryList(104).entryName2 = "名101"
        entryList(104).entryNo = "1052106"
        entryList(105).entryName = "姓18"
        entryList(105).entryName2 = "名102"
        entryList(105).entryNo = "1052107"
        entryList(106).entryName = "姓92"
        entryList(106).entryName2 = "名103"
        entryList(106).entryNo = "1052108"
        entryList(107).entryName = "姓78"
        entryList(107).entryName2 = "名104"
        entryList(107).entryNo = "1052109"
        entryList(108).entryName = "姓93"
        entryList(108).entryName2 = "名105"
        entryList(108).entryNo = "1052110"
        entryList(109).entryName = "姓94"
        entryList(109).entryName2 = "名106"
        entryList(109).entryNo = "1052111"
        entryList(110).entryName = "姓18"
        entryList(110).entryName2 = "名107"
        entryList(110).entryNo = "1052112"
        entryList(111).entryName = "姓95"
        entryList(111).entryName2 = "名69"
        entryList(111).entryNo = "1052113"
        entryList(112).entryName = "姓96"
        entryList(112).entryName2 = "名108"
        entryList(112).entryNo = "1052114"
        entryList(113).entryName = "姓88"
        entryList(113).entryName2 = "名109"
        entryList(113).entryNo = "1062115"
        entryList(114).entryName = "姓97"
        entryList(114).entryName2 = "名110"
        entryList(114).entryNo = "1062116"
        entryList(115).entryName = "姓90"
        entryList(115).entryName2 = "名111"
        entryList(115).entryNo = "1062117"
        entryList(116).entryName = "姓98"
        entryList(116).entryName2 = "名112"
        entryList(116).entryNo = "1062118"
        entryList(117).entryName = "姓99"
        entryList(117).entryName2 = "名11"
        entryList(117).entryNo = "1062119"
        entryList(118).entryName = "姓100"
        entryList(118).entryName2 = "名113"
        entryList(118).entryNo = "1062120"
        entryList(119).entryName = "姓101"
        entryList(119).entryName2 = "名114"
        entryList(119).entryNo = "1062121"
        entryList(120).entryName = "姓61"
        entryList(120).entryName2 = "名115"
        entryList(120).entryNo = "1062122"
        entryList(121).entryName = "姓102"
        entryList(121).entryName2 = "名116"
        entryList(121).entryNo = "1062123"
        entryList(122).entryName = "姓103"
        entryList(122).entryName2 = "名117"
        entryList(122).entryNo = "1062124"
        entryList(123).entryName = "姓104"
        entryList(123).entryName2 = "名118"
        entryList(123).entryNo = "1062125"
        entryList(124).entryName = "姓105"
        entryList(124).entryName2 = "名119"
        entryList(124).entryNo = "1072126"
        entryList(125).entryName = "姓106"
        entryList(125).entryName2 = "名120"
        entryList(125).entryNo = "1072127"
        entryList(126).entryName = "姓33"
        entryList(126).entryName2 = "名121"
        entryList(126).entryNo = "1072128"
        entryList(127).entryName = "姓107"
        entryList(127).entryName2 = "名122"
        entryList(127).entryNo = "1072129"
        entryList(128).entryName = "姓108"
        entryList(128).entryName2 = "名123"
        entryList(128).entryNo = "1072130"
        entryList(129).entryName = "姓109"
        entryList(129).entryName2 = "名124"
        entryList(129).entryNo = "1072131"
        entryList(130).entryName = "姓110"
        entryList(130).entryName2 = "名125"
        entryList(130).entryNo = "1072132"
        entryList(131).entryName = "姓88"
        entryList(131).entryName2 = "名126"
        entryList(131).entryNo = "1072133"
        entryList(132).entryName = "姓111"
        entryList(132).entryName2 = "名127"
        entryList(132).entryNo = "1072134"
        entryList(133).entryName = "姓112"
        entryList(133).entryName2 = "名128"
        entryList(133).entryNo = "1072135"
        entryList(134).entryName = "姓89"
        entryList(134).entryName2 = "名40"
        entryList(134).entryNo = "1072136"
        entryList(135).entryName = "姓113"
        entryList(135).entryName2 = "名129"
        entryList(135).entryNo = "1072137"
        entryList(136).entryName = "姓114"
        entryList(136).entryName2 = "名130"
        entryList(136).entryNo = "1072138"
        entryList(137).entryName = "姓114"
        entryList(137).entryName2 = "名131"
        entryList(137).entryNo = "1072139"
        entryList(138).entryName = "姓115"
        entryList(138).entryName2 = "名132"
        entryList(138).entryNo = "1072140"
        entryList(139).entryName = "姓116"
        entryList(139).entryName2 = "名133"
        entryList(139).entryNo = "1072141"
        entryList(140).entryName = "姓117"
        entryList(140).entryName2 = "名134"
        entryList(140).entryNo = "1072142"
        entryList(141).entryName = "姓61"
        entryList(141).entryName2 = "名135"
        entryList(141).entryNo = "1072143"
        entryList(142).entryName = "姓118"
        entryList(142).entryName2 = "名136"
        entryList(142).entryNo = "1072144"
        entryList(143).entryName = "姓119"
        entryList(143).entryName2 = "名137"
        entryList(143).entryNo = "1072145"
        entryList(144).entryName = "姓120"
        entryList(144).entryName2 = "名138"
        entryList(144).entryNo = "1072146"
        entryList(145).entryName = "姓109"
        entryList(145).entryName2 = "名139"
        entryList(145).entryNo = "1072147"
        entryList(146).entryName = "姓121"
        entryList(146).entryName2 = "名140"
        entryList(146).entryNo = "1072148"
        entryList(147).entryName = "姓122"
        entryList(147).entryName2 = "名141"
        entryList(147).entryNo = "1082149"
        entryList(148).entryName = "姓123"
        entryList(148).entryName2 = "名57"
        entryList(148).entryNo = "1082150"
        entryList(149).entryName = "姓124"
        entryList(149).entryName2 = "名142"
        entryList(149).entryNo = "1082151"
        entryList(150).entryName = "姓125"
        entryList(150).entryName2 = "名143"
        entryList(150).entryNo = "1082152"
        entryList(151).entryName = "姓126"
        entryList(151).entryName2 = "名38"
        entryList(151).entryNo = "1082153"
        entryList(152).entryName = "姓15"
        entryList(152).entryName2 = "名144"
        entryList(152).entryNo = "1082154"
        entryList(153).entryName = "姓48"
        entryList(153).entryName2 = "名145"
        entryList(153).entryNo = "1082155"
        entryList(154).entryName = "姓18"
        entryList(154).entryName2 = "名146"
        entryList(154).entryNo = "1082156"
        entryList(155).entryName = "姓127"
        entryList(155).entryName2 = "名147"
        entryList(155).entryNo = "1082157"
        entryList(156).entryName = "姓128"
        entryList(156).entryName2 = "名148"
        entryList(156).entryNo = "1082158"
        entryList(157).entryName = "姓98"
        entryList(157).entryName2 = "名149"
        entryList(157).entryNo = "1082159"
        entryList(158).entryName = "姓129"
        entryList(158).entryName2 = "名150"
        entryList(158).entryNo = "1082160"
        entryList(159).entryName = "姓130"
        entryList(159).entryName2 = "名151"
        entryList(159).entryNo = "1082161"
        entryList(160).entryName = "姓112"
        entryList(160).entryName2 = "名152"
        entryList(160).entryNo = "1082162"
        entryList(161).entryName = "姓131"
        entryList(161).entryName2 = "名153"
        entryList(161).entryNo = "1082163"
        entryList(162).entryName = "姓22"
        entryList(162).entryName2 = "名154"
        entryList(162).entryNo = "1082164"
        entryList(163).entryName = "姓132"
        entryList(163).entryName2 = "名155"
        entryList(163).entryNo = "1082165"
        entryList(164).entryName = "姓133"
        entryList(164).entryName2 = "名156"
        entryList(164).entryNo = "1082166"
        entryList(165).entryName = "姓63"
        entryList(165).entryName2 = "名157"
        entryList(165).entryNo = "1082167"
        entryList(166).entryName = "姓35"
        entryList(166).entryName2 = "名158"
        entryList(166).entryNo = "1082168"
        entryList(167).entryName = "姓134"
        entryList(167).entryName2 = "名159"
        entryList(167).entryNo = "1082169"
        entryList(168).entryName = "姓18"
        entryList(168).entryName2 = "名160"
        entryList(168).entryNo = "1082170"
        entryList(169).entryName = "姓62"
        entryList(169).entryName2 = "名161"
        entryList(169).entryNo = "1082171"
        entryList(170).entryName = "姓133"
        entryList(170).entryName2 = "名162"
        entryList(170).entryNo = "1082172"
        entryList(171).entryName = "姓135"
        entryList(171).entryName2 = "名163"
        entryList(171).entryNo = "1082173"
        entryList(172).entryName = "姓136"
        entryList(172).entryName2 = "名6"
        entryList(172).entryNo = "1082174"
        entryList(173).entryName = "姓137"
        entryList(173).entryName2 = "名30"
        entryList(173).entryNo = "1082175"
        entryList(174).entryName = "姓138"
        entryList(174).entryName2 = "名164"
        entryList(174).entryNo = "1082176"
        entryList(175).entryName = "姓137"
        entryList(175).entryName2 = "名165"
        entryList(175).entryNo = "1082177"
        entryList(176).entryName = "姓139"
        entryList(176).entryName2 = "名166"
        ' The same three-field pattern continues by index up to 490; each index is written exactly
        ' once in this block.
        entryList(176).entryNo = "2092178"
        entryList(177).entryName = "姓140"
        entryList(177).entryName2 = "名167"
        entryList(177).entryNo = "2092179"
        entryList(178).entryName = "姓133"
        entryList(178).entryName2 = "名168"
        entryList(178).entryNo = "2092180"
        entryList(179).entryName = "姓141"
        entryList(179).entryName2 = "名169"
        entryList(179).entryNo = "2092181"
        entryList(180).entryName = "姓122"
        entryList(180).entryName2 = "名170"
        entryList(180).entryNo = "2092182"
        entryList(181).entryName = "姓142"
        entryList(181).entryName2 = "名16"
        entryList(181).entryNo = "2092183"
        entryList(182).entryName = "姓69"
        entryList(182).entryName2 = "名171"
        entryList(182).entryNo = "2092184"
        entryList(183).entryName = "姓143"
        entryList(183).entryName2 = "名172"
        entryList(183).entryNo = "2092185"
        entryList(184).entryName = "姓89"
        entryList(184).entryName2 = "名173"
        entryList(184).entryNo = "2092186"
        entryList(185).entryName = "姓144"
        entryList(185).entryName2 = "名57"
        entryList(185).entryNo = "2092187"
        entryList(186).entryName = "姓145"
        entryList(186).entryName2 = "名150"
        entryList(186).entryNo = "2092188"
        entryList(187).entryName = "姓18"
        entryList(187).entryName2 = "名174"
        entryList(187).entryNo = "2092189"
        entryList(188).entryName = "姓146"
        entryList(188).entryName2 = "名175"
        entryList(188).entryNo = "2092190"
        entryList(189).entryName = "姓147"
        entryList(189).entryName2 = "名169"
        entryList(189).entryNo = "2092191"
        entryList(190).entryName = "姓148"
        entryList(190).entryName2 = "名176"
        entryList(190).entryNo = "2092192"
        entryList(191).entryName = "姓149"
        entryList(191).entryName2 = "名177"
        entryList(191).entryNo = "2092193"
        entryList(192).entryName = "姓150"
        entryList(192).entryName2 = "名178"
        entryList(192).entryNo = "2092194"
        entryList(193).entryName = "姓151"
        entryList(193).entryName2 = "名179"
        entryList(193).entryNo = "2092195"
        entryList(194).entryName = "姓123"
        entryList(194).entryName2 = "名180"
        entryList(194).entryNo = "2092196"
        entryList(195).entryName = "姓41"
        entryList(195).entryName2 = "名150"
        entryList(195).entryNo = "2092197"
        entryList(196).entryName = "姓152"
        entryList(196).entryName2 = "名181"
        entryList(196).entryNo = "2092198"
        entryList(197).entryName = "姓153"
        entryList(197).entryName2 = "名182"
        entryList(197).entryNo = "2092199"
        entryList(198).entryName = "姓154"
        entryList(198).entryName2 = "名183"
        entryList(198).entryNo = "2092200"
        entryList(199).entryName = "姓25"
        entryList(199).entryName2 = "名184"
        entryList(199).entryNo = "2092201"
        entryList(200).entryName = "姓155"
        entryList(200).entryName2 = "名185"
        entryList(200).entryNo = "2092202"
        entryList(201).entryName = "姓156"
        entryList(201).entryName2 = "名186"
        entryList(201).entryNo = "2092203"
        entryList(202).entryName = "姓25"
        entryList(202).entryName2 = "名73"
        entryList(202).entryNo = "2092204"
        entryList(203).entryName = "姓157"
        entryList(203).entryName2 = "名187"
        entryList(203).entryNo = "2102205"
        entryList(204).entryName = "姓158"
        entryList(204).entryName2 = "名188"
        entryList(204).entryNo = "2102206"
        entryList(205).entryName = "姓159"
        entryList(205).entryName2 = "名189"
        entryList(205).entryNo = "2102207"
        entryList(206).entryName = "姓123"
        entryList(206).entryName2 = "名6"
        entryList(206).entryNo = "2102208"
        entryList(207).entryName = "姓160"
        entryList(207).entryName2 = "名190"
        entryList(207).entryNo = "2102209"
        entryList(208).entryName = "姓138"
        entryList(208).entryName2 = "名191"
        entryList(208).entryNo = "2102210"
        entryList(209).entryName = "姓140"
        entryList(209).entryName2 = "名192"
        entryList(209).entryNo = "2102211"
        entryList(210).entryName = "姓161"
        entryList(210).entryName2 = "名193"
        entryList(210).entryNo = "2102212"
        entryList(211).entryName = "姓162"
        entryList(211).entryName2 = "名30"
        entryList(211).entryNo = "2102213"
        entryList(212).entryName = "姓163"
        entryList(212).entryName2 = "名194"
        entryList(212).entryNo = "2102214"
        entryList(213).entryName = "姓105"
        entryList(213).entryName2 = "名195"
        entryList(213).entryNo = "2102215"
        entryList(214).entryName = "姓164"
        entryList(214).entryName2 = "名188"
        entryList(214).entryNo = "2102216"
        entryList(215).entryName = "姓165"
        entryList(215).entryName2 = "名196"
        entryList(215).entryNo = "2102217"
        entryList(216).entryName = "姓166"
        entryList(216).entryName2 = "名197"
        entryList(216).entryNo = "2102218"
        entryList(217).entryName = "姓167"
        entryList(217).entryName2 = "名198"
        entryList(217).entryNo = "2102219"
        entryList(218).entryName = "姓95"
        entryList(218).entryName2 = "名199"
        entryList(218).entryNo = "2102220"
        entryList(219).entryName = "姓168"
        entryList(219).entryName2 = "名200"
        entryList(219).entryNo = "2102221"
        entryList(220).entryName = "姓169"
        entryList(220).entryName2 = "名201"
        entryList(220).entryNo = "2102222"
        entryList(221).entryName = "姓170"
        entryList(221).entryName2 = "名202"
        entryList(221).entryNo = "2102223"
        entryList(222).entryName = "姓94"
        entryList(222).entryName2 = "名203"
        entryList(222).entryNo = "2102224"
        entryList(223).entryName = "姓171"
        entryList(223).entryName2 = "名204"
        entryList(223).entryNo = "2102225"
        entryList(224).entryName = "姓172"
        entryList(224).entryName2 = "名205"
        entryList(224).entryNo = "2102226"
        entryList(225).entryName = "姓89"
        entryList(225).entryName2 = "名57"
        entryList(225).entryNo = "2102227"
        entryList(226).entryName = "姓89"
        entryList(226).entryName2 = "名206"
        entryList(226).entryNo = "2102228"
        entryList(227).entryName = "姓89"
        entryList(227).entryName2 = "名207"
        entryList(227).entryNo = "2102229"
        entryList(228).entryName = "姓18"
        entryList(228).entryName2 = "名208"
        entryList(228).entryNo = "2102230"
        entryList(229).entryName = "姓18"
        entryList(229).entryName2 = "名209"
        entryList(229).entryNo = "2102231"
        entryList(230).entryName = "姓173"
        entryList(230).entryName2 = "名210"
        entryList(230).entryNo = "2102232"
        entryList(231).entryName = "姓61"
        entryList(231).entryName2 = "名211"
        entryList(231).entryNo = "2102233"
        entryList(232).entryName = "姓174"
        entryList(232).entryName2 = "名212"
        entryList(232).entryNo = "2102234"
        entryList(233).entryName = "姓174"
        entryList(233).entryName2 = "名213"
        entryList(233).entryNo = "2102235"
        entryList(234).entryName = "姓43"
        entryList(234).entryName2 = "名214"
        entryList(234).entryNo = "2102236"
        entryList(235).entryName = "姓175"
        entryList(235).entryName2 = "名215"
        entryList(235).entryNo = "2102237"
        entryList(236).entryName = "姓176"
        entryList(236).entryName2 = "名216"
        entryList(236).entryNo = "2102238"
        entryList(237).entryName = "姓12"
        entryList(237).entryName2 = "名217"
        entryList(237).entryNo = "2102239"
        entryList(238).entryName = "姓6"
        entryList(238).entryName2 = "名218"
        entryList(238).entryNo = "2102240"
        entryList(239).entryName = "姓19"
        entryList(239).entryName2 = "名219"
        entryList(239).entryNo = "2102241"
        entryList(240).entryName = "姓177"
        entryList(240).entryName2 = "名220"
        entryList(240).entryNo = "2102242"
        entryList(241).entryName = "姓178"
        entryList(241).entryName2 = "名221"
        entryList(241).entryNo = "2102243"
        entryList(242).entryName = "姓179"
        entryList(242).entryName2 = "名222"
        entryList(242).entryNo = "2102244"
        entryList(243).entryName = "姓140"
        entryList(243).entryName2 = "名223"
        entryList(243).entryNo = "2102245"
        entryList(244).entryName = "姓180"
        entryList(244).entryName2 = "名224"
        entryList(244).entryNo = "2102246"
        entryList(245).entryName = "姓181"
        entryList(245).entryName2 = "名225"
        entryList(245).entryNo = "2102247"
        entryList(246).entryName = "姓182"
        entryList(246).entryName2 = "名226"
        entryList(246).entryNo = "2102248"
        entryList(247).entryName = "姓95"
        entryList(247).entryName2 = "名227"
        entryList(247).entryNo = "2102249"
        entryList(248).entryName = "姓137"
        entryList(248).entryName2 = "名228"
        entryList(248).entryNo = "2102250"
        entryList(249).entryName = "姓89"
        entryList(249).entryName2 = "名229"
        entryList(249).entryNo = "2102251"
        entryList(250).entryName = "姓89"
        entryList(250).entryName2 = "名230"
        entryList(250).entryNo = "2102252"
        entryList(251).entryName = "姓18"
        entryList(251).entryName2 = "名231"
        entryList(251).entryNo = "2102253"
        entryList(252).entryName = "姓183"
        entryList(252).entryName2 = "名173"
        entryList(252).entryNo = "2102254"
        entryList(253).entryName = "姓184"
        entryList(253).entryName2 = "名69"
        entryList(253).entryNo = "2102255"
        entryList(254).entryName = "姓25"
        entryList(254).entryName2 = "名232"
        entryList(254).entryNo = "2102256"
        entryList(255).entryName = "姓31"
        entryList(255).entryName2 = "名233"
        entryList(255).entryNo = "2102257"
        entryList(256).entryName = "姓185"
        entryList(256).entryName2 = "名234"
        entryList(256).entryNo = "2102258"
        entryList(257).entryName = "姓186"
        entryList(257).entryName2 = "名235"
        entryList(257).entryNo = "2102259"
        entryList(258).entryName = "姓187"
        entryList(258).entryName2 = "名236"
        entryList(258).entryNo = "2102260"
        entryList(259).entryName = "姓188"
        entryList(259).entryName2 = "名237"
        entryList(259).entryNo = "2102261"
        entryList(260).entryName = "姓189"
        entryList(260).entryName2 = "名238"
        entryList(260).entryNo = "2102262"
        entryList(261).entryName = "姓190"
        entryList(261).entryName2 = "名14"
        entryList(261).entryNo = "2102263"
        entryList(262).entryName = "姓77"
        entryList(262).entryName2 = "名239"
        entryList(262).entryNo = "2102264"
        entryList(263).entryName = "姓122"
        entryList(263).entryName2 = "名240"
        entryList(263).entryNo = "2102265"
        entryList(264).entryName = "姓6"
        entryList(264).entryName2 = "名241"
        entryList(264).entryNo = "2102266"
        entryList(265).entryName = "姓145"
        entryList(265).entryName2 = "名242"
        entryList(265).entryNo = "2102267"
        entryList(266).entryName = "姓191"
        entryList(266).entryName2 = "名243"
        entryList(266).entryNo = "2102268"
        entryList(267).entryName = "姓192"
        entryList(267).entryName2 = "名244"
        entryList(267).entryNo = "2102269"
        entryList(268).entryName = "姓193"
        entryList(268).entryName2 = "名41"
        entryList(268).entryNo = "2102270"
        entryList(269).entryName = "姓194"
        entryList(269).entryName2 = "名245"
        entryList(269).entryNo = "2102271"
        entryList(270).entryName = "姓95"
        entryList(270).entryName2 = "名246"
        entryList(270).entryNo = "2102272"
        entryList(271).entryName = "姓195"
        entryList(271).entryName2 = "名247"
        entryList(271).entryNo = "2102273"
        entryList(272).entryName = "姓196"
        entryList(272).entryName2 = "名248"
        entryList(272).entryNo = "2102274"
        entryList(273).entryName = "姓95"
        entryList(273).entryName2 = "名249"
        entryList(273).entryNo = "2102275"
        entryList(274).entryName = "姓197"
        entryList(274).entryName2 = "名250"
        entryList(274).entryNo = "2102276"
        entryList(275).entryName = "姓198"
        entryList(275).entryName2 = "名251"
        entryList(275).entryNo = "2102277"
        entryList(276).entryName = "姓199"
        entryList(276).entryName2 = "名252"
        entryList(276).entryNo = "2102278"
        entryList(277).entryName = "姓200"
        entryList(277).entryName2 = "名253"
        entryList(277).entryNo = "2102279"
        entryList(278).entryName = "姓201"
        entryList(278).entryName2 = "名254"
        entryList(278).entryNo = "2112280"
        entryList(279).entryName = "姓137"
        entryList(279).entryName2 = "名255"
        entryList(279).entryNo = "2112281"
        entryList(280).entryName = "姓202"
        entryList(280).entryName2 = "名256"
        entryList(280).entryNo = "2112282"
        entryList(281).entryName = "姓203"
        entryList(281).entryName2 = "名226"
        entryList(281).entryNo = "2112283"
        entryList(282).entryName = "姓133"
        entryList(282).entryName2 = "名257"
        entryList(282).entryNo = "2112284"
        entryList(283).entryName = "姓201"
        entryList(283).entryName2 = "名258"
        entryList(283).entryNo = "2112285"
        entryList(284).entryName = "姓140"
        entryList(284).entryName2 = "名259"
        entryList(284).entryNo = "2112286"
        entryList(285).entryName = "姓204"
        entryList(285).entryName2 = "名260"
        entryList(285).entryNo = "2112287"
        entryList(286).entryName = "姓205"
        entryList(286).entryName2 = "名261"
        entryList(286).entryNo = "2112288"
        entryList(287).entryName = "姓206"
        entryList(287).entryName2 = "名262"
        entryList(287).entryNo = "2112289"
        entryList(288).entryName = "姓207"
        entryList(288).entryName2 = "名263"
        entryList(288).entryNo = "2112290"
        entryList(289).entryName = "姓208"
        entryList(289).entryName2 = "名264"
        entryList(289).entryNo = "2112291"
        entryList(290).entryName = "姓209"
        entryList(290).entryName2 = "名265"
        entryList(290).entryNo = "2112292"
        entryList(291).entryName = "姓210"
        entryList(291).entryName2 = "名118"
        entryList(291).entryNo = "2112293"
        entryList(292).entryName = "姓211"
        entryList(292).entryName2 = "名266"
        entryList(292).entryNo = "2112294"
        entryList(293).entryName = "姓212"
        entryList(293).entryName2 = "名267"
        entryList(293).entryNo = "2112295"
        entryList(294).entryName = "姓213"
        entryList(294).entryName2 = "名268"
        entryList(294).entryNo = "2112296"
        entryList(295).entryName = "姓214"
        entryList(295).entryName2 = "名269"
        entryList(295).entryNo = "2112297"
        entryList(296).entryName = "姓39"
        entryList(296).entryName2 = "名270"
        entryList(296).entryNo = "2112298"
        entryList(297).entryName = "姓215"
        entryList(297).entryName2 = "名271"
        entryList(297).entryNo = "2112299"
        entryList(298).entryName = "姓216"
        entryList(298).entryName2 = "名272"
        entryList(298).entryNo = "2112300"
        entryList(299).entryName = "姓217"
        entryList(299).entryName2 = "名273"
        entryList(299).entryNo = "2112301"
        entryList(300).entryName = "姓218"
        entryList(300).entryName2 = "名274"
        entryList(300).entryNo = "2112302"
        entryList(301).entryName = "姓107"
        entryList(301).entryName2 = "名275"
        entryList(301).entryNo = "2112303"
        entryList(302).entryName = "姓214"
        entryList(302).entryName2 = "名276"
        entryList(302).entryNo = "2112304"
        entryList(303).entryName = "姓21"
        entryList(303).entryName2 = "名277"
        entryList(303).entryNo = "2112305"
        entryList(304).entryName = "姓219"
        entryList(304).entryName2 = "名278"
        entryList(304).entryNo = "2112306"
        entryList(305).entryName = "姓220"
        entryList(305).entryName2 = "名279"
        entryList(305).entryNo = "2112307"
        entryList(306).entryName = "姓221"
        entryList(306).entryName2 = "名40"
        entryList(306).entryNo = "2112308"
        entryList(307).entryName = "姓222"
        entryList(307).entryName2 = "名280"
        entryList(307).entryNo = "2112309"
        entryList(308).entryName = "姓223"
        entryList(308).entryName2 = "名281"
        entryList(308).entryNo = "2112310"
        entryList(309).entryName = "姓224"
        entryList(309).entryName2 = "名282"
        entryList(309).entryNo = "2112311"
        entryList(310).entryName = "姓225"
        entryList(310).entryName2 = "名283"
        entryList(310).entryNo = "2112312"
        entryList(311).entryName = "姓226"
        entryList(311).entryName2 = "名284"
        entryList(311).entryNo = "2112313"
        entryList(312).entryName = "姓227"
        entryList(312).entryName2 = "名285"
        entryList(312).entryNo = "2112314"
        entryList(313).entryName = "姓227"
        entryList(313).entryName2 = "名286"
        entryList(313).entryNo = "2112315"
        entryList(314).entryName = "姓228"
        entryList(314).entryName2 = "名222"
        entryList(314).entryNo = "2112316"
        entryList(315).entryName = "姓168"
        entryList(315).entryName2 = "名204"
        entryList(315).entryNo = "2112317"
        entryList(316).entryName = "姓228"
        entryList(316).entryName2 = "名287"
        entryList(316).entryNo = "2112318"
        entryList(317).entryName = "姓195"
        entryList(317).entryName2 = "名288"
        entryList(317).entryNo = "2112319"
        entryList(318).entryName = "姓229"
        entryList(318).entryName2 = "名289"
        entryList(318).entryNo = "2122320"
        entryList(319).entryName = "姓112"
        entryList(319).entryName2 = "名290"
        entryList(319).entryNo = "2122321"
        entryList(320).entryName = "姓230"
        entryList(320).entryName2 = "名291"
        entryList(320).entryNo = "2122322"
        entryList(321).entryName = "姓69"
        entryList(321).entryName2 = "名292"
        entryList(321).entryNo = "2122323"
        entryList(322).entryName = "姓48"
        entryList(322).entryName2 = "名293"
        entryList(322).entryNo = "2122324"
        entryList(323).entryName = "姓231"
        entryList(323).entryName2 = "名294"
        entryList(323).entryNo = "2122325"
        entryList(324).entryName = "姓232"
        entryList(324).entryName2 = "名295"
        entryList(324).entryNo = "2122326"
        entryList(325).entryName = "姓143"
        entryList(325).entryName2 = "名296"
        entryList(325).entryNo = "2122327"
        entryList(326).entryName = "姓233"
        entryList(326).entryName2 = "名297"
        entryList(326).entryNo = "2122328"
        entryList(327).entryName = "姓89"
        entryList(327).entryName2 = "名136"
        entryList(327).entryNo = "2122329"
        entryList(328).entryName = "姓89"
        entryList(328).entryName2 = "名283"
        entryList(328).entryNo = "2122330"
        entryList(329).entryName = "姓104"
        entryList(329).entryName2 = "名169"
        entryList(329).entryNo = "2122331"
        entryList(330).entryName = "姓234"
        entryList(330).entryName2 = "名298"
        entryList(330).entryNo = "2122332"
        entryList(331).entryName = "姓235"
        entryList(331).entryName2 = "名299"
        entryList(331).entryNo = "2122333"
        entryList(332).entryName = "姓14"
        entryList(332).entryName2 = "名145"
        entryList(332).entryNo = "2122334"
        entryList(333).entryName = "姓236"
        entryList(333).entryName2 = "名81"
        entryList(333).entryNo = "2122335"
        entryList(334).entryName = "姓237"
        entryList(334).entryName2 = "名300"
        entryList(334).entryNo = "2122336"
        entryList(335).entryName = "姓238"
        entryList(335).entryName2 = "名301"
        entryList(335).entryNo = "2122337"
        entryList(336).entryName = "姓239"
        entryList(336).entryName2 = "名302"
        entryList(336).entryNo = "2122338"
        entryList(337).entryName = "姓240"
        entryList(337).entryName2 = "名303"
        entryList(337).entryNo = "2122339"
        entryList(338).entryName = "姓137"
        entryList(338).entryName2 = "名304"
        entryList(338).entryNo = "1082340"
        entryList(339).entryName = "姓137"
        entryList(339).entryName2 = "名305"
        entryList(339).entryNo = "1082341"
        entryList(340).entryName = "姓241"
        entryList(340).entryName2 = "名306"
        entryList(340).entryNo = "3132342"
        entryList(341).entryName = "姓242"
        entryList(341).entryName2 = "名307"
        entryList(341).entryNo = "9992343"
        entryList(342).entryName = "姓70"
        entryList(342).entryName2 = "名308"
        entryList(342).entryNo = "3132344"
        entryList(343).entryName = "姓243"
        entryList(343).entryName2 = "名309"
        entryList(343).entryNo = "3132345"
        entryList(344).entryName = "姓90"
        entryList(344).entryName2 = "名177"
        entryList(344).entryNo = "3132346"
        entryList(345).entryName = "姓244"
        entryList(345).entryName2 = "名310"
        entryList(345).entryNo = "3132347"
        entryList(346).entryName = "姓245"
        entryList(346).entryName2 = "名311"
        entryList(346).entryNo = "3132348"
        entryList(347).entryName = "姓246"
        entryList(347).entryName2 = "名312"
        entryList(347).entryNo = "3132349"
        entryList(348).entryName = "姓247"
        entryList(348).entryName2 = "名313"
        entryList(348).entryNo = "3132350"
        entryList(349).entryName = "姓248"
        entryList(349).entryName2 = "名314"
        entryList(349).entryNo = "3132351"
        entryList(350).entryName = "姓140"
        entryList(350).entryName2 = "名315"
        entryList(350).entryNo = "3132352"
        entryList(351).entryName = "姓94"
        entryList(351).entryName2 = "名29"
        entryList(351).entryNo = "3132353"
        entryList(352).entryName = "姓249"
        entryList(352).entryName2 = "名316"
        entryList(352).entryNo = "3132354"
        entryList(353).entryName = "姓250"
        entryList(353).entryName2 = "名317"
        entryList(353).entryNo = "3132355"
        entryList(354).entryName = "姓251"
        entryList(354).entryName2 = "名318"
        entryList(354).entryNo = "3132356"
        entryList(355).entryName = "姓252"
        entryList(355).entryName2 = "名319"
        entryList(355).entryNo = "3132357"
        entryList(356).entryName = "姓253"
        entryList(356).entryName2 = "名55"
        entryList(356).entryNo = "3132358"
        entryList(357).entryName = "姓254"
        entryList(357).entryName2 = "名320"
        entryList(357).entryNo = "3132359"
        entryList(358).entryName = "姓255"
        entryList(358).entryName2 = "名321"
        entryList(358).entryNo = "3132360"
        entryList(359).entryName = "姓256"
        entryList(359).entryName2 = "名322"
        entryList(359).entryNo = "3142361"
        entryList(360).entryName = "姓228"
        entryList(360).entryName2 = "名279"
        entryList(360).entryNo = "3142362"
        entryList(361).entryName = "姓23"
        entryList(361).entryName2 = "名323"
        entryList(361).entryNo = "3142363"
        entryList(362).entryName = "姓257"
        entryList(362).entryName2 = "名324"
        entryList(362).entryNo = "3142364"
        entryList(363).entryName = "姓258"
        entryList(363).entryName2 = "名325"
        entryList(363).entryNo = "3142365"
        entryList(364).entryName = "姓35"
        entryList(364).entryName2 = "名326"
        entryList(364).entryNo = "3142366"
        entryList(365).entryName = "姓90"
        entryList(365).entryName2 = "名40"
        entryList(365).entryNo = "3142367"
        entryList(366).entryName = "姓259"
        entryList(366).entryName2 = "名327"
        entryList(366).entryNo = "3142368"
        entryList(367).entryName = "姓260"
        entryList(367).entryName2 = "名328"
        entryList(367).entryNo = "3142369"
        entryList(368).entryName = "姓261"
        entryList(368).entryName2 = "名329"
        entryList(368).entryNo = "3142370"
        entryList(369).entryName = "姓262"
        entryList(369).entryName2 = "名330"
        entryList(369).entryNo = "3142371"
        entryList(370).entryName = "姓263"
        entryList(370).entryName2 = "名331"
        entryList(370).entryNo = "3142372"
        entryList(371).entryName = "姓264"
        entryList(371).entryName2 = "名57"
        entryList(371).entryNo = "3142373"
        entryList(372).entryName = "姓187"
        entryList(372).entryName2 = "名332"
        entryList(372).entryNo = "3142374"
        entryList(373).entryName = "姓155"
        entryList(373).entryName2 = "名333"
        entryList(373).entryNo = "3142375"
        entryList(374).entryName = "姓265"
        entryList(374).entryName2 = "名334"
        entryList(374).entryNo = "3142376"
        entryList(375).entryName = "姓266"
        entryList(375).entryName2 = "名335"
        entryList(375).entryNo = "3142377"
        entryList(376).entryName = "姓70"
        entryList(376).entryName2 = "名336"
        entryList(376).entryNo = "3142378"
        entryList(377).entryName = "姓267"
        entryList(377).entryName2 = "名6"
        entryList(377).entryNo = "3142379"
        entryList(378).entryName = "姓268"
        entryList(378).entryName2 = "名30"
        entryList(378).entryNo = "3142380"
        entryList(379).entryName = "姓269"
        entryList(379).entryName2 = "名337"
        entryList(379).entryNo = "3142381"
        entryList(380).entryName = "姓270"
        entryList(380).entryName2 = "名338"
        entryList(380).entryNo = "3142382"
        entryList(381).entryName = "姓247"
        entryList(381).entryName2 = "名339"
        entryList(381).entryNo = "3142383"
        entryList(382).entryName = "姓124"
        entryList(382).entryName2 = "名340"
        entryList(382).entryNo = "3142384"
        entryList(383).entryName = "姓271"
        entryList(383).entryName2 = "名341"
        entryList(383).entryNo = "3142385"
        entryList(384).entryName = "姓160"
        entryList(384).entryName2 = "名342"
        entryList(384).entryNo = "3142386"
        entryList(385).entryName = "姓272"
        entryList(385).entryName2 = "名343"
        entryList(385).entryNo = "3142387"
        entryList(386).entryName = "姓18"
        entryList(386).entryName2 = "名29"
        entryList(386).entryNo = "3142388"
        entryList(387).entryName = "姓273"
        entryList(387).entryName2 = "名117"
        entryList(387).entryNo = "3142389"
        entryList(388).entryName = "姓48"
        entryList(388).entryName2 = "名344"
        entryList(388).entryNo = "3142390"
        entryList(389).entryName = "姓274"
        entryList(389).entryName2 = "名345"
        entryList(389).entryNo = "3142391"
        entryList(390).entryName = "姓275"
        entryList(390).entryName2 = "名346"
        entryList(390).entryNo = "3142392"
        entryList(391).entryName = "姓112"
        entryList(391).entryName2 = "名347"
        entryList(391).entryNo = "3142393"
        entryList(392).entryName = "姓276"
        entryList(392).entryName2 = "名348"
        entryList(392).entryNo = "3142394"
        entryList(393).entryName = "姓19"
        entryList(393).entryName2 = "名349"
        entryList(393).entryNo = "3142395"
        entryList(394).entryName = "姓277"
        entryList(394).entryName2 = "名350"
        entryList(394).entryNo = "3142396"
        entryList(395).entryName = "姓265"
        entryList(395).entryName2 = "名351"
        entryList(395).entryNo = "3142397"
        entryList(396).entryName = "姓18"
        entryList(396).entryName2 = "名352"
        entryList(396).entryNo = "3162398"
        entryList(397).entryName = "姓278"
        entryList(397).entryName2 = "名350"
        entryList(397).entryNo = "3162399"
        entryList(398).entryName = "姓279"
        entryList(398).entryName2 = "名353"
        entryList(398).entryNo = "3162400"
        entryList(399).entryName = "姓280"
        entryList(399).entryName2 = "名354"
        entryList(399).entryNo = "3162401"
        entryList(400).entryName = "姓18"
        entryList(400).entryName2 = "名355"
        entryList(400).entryNo = "3162402"
        entryList(401).entryName = "姓281"
        entryList(401).entryName2 = "名57"
        entryList(401).entryNo = "3162403"
        entryList(402).entryName = "姓247"
        entryList(402).entryName2 = "名356"
        entryList(402).entryNo = "3162404"
        entryList(403).entryName = "姓282"
        entryList(403).entryName2 = "名357"
        entryList(403).entryNo = "3162405"
        entryList(404).entryName = "姓283"
        entryList(404).entryName2 = "名358"
        entryList(404).entryNo = "3162406"
        entryList(405).entryName = "姓23"
        entryList(405).entryName2 = "名113"
        entryList(405).entryNo = "3162407"
        entryList(406).entryName = "姓218"
        entryList(406).entryName2 = "名359"
        entryList(406).entryNo = "3162408"
        entryList(407).entryName = "姓284"
        entryList(407).entryName2 = "名360"
        entryList(407).entryNo = "3162409"
        entryList(408).entryName = "姓285"
        entryList(408).entryName2 = "名361"
        entryList(408).entryNo = "3162410"
        entryList(409).entryName = "姓286"
        entryList(409).entryName2 = "名362"
        entryList(409).entryNo = "3162411"
        entryList(410).entryName = "姓287"
        entryList(410).entryName2 = "名363"
        entryList(410).entryNo = "3162412"
        entryList(411).entryName = "姓288"
        entryList(411).entryName2 = "名90"
        entryList(411).entryNo = "3162413"
        entryList(412).entryName = "姓211"
        entryList(412).entryName2 = "名364"
        entryList(412).entryNo = "3162414"
        entryList(413).entryName = "姓228"
        entryList(413).entryName2 = "名365"
        entryList(413).entryNo = "3162415"
        entryList(414).entryName = "姓267"
        entryList(414).entryName2 = "名366"
        entryList(414).entryNo = "3162416"
        entryList(415).entryName = "姓289"
        entryList(415).entryName2 = "名367"
        entryList(415).entryNo = "3162417"
        entryList(416).entryName = "姓290"
        entryList(416).entryName2 = "名368"
        entryList(416).entryNo = "3162418"
        entryList(417).entryName = "姓113"
        entryList(417).entryName2 = "名369"
        entryList(417).entryNo = "3162419"
        entryList(418).entryName = "姓291"
        entryList(418).entryName2 = "名370"
        entryList(418).entryNo = "3162420"
        entryList(419).entryName = "姓53"
        entryList(419).entryName2 = "名371"
        entryList(419).entryNo = "3162421"
        entryList(420).entryName = "姓53"
        entryList(420).entryName2 = "名372"
        entryList(420).entryNo = "3162422"
        entryList(421).entryName = "姓292"
        entryList(421).entryName2 = "名373"
        entryList(421).entryNo = "3162423"
        entryList(422).entryName = "姓143"
        entryList(422).entryName2 = "名69"
        entryList(422).entryNo = "3162424"
        entryList(423).entryName = "姓204"
        entryList(423).entryName2 = "名349"
        entryList(423).entryNo = "3162425"
        entryList(424).entryName = "姓140"
        entryList(424).entryName2 = "名374"
        entryList(424).entryNo = "3162426"
        entryList(425).entryName = "姓293"
        entryList(425).entryName2 = "名375"
        entryList(425).entryNo = "3162427"
        entryList(426).entryName = "姓294"
        entryList(426).entryName2 = "名376"
        entryList(426).entryNo = "3162428"
        entryList(427).entryName = "姓52"
        entryList(427).entryName2 = "名366"
        entryList(427).entryNo = "3162429"
        entryList(428).entryName = "姓295"
        entryList(428).entryName2 = "名128"
        entryList(428).entryNo = "3162430"
        entryList(429).entryName = "姓98"
        entryList(429).entryName2 = "名36"
        entryList(429).entryNo = "3162431"
        entryList(430).entryName = "姓195"
        entryList(430).entryName2 = "名377"
        entryList(430).entryNo = "3162432"
        entryList(431).entryName = "姓19"
        entryList(431).entryName2 = "名378"
        entryList(431).entryNo = "3162433"
        entryList(432).entryName = "姓296"
        entryList(432).entryName2 = "名379"
        entryList(432).entryNo = "3162434"
        entryList(433).entryName = "姓297"
        entryList(433).entryName2 = "名263"
        entryList(433).entryNo = "3162435"
        entryList(434).entryName = "姓95"
        entryList(434).entryName2 = "名380"
        entryList(434).entryNo = "3162436"
        entryList(435).entryName = "姓136"
        entryList(435).entryName2 = "名381"
        entryList(435).entryNo = "3162437"
        entryList(436).entryName = "姓298"
        entryList(436).entryName2 = "名382"
        entryList(436).entryNo = "3162438"
        entryList(437).entryName = "姓123"
        entryList(437).entryName2 = "名383"
        entryList(437).entryNo = "3162439"
        entryList(438).entryName = "姓299"
        entryList(438).entryName2 = "名384"
        entryList(438).entryNo = "3162440"
        entryList(439).entryName = "姓140"
        entryList(439).entryName2 = "名194"
        entryList(439).entryNo = "3162441"
        entryList(440).entryName = "姓265"
        entryList(440).entryName2 = "名385"
        entryList(440).entryNo = "3162442"
        entryList(441).entryName = "姓300"
        entryList(441).entryName2 = "名386"
        entryList(441).entryNo = "3162443"
        entryList(442).entryName = "姓293"
        entryList(442).entryName2 = "名387"
        entryList(442).entryNo = "3162444"
        entryList(443).entryName = "姓65"
        entryList(443).entryName2 = "名388"
        entryList(443).entryNo = "3162445"
        entryList(444).entryName = "姓301"
        entryList(444).entryName2 = "名389"
        entryList(444).entryNo = "3162446"
        entryList(445).entryName = "姓18"
        entryList(445).entryName2 = "名390"
        entryList(445).entryNo = "3162447"
        entryList(446).entryName = "姓18"
        entryList(446).entryName2 = "名391"
        entryList(446).entryNo = "3162448"
        entryList(447).entryName = "姓302"
        entryList(447).entryName2 = "名347"
        entryList(447).entryNo = "3162449"
        entryList(448).entryName = "姓303"
        entryList(448).entryName2 = "名392"
        entryList(448).entryNo = "3162450"
        entryList(449).entryName = "姓304"
        entryList(449).entryName2 = "名393"
        entryList(449).entryNo = "3162451"
        entryList(450).entryName = "姓295"
        entryList(450).entryName2 = "名370"
        entryList(450).entryNo = "3162452"
        entryList(451).entryName = "姓305"
        entryList(451).entryName2 = "名394"
        entryList(451).entryNo = "3162453"
        entryList(452).entryName = "姓306"
        entryList(452).entryName2 = "名395"
        entryList(452).entryNo = "3162454"
        entryList(453).entryName = "姓307"
        entryList(453).entryName2 = "名376"
        entryList(453).entryNo = "3162455"
        entryList(454).entryName = "姓6"
        entryList(454).entryName2 = "名396"
        entryList(454).entryNo = "3162456"
        entryList(455).entryName = "姓25"
        entryList(455).entryName2 = "名397"
        entryList(455).entryNo = "3162457"
        entryList(456).entryName = "姓88"
        entryList(456).entryName2 = "名398"
        entryList(456).entryNo = "3162458"
        entryList(457).entryName = "姓308"
        entryList(457).entryName2 = "名399"
        entryList(457).entryNo = "3162459"
        entryList(458).entryName = "姓123"
        entryList(458).entryName2 = "名400"
        entryList(458).entryNo = "3162460"
        entryList(459).entryName = "姓309"
        entryList(459).entryName2 = "名401"
        entryList(459).entryNo = "3162461"
        entryList(460).entryName = "姓310"
        entryList(460).entryName2 = "名402"
        entryList(460).entryNo = "3162462"
        entryList(461).entryName = "姓94"
        entryList(461).entryName2 = "名349"
        entryList(461).entryNo = "3162463"
        entryList(462).entryName = "姓18"
        entryList(462).entryName2 = "名403"
        entryList(462).entryNo = "3162464"
        entryList(463).entryName = "姓18"
        entryList(463).entryName2 = "名404"
        entryList(463).entryNo = "3162465"
        entryList(464).entryName = "姓311"
        entryList(464).entryName2 = "名181"
        entryList(464).entryNo = "3162466"
        entryList(465).entryName = "姓312"
        entryList(465).entryName2 = "名405"
        entryList(465).entryNo = "3162467"
        entryList(466).entryName = "姓313"
        entryList(466).entryName2 = "名406"
        entryList(466).entryNo = "3162468"
        entryList(467).entryName = "姓90"
        entryList(467).entryName2 = "名147"
        entryList(467).entryNo = "3162469"
        entryList(468).entryName = "姓88"
        entryList(468).entryName2 = "名407"
        entryList(468).entryNo = "3162470"
        entryList(469).entryName = "姓206"
        entryList(469).entryName2 = "名408"
        entryList(469).entryNo = "3162471"
        entryList(470).entryName = "姓133"
        entryList(470).entryName2 = "名409"
        entryList(470).entryNo = "3162472"
        entryList(471).entryName = "姓314"
        entryList(471).entryName2 = "名410"
        entryList(471).entryNo = "3162473"
        entryList(472).entryName = "姓315"
        entryList(472).entryName2 = "名411"
        entryList(472).entryNo = "3162474"
        entryList(473).entryName = "姓122"
        entryList(473).entryName2 = "名412"
        entryList(473).entryNo = "3162475"
        entryList(474).entryName = "姓18"
        entryList(474).entryName2 = "名35"
        entryList(474).entryNo = "3162476"
        entryList(475).entryName = "姓316"
        entryList(475).entryName2 = "名413"
        entryList(475).entryNo = "3162477"
        entryList(476).entryName = "姓317"
        entryList(476).entryName2 = "名414"
        entryList(476).entryNo = "3162478"
        entryList(477).entryName = "姓318"
        entryList(477).entryName2 = "名415"
        entryList(477).entryNo = "3162479"
        entryList(478).entryName = "姓281"
        entryList(478).entryName2 = "名416"
        entryList(478).entryNo = "3162480"
        entryList(479).entryName = "姓259"
        entryList(479).entryName2 = "名417"
        entryList(479).entryNo = "3162481"
        entryList(480).entryName = "姓222"
        entryList(480).entryName2 = "名418"
        entryList(480).entryNo = "3162482"
        entryList(481).entryName = "姓319"
        entryList(481).entryName2 = "名419"
        entryList(481).entryNo = "3162483"
        entryList(482).entryName = "姓136"
        entryList(482).entryName2 = "名420"
        entryList(482).entryNo = "3162484"
        entryList(483).entryName = "姓265"
        entryList(483).entryName2 = "名421"
        entryList(483).entryNo = "3162485"
        entryList(484).entryName = "姓320"
        entryList(484).entryName2 = "名422"
        entryList(484).entryNo = "3162486"
        entryList(485).entryName = "姓308"
        entryList(485).entryName2 = "名423"
        entryList(485).entryNo = "3162487"
        entryList(486).entryName = "姓83"
        entryList(486).entryName2 = "名424"
        entryList(486).entryNo = "1012488"
        entryList(487).entryName = "姓321"
        entryList(487).entryName2 = "名425"
        entryList(487).entryNo = "2122489"
        entryList(488).entryName = "姓90"
        entryList(488).entryName2 = "名426"
        entryList(488).entryNo = "2122490"
        entryList(489).entryName = "姓322"
        entryList(489).entryName2 = "名427"
        entryList(489).entryNo = "2122491"
        entryList(490).entryName = "姓323"
        entryList(490).entryName2 = "名428"
        entryList(490).entryNo = "2122492"

        ' Indexes 491 to 526 hold place names, with an empty entryName2 and an entryNo whose
        ' fourth character is S, unlike the all-digit numbers of the personal entries.
        entryList(491).entryName = "静岡県"
        entryList(491).entryName2 = ""
        entryList(491).entryNo = "000S001"
        entryList(492).entryName = "下田市"
        entryList(492).entryName2 = ""
        entryList(492).entryNo = "101S002"
        entryList(493).entryName = "東伊豆町"
        entryList(493).entryName2 = ""
        entryList(493).entryNo = "101S003"
        entryList(494).entryName = "河津町"
        entryList(494).entryName2 = ""
        entryList(494).entryNo = "101S004"
        entryList(495).entryName = "南伊豆町"
        entryList(495).entryName2 = ""
        entryList(495).entryNo = "101S005"
        entryList(496).entryName = "松崎町"
        entryList(496).entryName2 = ""
        entryList(496).entryNo = "101S006"
        entryList(497).entryName = "西伊豆町"
        entryList(497).entryName2 = ""
        entryList(497).entryNo = "101S007"
        entryList(498).entryName = "伊東市"
        entryList(498).entryName2 = ""
        entryList(498).entryNo = "102S008"
        entryList(499).entryName = "熱海市"
        entryList(499).entryName2 = ""
        entryList(499).entryNo = "103S009"
        entryList(500).entryName = "三島市"
        entryList(500).entryName2 = ""
        entryList(500).entryNo = "104S010"
        entryList(501).entryName = "伊豆市"
        entryList(501).entryName2 = ""
        entryList(501).entryNo = "104S011"
        entryList(502).entryName = "伊豆の国市"
        entryList(502).entryName2 = ""
        entryList(502).entryNo = "104S012"
        entryList(503).entryName = "函南町"
        entryList(503).entryName2 = ""
        entryList(503).entryNo = "104S013"
        entryList(504).entryName = "沼津市"
        entryList(504).entryName2 = ""
        entryList(504).entryNo = "105S014"
        entryList(505).entryName = "清水町"
        entryList(505).entryName2 = ""
        entryList(505).entryNo = "105S015"
        entryList(506).entryName = "長泉町"
        entryList(506).entryName2 = ""
        entryList(506).entryNo = "105S016"
        entryList(507).entryName = "裾野市"
        entryList(507).entryName2 = ""
        entryList(507).entryNo = "106S017"
        entryList(508).entryName = "御殿場市"
        entryList(508).entryName2 = ""
        entryList(508).entryNo = "107S018"
        entryList(509).entryName = "小山町"
        entryList(509).entryName2 = ""
        entryList(509).entryNo = "107S019"
        entryList(510).entryName = "富士宮市"
        entryList(510).entryName2 = ""
        entryList(510).entryNo = "108S020"
        entryList(511).entryName = "富士市"
        entryList(511).entryName2 = ""
        entryList(511).entryNo = "108S021"
        entryList(512).entryName = "静岡市"
        entryList(512).entryName2 = ""
        entryList(512).entryNo = "210S022"
        entryList(513).entryName = "島田市"
        entryList(513).entryName2 = ""
        entryList(513).entryNo = "211S023"
        entryList(514).entryName = "藤枝市"
        entryList(514).entryName2 = ""
        entryList(514).entryNo = "211S024"
        entryList(515).entryName = "焼津市"
        entryList(515).entryName2 = ""
        entryList(515).entryNo = "211S025"
        entryList(516).entryName = "川根本町"
        entryList(516).entryName2 = ""
        entryList(516).entryNo = "211S026"
        entryList(517).entryName = "牧之原市"
        entryList(517).entryName2 = ""
        entryList(517).entryNo = "212S027"
        entryList(518).entryName = "吉田町"
        entryList(518).entryName2 = ""
        entryList(518).entryNo = "212S028"
        entryList(519).entryName = "御前崎市"
        entryList(519).entryName2 = ""
        entryList(519).entryNo = "212S029"
        entryList(520).entryName = "菊川市"
        entryList(520).entryName2 = ""
        entryList(520).entryNo = "313S030"
        entryList(521).entryName = "掛川市"
        entryList(521).entryName2 = ""
        entryList(521).entryNo = "313S031"
        entryList(522).entryName = "磐田市"
        entryList(522).entryName2 = ""
        entryList(522).entryNo = "314S032"
        entryList(523).entryName = "袋井市"
        entryList(523).entryName2 = ""
        entryList(523).entryNo = "314S033"
        entryList(524).entryName = "森町"
        entryList(524).entryName2 = ""
        entryList(524).entryNo = "314S034"
        entryList(525).entryName = "浜松市"
        entryList(525).entryName2 = ""
        entryList(525).entryNo = "316S035"
        entryList(526).entryName = "湖西市"
        entryList(526).entryName2 = ""
        entryList(526).entryNo = "316S036"
        ' Indexes 529 to 572 follow here, and 527 and 528 are written last. Every assignment names
        ' its index, so the written order has no effect on the result.
        entryList(529).entryName = "姓239"
        entryList(529).entryName2 = "名429"
        entryList(529).entryNo = "3132493"
        entryList(530).entryName = "姓324"
        entryList(530).entryName2 = "名430"
        entryList(530).entryNo = "1082494"
        entryList(531).entryName = "姓88"
        entryList(531).entryName2 = "名431"
        entryList(531).entryNo = "3142495"
        entryList(532).entryName = "姓325"
        entryList(532).entryName2 = "名432"
        entryList(532).entryNo = "2112496"
        entryList(533).entryName = "姓1"
        entryList(533).entryName2 = "名433"
        entryList(533).entryNo = "2102497"
        entryList(534).entryName = "姓89"
        entryList(534).entryName2 = "名434"
        entryList(534).entryNo = "1072498"
        entryList(535).entryName = "姓326"
        entryList(535).entryName2 = "名435"
        entryList(535).entryNo = "3132499"
        entryList(536).entryName = "姓53"
        entryList(536).entryName2 = "名436"
        entryList(536).entryNo = "3132500"
        entryList(537).entryName = "姓18"
        entryList(537).entryName2 = "名330"
        entryList(537).entryNo = "3132501"
        entryList(538).entryName = "姓327"
        entryList(538).entryName2 = "名384"
        entryList(538).entryNo = "2092502"
        entryList(539).entryName = "姓328"
        entryList(539).entryName2 = "名437"
        entryList(539).entryNo = "2112503"
        entryList(540).entryName = "姓329"
        entryList(540).entryName2 = "名438"
        entryList(540).entryNo = "3162504"
        entryList(541).entryName = "姓138"
        entryList(541).entryName2 = "名365"
        entryList(541).entryNo = "1042505"
        entryList(542).entryName = "姓330"
        entryList(542).entryName2 = "名439"
        entryList(542).entryNo = "1032506"
        entryList(543).entryName = "姓331"
        entryList(543).entryName2 = "名196"
        entryList(543).entryNo = "3132507"
        entryList(544).entryName = "姓137"
        entryList(544).entryName2 = "名440"
        entryList(544).entryNo = "1082508"
        entryList(545).entryName = "姓178"
        entryList(545).entryName2 = "名441"
        entryList(545).entryNo = "2102509"
        entryList(546).entryName = "姓332"
        entryList(546).entryName2 = "名442"
        entryList(546).entryNo = "3162510"
        entryList(547).entryName = "姓206"
        entryList(547).entryName2 = "名443"
        entryList(547).entryNo = "2102511"
        entryList(548).entryName = "姓333"
        entryList(548).entryName2 = "名444"
        entryList(548).entryNo = "2122512"
        entryList(549).entryName = "姓91"
        entryList(549).entryName2 = "名101"
        entryList(549).entryNo = "1052513"
        entryList(550).entryName = "姓334"
        entryList(550).entryName2 = "名445"
        entryList(550).entryNo = "1042514"
        entryList(551).entryName = "姓335"
        entryList(551).entryName2 = "名446"
        entryList(551).entryNo = "3162515"
        entryList(552).entryName = "姓336"
        entryList(552).entryName2 = "名447"
        entryList(552).entryNo = "3142516"
        entryList(553).entryName = "姓18"
        entryList(553).entryName2 = "名448"
        entryList(553).entryNo = "2112517"
        entryList(554).entryName = "姓174"
        entryList(554).entryName2 = "名449"
        entryList(554).entryNo = "2092518"
        entryList(555).entryName = "姓337"
        entryList(555).entryName2 = "名450"
        entryList(555).entryNo = "3142519"
        entryList(556).entryName = "姓338"
        entryList(556).entryName2 = "名451"
        entryList(556).entryNo = "3142520"
        entryList(557).entryName = "姓339"
        entryList(557).entryName2 = "名452"
        entryList(557).entryNo = "3162521"
        entryList(558).entryName = "姓257"
        entryList(558).entryName2 = "名453"
        entryList(558).entryNo = "1042522"
        entryList(559).entryName = "姓228"
        entryList(559).entryName2 = "名6"
        entryList(559).entryNo = "2102523"
        entryList(560).entryName = "姓229"
        entryList(560).entryName2 = "名454"
        entryList(560).entryNo = "3162524"
        entryList(561).entryName = "姓140"
        entryList(561).entryName2 = "名455"
        entryList(561).entryNo = "2092525"
        entryList(562).entryName = "姓340"
        entryList(562).entryName2 = "名35"
        entryList(562).entryNo = "3162526"
        entryList(563).entryName = "姓95"
        entryList(563).entryName2 = "名456"
        entryList(563).entryNo = "1052527"
        entryList(564).entryName = "姓293"
        entryList(564).entryName2 = "名457"
        entryList(564).entryNo = "3162528"
        entryList(565).entryName = "姓123"
        entryList(565).entryName2 = "名458"
        entryList(565).entryNo = "2102529"
        entryList(566).entryName = "姓14"
        entryList(566).entryName2 = "名459"
        entryList(566).entryNo = "1032530"
        entryList(567).entryName = "姓211"
        entryList(567).entryName2 = "名460"
        entryList(567).entryNo = "3162531"
        entryList(568).entryName = "姓247"
        entryList(568).entryName2 = "名461"
        entryList(568).entryNo = "1022532"
        entryList(569).entryName = "姓60"
        entryList(569).entryName2 = "名462"
        entryList(569).entryNo = "3162533"
        entryList(570).entryName = "姓341"
        entryList(570).entryName2 = "名463"
        entryList(570).entryNo = "3162534"
        entryList(571).entryName = "姓342"
        entryList(571).entryName2 = "名464"
        entryList(571).entryNo = "3162535"
        entryList(572).entryName = "姓343"
        entryList(572).entryName2 = "名465"
        entryList(572).entryNo = "2102536"
        ' These two fill the gap and complete indexes 0 to 572. Index 573, the last slot of
        ' entryList(573), is never assigned, so all three of its fields stay Nothing.
        entryList(527).entryName = "姓344"
        entryList(527).entryName2 = "名466"
        entryList(527).entryNo = "0000998"
        entryList(528).entryName = "姓345"
        entryList(528).entryName2 = "名467"
        entryList(528).entryNo = "0000999"

    End Function

#Region "セクション"

    ''' <summary>
    ''' Holds plain text fields only. releaseGlobals replaces the shared kakubuINFO with a new
    ''' instance, which sets every field back to Nothing.
    ''' </summary>
    Public Structure KAKUBU_INFO

        Dim jibanName As String
        Dim jibanTxt As String
        Dim kisoName As String
        Dim suiName As String
        Dim suiTxt As String
        Dim yokoName As String
        Dim yokoTxt As String
        Dim yaneName As String
        Dim sonoName As String
        Dim sonoTxt1 As String
        Dim sonoTxt2 As String
        Dim sonoTxt3 As String
        Dim sonoTxt4 As String
        Dim sonoTxt5 As String
        Dim sonoTxt6 As String

    End Structure

    'Tinfo用
    Public Structure T_INFO

        Dim Name As String
        Dim Place As String
        Dim tYear As String
        Dim Wareki As String
        Dim Tiku As String
        Dim tMonth As String
        ''' <summary>
        ''' For ReportType 1, getMenseki_Data reads a second surface only when this equals 1.
        ''' </summary>
        Dim FlCnt As Int32
        Dim Siyou As Int32
        Dim TiikiZ As Decimal
        Dim Jiban As Int32
        Dim Keijou1 As Int32
        Dim Keijou2 As Int32
        Dim Keijou3 As Int32
        Dim SnowH As Decimal
        Dim SnowVal As Decimal
        Dim KonStc As Int32
        Dim Kiso As Int32
        Dim Yuka As Int32
        Dim Sindan As Int32
        Dim Keisan As Int32
        Dim Yane As Int32
        Dim Zoukai As Int32
        Dim ZoukaiYear As String
        Dim FlJudge As Boolean
        Dim Place2 As String

        ''' <summary>
        ''' Text forms of FlCnt, Siyou, Kiso and Yuka. Nothing in this module keeps them in step
        ''' with the numeric fields.
        ''' </summary>
        Dim strFlCnt As String
        Dim strSiyou As String
        Dim strKiso As String
        Dim strYuka As String

        Dim Bairitu As Int32

    End Structure

    '耐力要素用
    Public Structure NEED_T

        ''' <summary>
        ''' S1 and S2 are first set to the rectangle total by setMensekiDetail and then increased by
        ''' the triangle total in setTRMensekiDetail.
        ''' </summary>
        Dim S1 As Decimal '1面地震用面積
        Dim S2 As Decimal '2面地震用面積
        ''' <summary>
        ''' S1_ex and S2_ex are read from H30 and H73 and written back to the same cells by
        ''' setMenseki_Data. They stay 0 when those cells are blank.
        ''' </summary>
        Dim S1_ex As Decimal '1面地震用面積補正
        Dim S2_ex As Decimal '2面地震用面積補正

        Dim Res1 As Decimal '1面抵抗要素
        Dim Res2 As Decimal '2面抵抗要素

        '外壁
        Dim A1_ka As Decimal '1面外壁　短辺
        Dim A1_kb As Decimal '1面外壁　長辺
        Dim A1_ha As Decimal '1面外壁　短辺
        Dim A1_hb As Decimal '1面外壁　長辺

        Dim A1_all As Decimal '1面外壁　合計
        Dim A2_ka As Decimal '2面外壁　短辺
        Dim A2_kb As Decimal '2面外壁　長辺
        Dim A2_ha As Decimal '2面外壁　短辺
        Dim A2_hb As Decimal '2面外壁　長辺

        Dim A2_all As Decimal '2面外壁　合計

        '内壁
        Dim Res1_ka As Decimal '1面内壁　短辺
        Dim Res1_kb As Decimal '1面内壁　長辺
        Dim Res1_ha As Decimal '1面内壁　短辺
        Dim Res1_hb As Decimal '1面内壁　長辺

        Dim Res1_all As Decimal '1面内壁　合計
        Dim Res2_ka As Decimal '2面内壁　短辺
        Dim Res2_kb As Decimal '2面内壁　長辺
        Dim Res2_ha As Decimal '2面内壁　短辺
        Dim Res2_hb As Decimal '2面内壁　長辺

        Dim Res2_all As Decimal '2面内壁　合計

        Dim Qrm01 As Decimal
        Dim Qrm02 As Decimal

        ''' <summary>
        ''' Read from H31 through Val by getMenseki_Data, only when ReportType is 2.
        ''' </summary>
        Dim FukiS As Decimal

    End Structure

#End Region

#Region "診断"

    Public Structure SINDAN_INFO

        ''' <summary>
        ''' sindanDate and houkokuDate are Date values. They reach the sheet as culture-formatted
        ''' text through outSurface_Data.
        ''' </summary>
        Dim sindanDate As Date
        Dim sindanName As String
        ''' <summary>
        ''' outSurface_Data compares sindanNo with one fixed value to decide whether to blank three
        ''' cover-sheet cells.
        ''' </summary>
        Dim sindanNo As String

        ''' <summary>
        ''' Postcode, address, company and telephone, together with genchouName, genchouNo and
        ''' soudanNo1 below, are loaded by getIniDat by position in the INI file.
        ''' </summary>
        Dim sindanYuubin As String
        Dim sindanAddress As String
        Dim sindanCampany As String

        Dim genchouName As String
        Dim genchouNo As String
        Dim kenshuName As String
        Dim kenshuNo As String
        Dim sindanSonota As String
        Dim sindanTel As String

        Dim hokyoPlan As String '補強計画(100518)

        Dim houkokuDate As Date
        Dim chouName As String
        Dim soudanNo1 As String
        Dim nyuName As String
        Dim soudanNo2 As String

    End Structure

#End Region

    Public Structure ENTRY_LIST
        ''' <summary>
        ''' All three fields are strings set by setEntryList. entryName2 is empty for the place-name
        ''' entries.
        ''' </summary>
        Dim entryName As String
        Dim entryName2 As String
        Dim entryNo As String
    End Structure

#Region "程序"

    '間口
    Public Structure Houraku

        ''' <summary>
        ''' Start and end coordinates on both axes plus two pairs of widths. This module declares
        ''' HouInfo_1 and HouInfo_2 of this type but does not read or write their fields.
        ''' </summary>
        Dim xs As Decimal 'X始点
        Dim xe As Decimal
        Dim ys As Decimal
        Dim ye As Decimal
        Dim lxh As Decimal   '「有」面データx方向間口    直接入力したものをセット
        Dim lyh As Decimal
        Dim lxk As Decimal   '「無」Δ込x方向間口        計算したものをセット
        Dim lyk As Decimal

    End Structure

    '面積データ用
    Public Structure FLOOR_S

        ''' <summary>
        ''' One rectangle row from columns G to M, as read by setMensekiDetail. Its area is la × lb,
        ''' times 0.4 when bal is not empty.
        ''' </summary>
        Dim la As Decimal '短辺
        Dim lb As Decimal '長辺

        Dim lx As Decimal '間口ｘ方向
        Dim ly As Decimal '間口ｙ方向
        Dim lxe As Decimal '間口ｘ方向
        Dim lye As Decimal '間口ｙ方向

        ''' <summary>
        ''' Only whether bal is empty is tested; its text is shown in the grid unchanged.
        ''' </summary>
        Dim bal As String

    End Structure

    '面積データ用
    Public Structure FLOOR_TR

        ''' <summary>
        ''' The vertex coordinates are stored and shown in the grid, but the area uses only the side
        ''' lengths la, lb and lc through Heron's formula.
        ''' </summary>
        Dim x1 As Decimal
        Dim y1 As Decimal
        Dim x2 As Decimal
        Dim y2 As Decimal
        Dim x3 As Decimal
        Dim y3 As Decimal


        Dim la As Decimal
        Dim lb As Decimal
        Dim lc As Decimal

    End Structure

#End Region

#Region "ExcelTEST"

    ''' <summary>
    ''' 1 or 2. It selects whether getMenseki_Data takes the floor count from tINFO or tINFOS, and
    ''' whether FukiS is read.
    ''' </summary>
    Public ReportType As Int32
    Public excelSaveFL As Boolean
    Public tINFO As T_INFO
    'File関連 20100128 定数定義
    Public targetFileName As String = ""
    ''' <summary>
    ''' Built once from the executable's folder when the module is first used. SaveDataAsNew copies
    ''' this template to the name the user chooses.
    ''' </summary>
    Public srcFileName As String = Application.StartupPath & "\ORIGINAL_DET.xlt"
    Public printTemplateS As String = Application.StartupPath & "\OutImage_DET.xlt"
    Public drawTemplateS As String = Application.StartupPath & "\OutDraw.xlt"
    ''' <summary>
    ''' LotateLogFile rotates TraceLogPath into TraceLogBakPath at most once per day.
    ''' </summary>
    Public TraceLogPath As String = Application.StartupPath & "\Epdwa.log"
    Public TraceLogBakPath As String = Application.StartupPath & "\Epdwa_bak.log"

    '程序用
    Public tInfo_Jiban() As Decimal = {1D, 1D, 1.5D}
    Public tInfo_Keijou() As Decimal = {1.3D, 1.15D, 1D}
    Public tInfo_Yuka() As Decimal = {1D, 0.63D, 0.39D}
    Public tInfo_StrKeijou() As String = {"短辺の長さが4.0m未満", "短辺の長さが4.0m以上～6.0m未満", "短辺の長さが6.0m以上"}
    Public tinfo_StrKonStr() As String = {"１階が鉄骨造または鉄筋コンクリート造で、２階以上が木造", "全ての階が木造"}
    Public tInfo_Yane() As Int32 = {11, 15}
    Public tInfo_KonStr() As Decimal = {1.2D, 1D}
    Public tInfo_KisoStr() As String = {"健全な鉄筋コンクリート造の布基礎又はべた基礎", "ひび割れのある鉄筋コンクリート造の布基礎またはべた基礎、無筋コンクリート造の布基礎、柱脚に足固めを設け鉄筋コンクリート定盤に柱脚または足固め等を緊結した玉石基礎、軽微なひび割れのある無筋コンクリート造の基礎", "玉石、石積、ブロック基礎、ひび割れのある無筋コンクリート造の基礎など"}
    Public tInfo_SetsugoStr() As String = {"平12建告1460号に適合する仕様", "3kN以上", "3kN未満（構面の両端が通し柱の場合）", "3kN未満"}
    Public tInfo_KisoCode() As String = {"Ⅰ", "Ⅱ", "Ⅲ"}
    Public tInfo_YukaCode() As String = {"Ⅰ", "Ⅱ", "Ⅲ", "Ⅳ"}
    ''' <summary>
    ''' Ten marker strings: five growing runs of '*' and then five growing runs of '+'.
    ''' </summary>
    Public sindanOut() As String = {"*", "**", "***", "****", "*****", "+", "++", "+++", "++++", "+++++"}
    ''' <summary>
    ''' Shared area totals filled by the readers above and reset by releaseGlobals.
    ''' </summary>
    Public needTINFO As NEED_T

    ''' <summary>
    ''' getIniDat reads EPDWA_IniFile by line position, and getIniName reads EPDWA_NameFile as
    ''' key=value pairs filtered by key.
    ''' </summary>
    Public EPDWA_IniFile As String = Application.StartupPath & "\EPDWA.ini"
    Public EPDWA_NameFile As String = Application.StartupPath & "\NameList.ini"
    Public EPDWA_BuzaiFile As String = Application.StartupPath & "\BUZAI.ini"
    Public EPDWA_ShokenFile As String = Application.StartupPath & "\SHOKEN.ini"

    '間口文字
    Public HouInfo_1 As Houraku
    Public HouInfo_2 As Houraku

    '面積用
    Public flSINFO_1() As FLOOR_S
    ''' <summary>
    ''' flSINFO_1/2 hold the rectangle rows and flTRSINFO_1/2 the triangle rows for each surface.
    ''' setMenseki_Data treats flSINFO_1 = Nothing as "no data" and flSINFO_2 = Nothing as "no
    ''' second surface".
    ''' </summary>
    Public flSINFO_2() As FLOOR_S

    Public flTRSINFO_1() As FLOOR_TR
    Public flTRSINFO_2() As FLOOR_TR

    '面積DataGrid用DataSetとDataTable設定
    Public Sds01 As DataSet
    ''' <summary>
    ''' getMenseki_Data recreates these pairs on every read under the fixed names SGD1 and SGD2 (and
    ''' STRGD1 and STRGD2 below). They are the data behind the area grids.
    ''' </summary>
    Public Sdt01 As DataTable
    Public Sds02 As DataSet
    Public Sdt02 As DataTable

    Public STRds01 As DataSet
    Public STRdt01 As DataTable
    Public STRds02 As DataSet
    Public STRdt02 As DataTable

    '壁データX用DataSetとDataTable設定
    Public SWds_X1 As DataSet
    ''' <summary>
    ''' SWdv_X1 is the only DataView among these globals; releaseGlobals clears the X1 DataSet and
    ''' DataTable but not this view.
    ''' </summary>
    Public SWdt_X1 As DataTable
    Public SWdv_X1 As DataView

    Public SWds_Y1 As DataSet
    Public SWdt_Y1 As DataTable
    Public SWds_X2 As DataSet
    Public SWdt_X2 As DataTable
    Public SWds_Y2 As DataSet
    Public SWdt_Y2 As DataTable
    Public SWds_N1 As DataSet
    Public SWdt_N1 As DataTable

    Public SWds_N2 As DataSet
    Public SWdt_N2 As DataTable


    '2010.01.15 補強計画書用
    Public SCds_X1 As DataSet   '表３用：X方向
    Public SCdt_X1 As DataTable
    Public SCds_Y1 As DataSet   '表３用：Y方向
    Public SCdt_Y1 As DataTable
    Public SCds_X2 As DataSet   '表４用：X方向
    Public SCdt_X2 As DataTable
    Public SCds_Y2 As DataSet   '表４用：Y方向
    Public SCdt_Y2 As DataTable
    ''' <summary>
    ''' SBds and SBdt are declared here but are not reset by releaseGlobals.
    ''' </summary>
    Public SBds As DataSet  '補強計画表の壁データ
    Public SBdt As DataTable  '補強計画表の壁データ

    Public sindanINFO As SINDAN_INFO
    Public kakubuINFO As KAKUBU_INFO
    ''' <summary>
    ''' Declared with upper bound 573, so it has 574 slots (0 to 573). setEntryList fills 0 to 572,
    ''' and any index above 573 throws.
    ''' </summary>
    Public entryList(573) As ENTRY_LIST

#End Region

End Module
