' Copies wall, column and per-part data from module-level tables and a structure onto an Excel
' worksheet, with one function per kind of data, each returning True on success and False after
' logging an exception. The wall and column writers share one row layout: first-floor X data from
' row 5 and Y data from row 78, then, only when tINFOS.FlCnt is non-zero, second-floor X data from
' row 151 and Y data from row 224, each region 70 rows tall. Each region is cleared with
' clearOldCells before it is filled, and every value reaches the sheet through setDatatoCell. Wall
' tables with more than 70 rows continue in a second column block that starts back at the region's
' first row. The per-part writer puts sixteen values down one column starting at row 37.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports Microsoft.Vbe.Interop
Partial Module M_Seimitsu

    '構造体定義

#Region "壁耐力2次元入力情報出力関数"
    ''' <summary>
    ''' 壁耐力2次元入力情報をシート上に書き込みます
    ''' </summary>
    ''' <param name="xlSheet">シート</param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Private Function saveKabe_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        ' Works only when SWdt_X1 exists and has rows; otherwise no cell is touched and the
        ' function ends without a Return, so it yields the Boolean default False. Inside the Try,
        ' the first-floor general walls, the first-floor 腰壁・垂壁 and SWdt_N1 are always written,
        ' while the second-floor parts run only when tINFOS.FlCnt is non-zero.
        Dim i As Integer
        Dim k As Integer
        Dim l As Integer

        Dim ElmCntY As Integer
        Dim ColIdx As Integer

        Dim ElmXBaseCnt As Integer
        Dim ElmYBaseCnt As Integer

        ' ElmCntY is the first sheet row of the current region and also the offset that turns
        ' sheet row i back into a table row index (i - ElmCntY); it is reassigned before each
        ' section.
        ElmCntY = 5      '縦の部材カウント

        ' ColIdx is the first sheet column of the current column block, 14 for the first block and
        ' 62 after the wrap; k - ColIdx always gives the item index 0 to 45 whichever block is
        ' active.
        ColIdx = 14     'カラムインデックス

        If SWdt_X1 IsNot Nothing Then
            If SWdt_X1.Rows.Count <> 0 Then
                Try
                    '【一般部】
                    '初期化作成
                    clearOldCells(xlSheet, ElmCntY, 14, 74, 47)
                    ' Together the four calls cover rows 5 to 74, the visible columns 14-47 and
                    ' 62-95 of both blocks and the hidden columns 126-140, which takes in every
                    ' cell the loop below can write.
                    clearOldCells(xlSheet, ElmCntY, 62, 74, 95)
                    clearOldCells(xlSheet, ElmCntY, 126, 74, 134)
                    clearOldCells(xlSheet, ElmCntY, 135, 74, 140)

                    '行のインデックスは最初から
                    ElmYBaseCnt = ElmCntY

                    '前半な繰り返し
                    For i = ElmCntY To ElmCntY + SWdt_X1.Rows.Count - 1
                        ' l counts the hidden items already placed for this row, so 126 + l puts
                        ' them in consecutive columns; it starts again at 0 on every row.
                        l = 0
                        '最初の列のインデックス
                        ElmXBaseCnt = ColIdx
                        ' Each data row has 46 items (0 to 45). In either block, items 0-11 go to
                        ' the block's first 12 columns (14-25 or 62-73) and items 12-16 go to hidden
                        ' columns 126-130. Items 17-38 go to the next 22 columns (26-47 or 74-95),
                        ' and items 39-45 go to hidden columns 131-137, where setKabeDetail reads them.
                        For k = ColIdx To ColIdx + 45
                            ' Items 39-45 continue the hidden run after items 12-16: item 39
                            ' arrives with l = 5, since items 12-16 used l = 0 to 4, and lands in
                            ' column 131.
                            If (k - ColIdx) >= 39 Then
                                '非表示項目
                                If IsDBNull(SWdt_X1.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, 126 + l, SWdt_X1.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                ' l advances even when the item was DBNull, so a missing item
                                ' leaves its hidden cell unwritten instead of shifting later items
                                ' one column to the left.
                                l = l + 1
                            ElseIf ((k - ColIdx) >= 12 And (k - ColIdx) <= 16) Then
                                '非表示項目
                                If IsDBNull(SWdt_X1.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, 126 + l, SWdt_X1.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                l = l + 1
                            Else
                                ''nullはスキップ
                                If IsDBNull(SWdt_X1.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    ' ElmXBaseCnt moves one column to the right per visible item,
                                    ' and items 12-16 do not move it; in the first block item 11
                                    ' lands in column 25 and item 17 follows directly in column
                                    ' 26.
                                    setDatatoCell(xlSheet, ElmYBaseCnt, ElmXBaseCnt, SWdt_X1.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                ' Advances for DBNull items as well, so each visible item keeps a
                                ' fixed column.
                                ElmXBaseCnt = ElmXBaseCnt + 1
                            End If
                        Next
                        ' Moves to the next sheet row; the wrap check below may then pull it back
                        ' to the region's first row.
                        ElmYBaseCnt = ElmYBaseCnt + 1

                        ' True on the 70th data row (i = 74 when ElmCntY = 5). From the 71st row
                        ' on, data goes to the block at column 62, starting again at sheet row 5,
                        ' so table row 70 sits beside table row 0.
                        If (i = (ElmCntY + 69)) Then
                            ColIdx = 62       '2段目
                            ' The next row resets l to 0: the hidden columns 126-137 are shared with
                            ' the first block's row, as setKabeDetail reads them for both blocks.
                            l = 9 'LからP定義されているため
                            ' Only the sheet row is reset while i keeps counting, so the table
                            ' index i - ElmCntY stays correct after the wrap.
                            ElmYBaseCnt = ElmCntY
                        End If
                    Next

                    '【腰壁・垂壁部】
                    ElmCntY = 78      '縦の部材カウント

                    ' ColIdx is reset here, so a wrap in the general-wall section does not carry
                    ' into this one. The 腰壁・垂壁 section applies the same item mapping and wrap to
                    ' SWdt_Y1 in rows 78 to 147; with ElmCntY = 78 the wrap happens at i = 147.
                    ColIdx = 14     'カラムインデックス

                    '初期化作成
                    clearOldCells(xlSheet, ElmCntY, 14, 147, 47)
                    ' Same four column ranges as the general-wall clear, here for rows 78 to 147.
                    clearOldCells(xlSheet, ElmCntY, 62, 147, 95)
                    clearOldCells(xlSheet, ElmCntY, 126, 147, 134)
                    clearOldCells(xlSheet, ElmCntY, 135, 147, 140)

                    '行のインデックスは最初から
                    ElmYBaseCnt = ElmCntY

                    '前半な繰り返し
                    For i = ElmCntY To ElmCntY + SWdt_Y1.Rows.Count - 1
                        l = 0
                        '最初の列のインデックス
                        ElmXBaseCnt = ColIdx
                        For k = ColIdx To ColIdx + 45
                            If (k - ColIdx) >= 39 Then
                                '非表示項目
                                If IsDBNull(SWdt_Y1.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, 126 + l, SWdt_Y1.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                l = l + 1
                            ElseIf ((k - ColIdx) >= 12 And (k - ColIdx) <= 16) Then
                                '非表示項目
                                If IsDBNull(SWdt_Y1.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, 126 + l, SWdt_Y1.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                l = l + 1
                            Else
                                ''nullはスキップ
                                If IsDBNull(SWdt_Y1.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, ElmXBaseCnt, SWdt_Y1.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                ElmXBaseCnt = ElmXBaseCnt + 1
                            End If
                        Next
                        ElmYBaseCnt = ElmYBaseCnt + 1

                        If (i = (ElmCntY + 69)) Then
                            ColIdx = 62       '2段目
                            l = 9 'LからP定義されているため
                            ElmYBaseCnt = ElmCntY
                        End If
                    Next

                    ElmCntY = 5      '縦の部材カウント
                    ' SWdt_N1 is copied as-is from row 5, column 110, with one sheet column per
                    ' table column and no 70-row wrap; the clear below covers rows 5 to 34 and
                    ' columns 110 to 121.
                    ColIdx = 110     'カラムインデックス

                    '初期化
                    clearOldCells(xlSheet, ElmCntY, 110, 34, 121)
                    ElmYBaseCnt = ElmCntY
                    For i = ElmCntY To ElmCntY + SWdt_N1.Rows.Count - 1
                        For k = ColIdx To ColIdx + SWdt_N1.Columns.Count - 1
                            ' Unlike the wall items, values go to setDatatoCell without a DBNull
                            ' check, and the number of columns comes from the table itself rather
                            ' than being fixed at 46.
                            setDatatoCell(xlSheet, ElmYBaseCnt, k, SWdt_N1.Rows(i - ElmCntY)(k - ColIdx), False)
                        Next
                        ElmYBaseCnt = ElmYBaseCnt + 1
                    Next

                    '2階の出力があるかどうか
                    If tINFOS.FlCnt = 0 Then
                        ' Without a second floor the function returns here, so the second-floor
                        ' regions and the SWdt_N2 area are neither cleared nor written and keep
                        ' their earlier contents.
                        Return True
                    End If

                    '2階出力
                    '【一般部】
                    ElmCntY = 151      '縦の部材カウント

                    ' Second-floor general walls use rows 151 to 220 with the same column layout;
                    ' the clear ranges are computed as ElmCntY + 69, giving 220, and the wrap to
                    ' column 62 happens at i = 220.
                    ColIdx = 14     'カラムインデックス

                    '初期化作成
                    clearOldCells(xlSheet, ElmCntY, 14, (ElmCntY + 69), 47)
                    clearOldCells(xlSheet, ElmCntY, 62, (ElmCntY + 69), 95)
                    clearOldCells(xlSheet, ElmCntY, 126, (ElmCntY + 69), 134)
                    clearOldCells(xlSheet, ElmCntY, 135, (ElmCntY + 69), 140)

                    '行のインデックスは最初から
                    ElmYBaseCnt = ElmCntY

                    '前半な繰り返し
                    For i = ElmCntY To ElmCntY + SWdt_X2.Rows.Count - 1
                        l = 0
                        '最初の列のインデックス
                        ElmXBaseCnt = ColIdx
                        For k = ColIdx To ColIdx + 45
                            If (k - ColIdx) >= 39 Then
                                '非表示項目
                                If IsDBNull(SWdt_X2.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, 126 + l, SWdt_X2.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                l = l + 1
                            ElseIf ((k - ColIdx) >= 12 And (k - ColIdx) <= 16) Then
                                '非表示項目
                                If IsDBNull(SWdt_X2.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, 126 + l, SWdt_X2.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                l = l + 1
                            Else
                                ''nullはスキップ
                                If IsDBNull(SWdt_X2.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, ElmXBaseCnt, SWdt_X2.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                ElmXBaseCnt = ElmXBaseCnt + 1
                            End If
                        Next
                        ElmYBaseCnt = ElmYBaseCnt + 1

                        If (i = (ElmCntY + 69)) Then
                            ColIdx = 62       '2段目
                            l = 9 'LからP定義されているため
                            ElmYBaseCnt = ElmCntY
                        End If
                    Next

                    '【腰壁・垂壁部】
                    ElmCntY = 224     '縦の部材カウント

                    ' Second-floor 腰壁・垂壁 use rows 224 to 293, are cleared over that range, and
                    ' wrap at i = 293.
                    ColIdx = 14     'カラムインデックス

                    '初期化作成
                    clearOldCells(xlSheet, ElmCntY, 14, (ElmCntY + 69), 47)
                    clearOldCells(xlSheet, ElmCntY, 62, (ElmCntY + 69), 95)
                    clearOldCells(xlSheet, ElmCntY, 126, (ElmCntY + 69), 134)
                    clearOldCells(xlSheet, ElmCntY, 135, (ElmCntY + 69), 140)

                    '行のインデックスは最初から
                    ElmYBaseCnt = ElmCntY

                    '前半な繰り返し
                    For i = ElmCntY To ElmCntY + SWdt_Y2.Rows.Count - 1
                        l = 0
                        '最初の列のインデックス
                        ElmXBaseCnt = ColIdx
                        For k = ColIdx To ColIdx + 45
                            If (k - ColIdx) >= 39 Then
                                '非表示項目
                                If IsDBNull(SWdt_Y2.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, 126 + l, SWdt_Y2.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                l = l + 1
                            ElseIf ((k - ColIdx) >= 12 And (k - ColIdx) <= 16) Then
                                '非表示項目
                                If IsDBNull(SWdt_Y2.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, 126 + l, SWdt_Y2.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                l = l + 1
                            Else
                                ''nullはスキップ
                                If IsDBNull(SWdt_Y2.Rows(i - ElmCntY)(k - ColIdx)) = False Then
                                    setDatatoCell(xlSheet, ElmYBaseCnt, ElmXBaseCnt, SWdt_Y2.Rows(i - ElmCntY)(k - ColIdx), False)
                                End If
                                ElmXBaseCnt = ElmXBaseCnt + 1
                            End If
                        Next
                        ElmYBaseCnt = ElmYBaseCnt + 1

                        If (i = (ElmCntY + 69)) Then
                            ColIdx = 62       '2段目
                            l = 9   'LからP定義されているため
                            ElmYBaseCnt = ElmCntY
                        End If
                    Next

                    ElmCntY = 78        '縦の部材カウント
                    ' SWdt_N2 goes to the same columns from 110 as SWdt_N1, but starting at row
                    ' 78, with rows 78 to 107 and columns 110 to 121 cleared first.
                    ColIdx = 110     'カラムインデックス

                    '初期化
                    clearOldCells(xlSheet, ElmCntY, 110, 107, 121)
                    ElmYBaseCnt = ElmCntY
                    For i = ElmCntY To ElmCntY + SWdt_N2.Rows.Count - 1
                        For k = ColIdx To ColIdx + SWdt_N2.Columns.Count - 1
                            setDatatoCell(xlSheet, ElmYBaseCnt, k, SWdt_N2.Rows(i - ElmCntY)(k - ColIdx), False)
                        Next
                        ElmYBaseCnt = ElmYBaseCnt + 1
                    Next
                Catch ex As Exception
                    ' Any exception in the Try is logged and reported as False; cells written
                    ' before the failure are left on the sheet as they are.
                    C_Trace.LogOut("ER", "壁耐力情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
                    Return False
                End Try
                ' Reached only after the second-floor part has run, because the single-floor case
                ' already returned True.
                Return True
            End If
        End If
    End Function
#End Region
#Region "柱耐力2次元入力情報出力関数"
    ''' <summary>
    ''' 柱耐力2次元入力情報をシート上に書き込みます
    ''' </summary>
    ''' <param name="xlSheet">シート</param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Private Function saveHashira_Data(ByVal xlSheet As Excel.Worksheet) As Boolean

        ' Writes eight chosen items from each row of the column-strength tables across sheet
        ' columns 53 to 60, using the same four regions as the wall writer. It runs only when
        ' SCdt_X1 exists and has rows; otherwise it ends without a Return and yields False.
        Dim i As Integer

        Dim YBaseCnt As Integer

        Dim ElmCntY As Integer

        YBaseCnt = 14

        ElmCntY = 5

        If SCdt_X1 IsNot Nothing Then
            If SCdt_X1.Rows.Count <> 0 Then
                Try
                    '初期化
                    clearOldCells(xlSheet, ElmCntY, 53, (ElmCntY + 69), 60)

                    ' One sheet row per table row, with no wrap to a second block; the table row
                    ' is i - ElmCntY, and there is no DBNull check, so every chosen item is passed
                    ' to setDatatoCell.
                    For i = ElmCntY To ElmCntY + SCdt_X1.Rows.Count - 1
                        setDatatoCell(xlSheet, i, 53, SCdt_X1.Rows(i - ElmCntY).Item(0), False)
                        setDatatoCell(xlSheet, i, 54, SCdt_X1.Rows(i - ElmCntY).Item(1), False)
                        setDatatoCell(xlSheet, i, 55, SCdt_X1.Rows(i - ElmCntY).Item(2), False)
                        ' Item 14 goes to column 56, ahead of items 10 to 13, which follow in
                        ' columns 57 to 60; items 3 to 9 are not written.
                        setDatatoCell(xlSheet, i, 56, SCdt_X1.Rows(i - ElmCntY).Item(14), False)
                        setDatatoCell(xlSheet, i, 57, SCdt_X1.Rows(i - ElmCntY).Item(10), False)
                        setDatatoCell(xlSheet, i, 58, SCdt_X1.Rows(i - ElmCntY).Item(11), False)
                        setDatatoCell(xlSheet, i, 59, SCdt_X1.Rows(i - ElmCntY).Item(12), False)
                        setDatatoCell(xlSheet, i, 60, SCdt_X1.Rows(i - ElmCntY).Item(13), False)
                    Next

                    ' Y-direction rows start at 78, and rows 78 to 147 of columns 53-60 are
                    ' cleared before they are written.
                    ElmCntY = 78

                    '初期化
                    clearOldCells(xlSheet, ElmCntY, 53, (ElmCntY + 69), 60)

                    For i = ElmCntY To ElmCntY + SCdt_Y1.Rows.Count - 1
                        setDatatoCell(xlSheet, i, 53, SCdt_Y1.Rows(i - ElmCntY).Item(0), False)
                        setDatatoCell(xlSheet, i, 54, SCdt_Y1.Rows(i - ElmCntY).Item(1), False)
                        setDatatoCell(xlSheet, i, 55, SCdt_Y1.Rows(i - ElmCntY).Item(2), False)
                        setDatatoCell(xlSheet, i, 56, SCdt_Y1.Rows(i - ElmCntY).Item(14), False)
                        setDatatoCell(xlSheet, i, 57, SCdt_Y1.Rows(i - ElmCntY).Item(10), False)
                        setDatatoCell(xlSheet, i, 58, SCdt_Y1.Rows(i - ElmCntY).Item(11), False)
                        setDatatoCell(xlSheet, i, 59, SCdt_Y1.Rows(i - ElmCntY).Item(12), False)
                        setDatatoCell(xlSheet, i, 60, SCdt_Y1.Rows(i - ElmCntY).Item(13), False)
                    Next

                    '2階の出力があるかどうか
                    If tINFOS.FlCnt = 0 Then
                        ' Same early exit as the wall writer: with FlCnt = 0 the second-floor rows
                        ' from 151 and from 224 keep whatever they held.
                        Return True
                    End If

                    '2階分
                    ElmCntY = 151

                    '初期化
                    clearOldCells(xlSheet, ElmCntY, 53, (ElmCntY + 69), 60)

                    For i = ElmCntY To ElmCntY + SCdt_X2.Rows.Count - 1
                        setDatatoCell(xlSheet, i, 53, SCdt_X2.Rows(i - ElmCntY).Item(0), False)
                        setDatatoCell(xlSheet, i, 54, SCdt_X2.Rows(i - ElmCntY).Item(1), False)
                        setDatatoCell(xlSheet, i, 55, SCdt_X2.Rows(i - ElmCntY).Item(2), False)
                        setDatatoCell(xlSheet, i, 56, SCdt_X2.Rows(i - ElmCntY).Item(14), False)
                        setDatatoCell(xlSheet, i, 57, SCdt_X2.Rows(i - ElmCntY).Item(10), False)
                        setDatatoCell(xlSheet, i, 58, SCdt_X2.Rows(i - ElmCntY).Item(11), False)
                        setDatatoCell(xlSheet, i, 59, SCdt_X2.Rows(i - ElmCntY).Item(12), False)
                        setDatatoCell(xlSheet, i, 60, SCdt_X2.Rows(i - ElmCntY).Item(13), False)
                    Next

                    ' Second-floor Y-direction rows start at 224, matching the wall writer's
                    ' layout.
                    ElmCntY = 224

                    '初期化
                    clearOldCells(xlSheet, ElmCntY, 53, (ElmCntY + 69), 60)

                    For i = ElmCntY To ElmCntY + SCdt_Y2.Rows.Count - 1
                        setDatatoCell(xlSheet, i, 53, SCdt_Y2.Rows(i - ElmCntY).Item(0), False)
                        setDatatoCell(xlSheet, i, 54, SCdt_Y2.Rows(i - ElmCntY).Item(1), False)
                        setDatatoCell(xlSheet, i, 55, SCdt_Y2.Rows(i - ElmCntY).Item(2), False)
                        setDatatoCell(xlSheet, i, 56, SCdt_Y2.Rows(i - ElmCntY).Item(14), False)
                        setDatatoCell(xlSheet, i, 57, SCdt_Y2.Rows(i - ElmCntY).Item(10), False)
                        setDatatoCell(xlSheet, i, 58, SCdt_Y2.Rows(i - ElmCntY).Item(11), False)
                        setDatatoCell(xlSheet, i, 59, SCdt_Y2.Rows(i - ElmCntY).Item(12), False)
                        setDatatoCell(xlSheet, i, 60, SCdt_Y2.Rows(i - ElmCntY).Item(13), False)
                    Next

                Catch ex As Exception
                    ' Logged and reported as False; rows already written are not rolled back.
                    C_Trace.LogOut("ER", "柱耐力情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
                    Return False
                End Try
                Return True
            End If
        End If
    End Function
#End Region
#Region "部材情報出力関数"
    ''' <summary>
    ''' 部材情報をシート上に書き込みます
    ''' </summary>
    ''' <param name="xlSheet">シート</param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Private Function saveKakubu_Data(ByVal xlSheet As Excel.Worksheet) As Boolean

        Dim YBaseCnt As Integer
        Dim XBaseCnt As Integer
        ' XBaseCnt 5 is the single target column and YBaseCnt 37 the first row; each field goes
        ' one row lower, so the sixteen writes fill rows 37 to 52.
        YBaseCnt = 37
        XBaseCnt = 5

        Try
            setDatatoCell(xlSheet, YBaseCnt, XBaseCnt, kakubuINFO.jibanName, False)
            setDatatoCell(xlSheet, YBaseCnt + 1, XBaseCnt, kakubuINFO.jibanTxt, False)
            ' jibanName is written here a second time, so rows 37 and 39 hold the same value.
            setDatatoCell(xlSheet, YBaseCnt + 2, XBaseCnt, kakubuINFO.jibanName, False)
            setDatatoCell(xlSheet, YBaseCnt + 3, XBaseCnt, kakubuINFO.kisoName, False)
            setDatatoCell(xlSheet, YBaseCnt + 4, XBaseCnt, kakubuINFO.suiName, False)
            setDatatoCell(xlSheet, YBaseCnt + 5, XBaseCnt, kakubuINFO.suiTxt, False)
            setDatatoCell(xlSheet, YBaseCnt + 6, XBaseCnt, kakubuINFO.yokoName, False)
            setDatatoCell(xlSheet, YBaseCnt + 7, XBaseCnt, kakubuINFO.yaneName, False)
            setDatatoCell(xlSheet, YBaseCnt + 8, XBaseCnt, kakubuINFO.sonoName, False)
            setDatatoCell(xlSheet, YBaseCnt + 9, XBaseCnt, kakubuINFO.yokoTxt, False)
            setDatatoCell(xlSheet, YBaseCnt + 10, XBaseCnt, kakubuINFO.sonoTxt1, False)
            setDatatoCell(xlSheet, YBaseCnt + 11, XBaseCnt, kakubuINFO.sonoTxt2, False)
            setDatatoCell(xlSheet, YBaseCnt + 12, XBaseCnt, kakubuINFO.sonoTxt3, False)
            setDatatoCell(xlSheet, YBaseCnt + 13, XBaseCnt, kakubuINFO.sonoTxt4, False)
            setDatatoCell(xlSheet, YBaseCnt + 14, XBaseCnt, kakubuINFO.sonoTxt5, False)
            setDatatoCell(xlSheet, YBaseCnt + 15, XBaseCnt, kakubuINFO.sonoTxt6, False)

        Catch ex As Exception
            ' Nothing is cleared beforehand and no table is checked first, so this function
            ' returns False only when one of the writes throws.
            C_Trace.LogOut("ER", "各部の情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True
    End Function
#End Region

End Module
