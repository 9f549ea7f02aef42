' Moves building data between Excel worksheets and the program's shared state at fixed cell
' positions. One routine reads column rows from a sheet into a DataTable, filling part of each row
' from M_List.hashiraList. Another reads a block of text cells into M_Common.kakubuINFO. Two
' others write tINFOS, M_Common.sindanINFO and the area arrays back to sheets. Every read and
' write goes through M_Common.getDatatoCell or setDatatoCell with hard-coded row and column
' numbers, so any change to the workbook layout must be matched here. setHashiraDetail relies on
' the exact column names that setCSeiDt creates.
Imports System.Data.OleDb
Imports System.Windows.Forms


Partial Module M_Seimitsu


    ''' <summary>
    ''' Reads at most 70 rows, from stRow to stRow+69, in sheet columns 53 to 60, and appends one
    ''' DataRow per sheet row to dt. It stops at the first row whose column 53 is empty. For
    ''' example, with stRow 10 it scans rows 10 to 79. dt is filled in place, so the caller reads
    ''' its results from the table.
    ''' </summary>
    Private Function setHashiraDetail(ByVal dt As System.Data.DataTable, ByVal stRow As Integer, ByVal xlSheet As Excel.Worksheet) As Object
        Dim dr As System.Data.DataRow
        Dim col As Integer = 53
        ' Must run before any row is built, because every assignment below uses these column
        ' names. If dt already has the columns, setCSeiDt shows an error and no column is added.
        Call setCSeiDt(dt)
        Dim idx, row As Integer
        For row = stRow To stRow + 69
            ' An empty Cno cell is the end-of-list marker, so nothing after a gap in column 53 is
            ' read.
            If M_Common.getDatatoCell(xlSheet, row, col) = "" Then
                Exit For
            End If
            dr = dt.NewRow()
            dr("Cno") = M_Common.getDatatoCell(xlSheet, row, col)
            ' Coordinates pass through M_Calc.ketaMake with 3, while CP and CS below use 2.
            dr("Cx") = M_Calc.ketaMake(M_Common.getDatatoCell(xlSheet, row, col + 1), 3)
            dr("Cy") = M_Calc.ketaMake(M_Common.getDatatoCell(xlSheet, row, col + 2), 3)
            ' Column 56 holds an index into M_List.hashiraList. Val turns "3" into 3, and
            ' non-numeric text into 0, so bad text falls back to entry 0 rather than failing here.
            ' An index beyond the list still throws.
            idx = CInt(Val(M_Common.getDatatoCell(xlSheet, row, col + 3)))
            ' These seven fields come from the hashiraList entry and not from the sheet, so they
            ' change when that list changes.
            dr("Code") = M_List.hashiraList(idx).Code
            dr("Zai") = M_List.hashiraList(idx).Zai
            dr("Kei") = M_List.hashiraList(idx).Shoukei
            dr("Lw") = M_List.hashiraList(idx).Leng
            dr("Pw") = M_List.hashiraList(idx).W_P
            dr("baseP") = M_List.hashiraList(idx).C_P
            dr("baseS") = M_List.hashiraList(idx).C_S
            dr("cdw") = M_Common.getDatatoCell(xlSheet, row, col + 4)
            dr("CP") = M_Calc.ketaMake(M_Common.getDatatoCell(xlSheet, row, col + 5), 2)
            dr("CS") = M_Calc.ketaMake(M_Common.getDatatoCell(xlSheet, row, col + 6), 2)
            dr("rekkaIdx") = M_Common.getDatatoCell(xlSheet, row, col + 7)
            ' The raw column 56 text is also kept, so the chosen list entry can be traced back
            ' later.
            dr("codeIdx") = M_Common.getDatatoCell(xlSheet, row, col + 3)
            dt.Rows.Add(dr)
        Next
    End Function

    ''' <summary>
    ''' Adds the 15 string columns that setHashiraDetail fills by name. Every column is String, so
    ''' numeric values such as Cx and CP are stored as text.
    ''' </summary>
    Public Function setCSeiDt(ByVal dt As System.Data.DataTable) As Object
        Try
            dt.Columns.Add("Cno", System.Type.GetType("System.String"))
            dt.Columns.Add("Cx", System.Type.GetType("System.String"))
            dt.Columns.Add("Cy", System.Type.GetType("System.String"))
            dt.Columns.Add("Code", System.Type.GetType("System.String"))
            dt.Columns.Add("Zai", System.Type.GetType("System.String"))
            dt.Columns.Add("Kei", System.Type.GetType("System.String"))
            dt.Columns.Add("Lw", System.Type.GetType("System.String"))
            dt.Columns.Add("Pw", System.Type.GetType("System.String"))
            dt.Columns.Add("baseP", System.Type.GetType("System.String"))
            dt.Columns.Add("baseS", System.Type.GetType("System.String"))
            dt.Columns.Add("cdw", System.Type.GetType("System.String"))
            dt.Columns.Add("CP", System.Type.GetType("System.String"))
            dt.Columns.Add("CS", System.Type.GetType("System.String"))
            dt.Columns.Add("rekkaIdx", System.Type.GetType("System.String"))
            dt.Columns.Add("codeIdx", System.Type.GetType("System.String"))
        Catch ex As Exception
            M_Common.MsgBoxErr("各階の柱耐力データ設定時にエラーが発生しました。エラー詳細：" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads 16 consecutive cells, rows 37 to 52 in column 5, into the shared M_Common.kakubuINFO.
    ''' The cell offset sets which field each value goes to, so the sheet rows must stay in this
    ''' order.
    ''' </summary>
    Public Function getKakubu_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim col As Integer
        Dim row As Integer = 37
        col = 5
        Try
            M_Common.kakubuINFO.jibanName = M_Common.getDatatoCell(xlSheet, row, col)
            M_Common.kakubuINFO.jibanTxt = M_Common.getDatatoCell(xlSheet, row + 1, col)
            M_Common.kakubuINFO.jibanName = M_Common.getDatatoCell(xlSheet, row + 2, col)
            M_Common.kakubuINFO.kisoName = M_Common.getDatatoCell(xlSheet, row + 3, col)
            M_Common.kakubuINFO.suiName = M_Common.getDatatoCell(xlSheet, row + 4, col)
            M_Common.kakubuINFO.suiTxt = M_Common.getDatatoCell(xlSheet, row + 5, col)
            M_Common.kakubuINFO.yokoName = M_Common.getDatatoCell(xlSheet, row + 6, col)
            M_Common.kakubuINFO.yaneName = M_Common.getDatatoCell(xlSheet, row + 7, col)
            M_Common.kakubuINFO.sonoName = M_Common.getDatatoCell(xlSheet, row + 8, col)
            M_Common.kakubuINFO.yokoTxt = M_Common.getDatatoCell(xlSheet, row + 9, col)
            M_Common.kakubuINFO.sonoTxt1 = M_Common.getDatatoCell(xlSheet, row + 10, col)
            M_Common.kakubuINFO.sonoTxt2 = M_Common.getDatatoCell(xlSheet, row + 11, col)
            M_Common.kakubuINFO.sonoTxt3 = M_Common.getDatatoCell(xlSheet, row + 12, col)
            M_Common.kakubuINFO.sonoTxt4 = M_Common.getDatatoCell(xlSheet, row + 13, col)
            M_Common.kakubuINFO.sonoTxt5 = M_Common.getDatatoCell(xlSheet, row + 14, col)
            M_Common.kakubuINFO.sonoTxt6 = M_Common.getDatatoCell(xlSheet, row + 15, col)
        Catch ex As Exception
            ' Logged through C_Trace.LogOut. The False return tells the caller that kakubuINFO may
            ' be only partly updated.
            C_Trace.LogOut("ER", "各部データ取得時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Writes the tINFOS fields down column 2 from row 4, then the M_Common.sindanINFO fields at
    ''' fixed rows 37 to 52, then more tINFOS fields down column 5 from row 4.
    ''' </summary>
    Private Function saveInfoDet_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim col As Integer
        Dim row As Integer = 4
        col = 2
        Try
            M_Common.setDatatoCell(xlSheet, row, col, tINFOS.Name, False)
            M_Common.setDatatoCell(xlSheet, row + 1, col, tINFOS.Place, False)
            M_Common.setDatatoCell(xlSheet, row + 2, col, tINFOS.tYear, False)
            M_Common.setDatatoCell(xlSheet, row + 3, col, tINFOS.Wareki, False)
            M_Common.setDatatoCell(xlSheet, row + 4, col, tINFOS.Tiku, False)
            M_Common.setDatatoCell(xlSheet, row + 5, col, tINFOS.tMonth, False)
            ' From here to Keisan, values are converted with CStr and passed True as the last
            ' argument. The text fields above and below pass False.
            M_Common.setDatatoCell(xlSheet, row + 6, col, CStr(tINFOS.FlCnt), True)
            M_Common.setDatatoCell(xlSheet, row + 7, col, CStr(tINFOS.Siyou), True)
            M_Common.setDatatoCell(xlSheet, row + 8, col, CStr(tINFOS.TiikiZ), True)
            M_Common.setDatatoCell(xlSheet, row + 9, col, CStr(tINFOS.Jiban), True)
            M_Common.setDatatoCell(xlSheet, row + 10, col, CStr(tINFOS.Keijou1), True)
            M_Common.setDatatoCell(xlSheet, row + 11, col, CStr(tINFOS.Keijou2), True)
            M_Common.setDatatoCell(xlSheet, row + 12, col, CStr(tINFOS.Keijou3), True)
            M_Common.setDatatoCell(xlSheet, row + 13, col, CStr(tINFOS.SnowH), True)
            M_Common.setDatatoCell(xlSheet, row + 14, col, CStr(tINFOS.SnowVal), True)
            M_Common.setDatatoCell(xlSheet, row + 15, col, CStr(tINFOS.KonStc), True)
            M_Common.setDatatoCell(xlSheet, row + 16, col, CStr(tINFOS.Kiso), True)
            M_Common.setDatatoCell(xlSheet, row + 17, col, CStr(tINFOS.YaneKoubai), True)
            M_Common.setDatatoCell(xlSheet, row + 18, col, CStr(tINFOS.Sindan), True)
            M_Common.setDatatoCell(xlSheet, row + 19, col, CStr(tINFOS.Keisan), True)
            M_Common.setDatatoCell(xlSheet, row + 20, col, tINFOS.strFlCnt, False)
            M_Common.setDatatoCell(xlSheet, row + 21, col, tINFOS.strSiyou, False)
            M_Common.setDatatoCell(xlSheet, row + 22, col, tINFOS.strKiso, False)
            M_Common.setDatatoCell(xlSheet, row + 23, col, tINFOS.strYuka, False)
            M_Common.setDatatoCell(xlSheet, row + 24, col, CStr(tINFOS.Yane), False)
            M_Common.setDatatoCell(xlSheet, row + 25, col, CStr(tINFOS.Zoukai), False)
            M_Common.setDatatoCell(xlSheet, row + 26, col, tINFOS.ZoukaiYear, False)
            M_Common.setDatatoCell(xlSheet, row + 27, col, tINFOS.YukaSita, False)
            M_Common.setDatatoCell(xlSheet, row + 28, col, tINFOS.YaneSita2, False)
            M_Common.setDatatoCell(xlSheet, row + 29, col, tINFOS.YaneSita1, False)
            M_Common.setDatatoCell(xlSheet, row + 30, col, tINFOS.Koumen2, False)
            M_Common.setDatatoCell(xlSheet, row + 31, col, tINFOS.Koumen1, False)
            ' A date cell is written only when IsDate accepts the value. Otherwise that cell keeps
            ' whatever it already held.
            If IsDate(M_Common.sindanINFO.sindanDate) Then
                M_Common.setDatatoCell(xlSheet, 37, col, CStr(M_Common.sindanINFO.sindanDate), False)
            End If
            ' From here the sindanINFO rows are absolute rather than offsets from row. Row 47 is
            ' skipped between the two date blocks.
            M_Common.setDatatoCell(xlSheet, 38, col, M_Common.sindanINFO.sindanNo, False)
            M_Common.setDatatoCell(xlSheet, 39, col, M_Common.sindanINFO.sindanCampany, False)
            M_Common.setDatatoCell(xlSheet, 40, col, M_Common.sindanINFO.sindanName, False)
            M_Common.setDatatoCell(xlSheet, 41, col, M_Common.sindanINFO.sindanYuubin, False)
            M_Common.setDatatoCell(xlSheet, 42, col, M_Common.sindanINFO.sindanAddress, False)
            M_Common.setDatatoCell(xlSheet, 43, col, M_Common.sindanINFO.genchouName, False)
            M_Common.setDatatoCell(xlSheet, 44, col, M_Common.sindanINFO.kenshuName, False)
            M_Common.setDatatoCell(xlSheet, 45, col, M_Common.sindanINFO.sindanSonota, False)
            M_Common.setDatatoCell(xlSheet, 46, col, M_Common.sindanINFO.sindanTel, False)
            If IsDate(M_Common.sindanINFO.houkokuDate) Then
                M_Common.setDatatoCell(xlSheet, 48, col, CStr(M_Common.sindanINFO.houkokuDate), False)
            End If
            M_Common.setDatatoCell(xlSheet, 49, col, M_Common.sindanINFO.chouName, False)
            M_Common.setDatatoCell(xlSheet, 50, col, M_Common.sindanINFO.soudanNo1, False)
            M_Common.setDatatoCell(xlSheet, 51, col, M_Common.sindanINFO.nyuName, False)
            M_Common.setDatatoCell(xlSheet, 52, col, M_Common.sindanINFO.soudanNo2, False)
            ' row and col are reset to start a second column of fields at row 4, column 5.
            col = 5
            row = 4
            M_Common.setDatatoCell(xlSheet, row, col, CStr(tINFOS.KaiH1), False)
            M_Common.setDatatoCell(xlSheet, row + 1, col, CStr(tINFOS.KaiH2), False)
            M_Common.setDatatoCell(xlSheet, row + 2, col, CStr(tINFOS.YaneJ), False)
            M_Common.setDatatoCell(xlSheet, row + 3, col, CStr(tINFOS.GaihekiJ), False)
            M_Common.setDatatoCell(xlSheet, row + 4, col, CStr(tINFOS.NaihekiJ), False)
            M_Common.setDatatoCell(xlSheet, row + 5, col, CStr(tINFOS.YukaJ), False)
            M_Common.setDatatoCell(xlSheet, row + 6, col, CStr(tINFOS.SekisaiJ), False)
            M_Common.setDatatoCell(xlSheet, row + 7, col, CStr(tINFOS.NeedTHouhou), False)
            M_Common.setDatatoCell(xlSheet, row + 8, col, CStr(tINFOS.chkDirect), False)
            M_Common.setDatatoCell(xlSheet, row + 9, col, tINFOS.Place2, False)
            M_Common.setDatatoCell(xlSheet, row + 10, col, CStr(tINFOS.FlJudge), False)
            M_Common.setDatatoCell(xlSheet, row + 11, col, tINFOS.Joutai, False)
            M_Common.setDatatoCell(xlSheet, row + 12, col, CStr(tINFOS.Bairitu), False)
        Catch ex As Exception
            ' Any failure stops the remaining writes, so the sheet may be partly updated when
            ' False is returned.
            C_Trace.LogOut("ER", "建物概要出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns False without touching the sheet when flSINFO_1 is Nothing. Otherwise it writes the
    ''' _1 area arrays, then the _2 arrays, each into its own sheet block.
    ''' </summary>
    Private Function saveMenseki_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim ret As Boolean = False
        Dim col, i As Integer
        Dim row As Integer = 5
        col = 7
        If Not M_Common.flSINFO_1 Is Nothing Then
            Try
                ' The cells are cleared first because each loop below stops at the first entry
                ' whose la is 0. Rows past that point are not written again.
                M_Common.clearOldCells(xlSheet, 5, 7, 29, 12)
                ' Sheet row i maps to array index i-5. For example, a 25-entry array covers rows 5
                ' to 29 unless an la of 0 ends it earlier.
                For i = row To row + M_Common.flSINFO_1.Length - 1
                    If M_Common.flSINFO_1(i - row).la = 0 Then
                        Exit For
                    End If
                    M_Common.setDatatoCell(xlSheet, i, col, CStr(M_Common.flSINFO_1(i - row).la), False)
                    M_Common.setDatatoCell(xlSheet, i, col + 1, CStr(M_Common.flSINFO_1(i - row).lb), False)
                    M_Common.setDatatoCell(xlSheet, i, col + 2, CStr(M_Common.flSINFO_1(i - row).lx), False)
                    M_Common.setDatatoCell(xlSheet, i, col + 3, CStr(M_Common.flSINFO_1(i - row).ly), False)
                    M_Common.setDatatoCell(xlSheet, i, col + 4, CStr(M_Common.flSINFO_1(i - row).lxe), False)
                    M_Common.setDatatoCell(xlSheet, i, col + 5, CStr(M_Common.flSINFO_1(i - row).lye), False)
                    M_Common.setDatatoCell(xlSheet, i, col + 6, M_Common.flSINFO_1(i - row).bal, False)
                Next
                ' These two totals go to fixed cells below the list, at rows 30 and 31 of column
                ' 8.
                M_Common.setDatatoCell(xlSheet, 30, 8, CStr(M_Common.needTINFO.S1_ex), False)
                M_Common.setDatatoCell(xlSheet, 31, 8, CStr(M_Common.needTINFO.FukiS), False)
                ' The flTRSINFO_1 block is optional. It goes to columns 98 to 106 from row 5, in
                ' the order x1, y1, x2, y2, x3, y3, la, lb, lc.
                If Not M_Common.flTRSINFO_1 Is Nothing Then
                    M_Common.clearOldCells(xlSheet, 5, 98, 15, 106)
                    row = 5
                    col = 98
                    For i = row To row + M_Common.flTRSINFO_1.Length - 1
                        If M_Common.flTRSINFO_1(i - row).la = 0 Then
                            Exit For
                        End If
                        M_Common.setDatatoCell(xlSheet, i, col, CStr(M_Common.flTRSINFO_1(i - row).x1), False)
                        M_Common.setDatatoCell(xlSheet, i, col + 1, CStr(M_Common.flTRSINFO_1(i - row).y1), False)
                        M_Common.setDatatoCell(xlSheet, i, col + 2, CStr(M_Common.flTRSINFO_1(i - row).x2), False)
                        M_Common.setDatatoCell(xlSheet, i, col + 3, CStr(M_Common.flTRSINFO_1(i - row).y2), False)
                        M_Common.setDatatoCell(xlSheet, i, col + 4, CStr(M_Common.flTRSINFO_1(i - row).x3), False)
                        M_Common.setDatatoCell(xlSheet, i, col + 5, CStr(M_Common.flTRSINFO_1(i - row).y3), False)
                        M_Common.setDatatoCell(xlSheet, i, col + 6, CStr(M_Common.flTRSINFO_1(i - row).la), False)
                        M_Common.setDatatoCell(xlSheet, i, col + 7, CStr(M_Common.flTRSINFO_1(i - row).lb), False)
                        M_Common.setDatatoCell(xlSheet, i, col + 8, CStr(M_Common.flTRSINFO_1(i - row).lc), False)
                    Next
                End If
                M_Common.clearOldCells(xlSheet, 48, 7, 72, 12)
                ' If flSINFO_2 is Nothing, ret is still False here, so the function returns False
                ' even though the _1 cells have already been written.
                If M_Common.flSINFO_2 Is Nothing Then
                    Return ret
                End If
                ' Unlike the _1 loop, this one keeps its own row counter starting at 48 and uses
                ' array index i directly. It writes no bal column.
                row = 48
                col = 7
                For i = 0 To M_Common.flSINFO_2.Length - 1
                    If M_Common.flSINFO_2(i).la = 0 Then
                        Exit For
                    End If
                    M_Common.setDatatoCell(xlSheet, row, col, CStr(M_Common.flSINFO_2(i).la), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 1, CStr(M_Common.flSINFO_2(i).lb), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 2, CStr(M_Common.flSINFO_2(i).lx), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 3, CStr(M_Common.flSINFO_2(i).ly), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 4, CStr(M_Common.flSINFO_2(i).lxe), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 5, CStr(M_Common.flSINFO_2(i).lye), False)
                    row = row + 1
                Next
                M_Common.setDatatoCell(xlSheet, 73, 8, CStr(M_Common.needTINFO.S2_ex), False)
                ' A missing flTRSINFO_2 leaves the Try normally, so ret becomes True. This differs
                ' from a missing flSINFO_2, which returns False.
                If M_Common.flTRSINFO_2 Is Nothing Then
                    Exit Try
                End If
                ' This block starts at row 27 in columns 98 to 106, below the _1 block that begins
                ' at row 5.
                M_Common.clearOldCells(xlSheet, 27, 98, 37, 106)
                row = 27
                col = 98
                For i = 0 To M_Common.flTRSINFO_2.Length - 1
                    If M_Common.flTRSINFO_2(i).la = 0 Then
                        Exit For
                    End If
                    M_Common.setDatatoCell(xlSheet, row, col, CStr(M_Common.flTRSINFO_2(i).x1), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 1, CStr(M_Common.flTRSINFO_2(i).y1), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 2, CStr(M_Common.flTRSINFO_2(i).x2), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 3, CStr(M_Common.flTRSINFO_2(i).y2), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 4, CStr(M_Common.flTRSINFO_2(i).x3), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 5, CStr(M_Common.flTRSINFO_2(i).y3), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 6, CStr(M_Common.flTRSINFO_2(i).la), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 7, CStr(M_Common.flTRSINFO_2(i).lb), False)
                    M_Common.setDatatoCell(xlSheet, row, col + 8, CStr(M_Common.flTRSINFO_2(i).lc), False)
                    row = row + 1
                Next
            Catch ex As Exception
                C_Trace.LogOut("ER", "面積情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
                Return False
            End Try
            ret = True
        End If
        Return ret
    End Function
    End Module
