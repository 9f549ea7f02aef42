' Copies the building summary from shared module state (tINFOS, needTINFO, yukaList and the SWdt_
' wall tables) into fixed cells of an Excel worksheet. outGaiyo_Data writes the general fields and
' the required wall totals, then calls setSujikai_Setsugou for the brace and joint section, and
' finally writes the coefficient lines taken from yukaList. setSujikai_Setsugou gathers Boolean
' flags by passing the same arrays through setSujikai_Setsugou_Detail once per wall table, then
' writes a label for each flag that is set. Failures in the main routine are logged and reported
' as False; failures in the brace section only raise a message box.
Option Strict Off
Option Explicit On

Imports Excel = Microsoft.Office.Interop.Excel    'EXCEL
Imports Microsoft.Office.Interop                  'EXCEL
Imports VB = Microsoft.VisualBasic

Partial Module M_Seimitsu

    ''' <summary>
    ''' Returns a boxed Boolean: True when every write succeeds or the frame-wall case leaves early,
    ''' False after logging any exception.
    ''' </summary>
    Private Function outGaiyo_Data(ByVal xlSheet As Excel.Worksheet) As Object

        Dim strYear As String
        'セルに出力
        Try
            setDatatoCell(xlSheet, 5, 12, tINFOS.Name, False)
            setDatatoCell(xlSheet, 6, 12, tINFOS.Place, False)

            ' The month part is added only when tMonth is neither empty nor "0", so a value of "0"
            ' gives just the year followed by the era text in parentheses.
            strYear = tINFOS.tYear & "年 "
            If tINFOS.tMonth <> "" And tINFOS.tMonth <> "0" Then
                strYear = strYear & tINFOS.tMonth & "月 "
            End If
            strYear = strYear & "（" & tINFOS.Wareki & "）"
            setDatatoCell(xlSheet, 7, 12, strYear, False)

            setDatatoCell(xlSheet, 8, 12, tINFOS.strFlCnt, False)
            setDatatoCell(xlSheet, 9, 12, tINFOS.strSiyou, False)

            setDatatoCell(xlSheet, 10, 12, tINFOS.YaneKoubai, False)
            setDatatoCell(xlSheet, 11, 12, tINFOS.TiikiZ, False)
            ' Addition binds tighter than concatenation, so Jiban is treated as zero-based: a
            ' value of 0 prints as the first ground class.
            setDatatoCell(xlSheet, 12, 12, "第" & tINFOS.Jiban + 1 & "種地盤", False)

            '各階形状出力
            If tINFOS.FlCnt = 0 Then
                ' FlCnt of 0 means a single storey, so the second-floor cell gets a dash
                ' placeholder instead of a shape.
                setDatatoCell(xlSheet, 14, 12, "1階：" & ketaMake(getKeijou(1), 2) & "（" & tInfo_StrKeijou(tINFOS.Keijou1) & "）", False)
                setDatatoCell(xlSheet, 13, 12, "2階：" & "---", False)
            Else
                setDatatoCell(xlSheet, 14, 12, "1階：" & ketaMake(getKeijou(1), 2) & "（" & tInfo_StrKeijou(tINFOS.Keijou1) & "）", False)
                setDatatoCell(xlSheet, 13, 12, "2階：" & ketaMake(getKeijou(2), 2) & "（" & tInfo_StrKeijou(tINFOS.Keijou2) & "）", False)
            End If

            '積雪
            setDatatoCell(xlSheet, 15, 12, tINFOS.SnowH & "m", False)
            setDatatoCell(xlSheet, 16, 12, tINFOS.SnowVal, False)
            setDatatoCell(xlSheet, 17, 12, tinfo_StrKonStr(tINFOS.KonStc), False)

            '基礎
            Select Case Trim(tINFOS.strKiso)
                ' The trimmed roman numeral selects index 0 to 2 of tInfo_KisoStr, but the
                ' untrimmed value is what gets printed; any other value leaves the cell unwritten.
                Case "Ⅰ"
                    setDatatoCell(xlSheet, 18, 12, tINFOS.strKiso & "：" & tInfo_KisoStr(0), False)
                Case "Ⅱ"
                    setDatatoCell(xlSheet, 18, 12, tINFOS.strKiso & "：" & tInfo_KisoStr(1), False)
                Case "Ⅲ"
                    setDatatoCell(xlSheet, 18, 12, tINFOS.strKiso & "：" & tInfo_KisoStr(2), False)
            End Select
            ' Any value other than 1 falls through to the simplified-table wording.
            If tINFOS.NeedTHouhou = 1 Then
                setDatatoCell(xlSheet, 20, 12, "建築基準法施行令からの算出", False)
            Else
                setDatatoCell(xlSheet, 20, 12, "略算による必要耐力表からの算出", False)
            End If

            ' Only codes 1 to 3 are labelled; any other value leaves the cell untouched.
            If tINFOS.Sindan = 1 Then
                setDatatoCell(xlSheet, 21, 12, "在来軸組構法", False)
            ElseIf tINFOS.Sindan = 2 Then
                setDatatoCell(xlSheet, 21, 12, "伝統構法", False)
            ElseIf tINFOS.Sindan = 3 Then
                setDatatoCell(xlSheet, 21, 12, "枠組壁構法", False)
            End If

            ' A value of 1 means no extension; otherwise the extension year is printed with its
            ' era conversion from getWareki.
            If tINFOS.Zoukai = 1 Then
                setDatatoCell(xlSheet, 22, 12, "無し", False)
            Else
                setDatatoCell(xlSheet, 22, 12, "有り：" & tINFOS.ZoukaiYear & "年" & " （" & getWareki(tINFOS.ZoukaiYear) & "）", False)
            End If

            '算定結果（必要壁量）
            setDatatoCell(xlSheet, 29, 8, Format(needTINFO.S1 + needTINFO.S1_ex, "##0.00"), False)
            ' The second-floor total is written only for two-storey buildings, while the
            ' first-floor total is always written.
            If tINFOS.FlCnt > 0 Then
                setDatatoCell(xlSheet, 29, 13, Format(needTINFO.S2 + needTINFO.S2_ex, "##0.00"), False)
            End If

            '接合部の部分
            Call setSujikai_Setsugou(xlSheet)

            '係数等データ
            Dim Kouryo As String
            If tINFOS.FlCnt > 0 Then    '2階がある場合
                If tINFOS.Sindan = 3 Then           '枠組壁工法
                    ' YukaSita holds a one-based choice, so Val minus 1 gives the yukaList index;
                    ' an empty or non-numeric value gives -1, which throws and ends in the catch
                    ' with False. For the frame-wall method String.Replace changes every "N" in
                    ' the detail to "CN".
                    Kouryo = yukaList(Val(tINFOS.YukaSita) - 1).detail.Replace("N", "CN")
                Else
                    Kouryo = yukaList(Val(tINFOS.YukaSita) - 1).detail
                End If
                setDatatoCell(xlSheet, 39, 12, ketaMake(yukaList(Val(tINFOS.YukaSita) - 1).bairitu, 2) & " " & Kouryo, False)
            End If

            If tINFOS.FlCnt > 0 Then            '2階がある場合 
                If tINFOS.Sindan = 3 Then           '枠組壁工法
                    Kouryo = yukaList(Val(tINFOS.YaneSita2) - 1).detail.Replace("N", "CN")
                Else
                    Kouryo = yukaList(Val(tINFOS.YaneSita2) - 1).detail
                End If
                setDatatoCell(xlSheet, 40, 14, ketaMake(yukaList(Val(tINFOS.YaneSita2) - 1).bairitu, 2) & " " & Kouryo, False)
            End If
            '屋根の倍率を出力
            If tINFOS.Sindan = 3 Then           '枠組壁工法
                Kouryo = yukaList(Val(tINFOS.YaneSita1) - 1).detail.Replace("N", "CN")
            Else
                Kouryo = yukaList(Val(tINFOS.YaneSita1) - 1).detail
            End If
            setDatatoCell(xlSheet, 41, 14, ketaMake(yukaList(Val(tINFOS.YaneSita1) - 1).bairitu, 2) & " " & Kouryo, False)

            ' The second-floor lateral entry is skipped for single storeys and for the frame-wall
            ' method.
            If tINFOS.FlCnt > 0 AndAlso tINFOS.Sindan <> 3 Then
                Kouryo = yukaList(Val(tINFOS.Koumen2) - 1).detail
                setDatatoCell(xlSheet, 42, 14, ketaMake(yukaList(Val(tINFOS.Koumen2) - 1).bairitu, 2) & " " & Kouryo, False)
            End If

            ' Exit Try skips the first-floor lateral row for the frame-wall method and still
            ' reaches Return True.
            If tINFOS.Sindan = 3 Then
                Exit Try
            End If
            Kouryo = yukaList(Val(tINFOS.Koumen1) - 1).detail
            setDatatoCell(xlSheet, 43, 14, ketaMake(yukaList(Val(tINFOS.Koumen1) - 1).bairitu, 2) & " " & Kouryo, False)

        Catch ex As Exception
            C_Trace.LogOut("ER", "建物概要出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Both flag arrays start False and are shared by reference across every table scan, so a flag
    ''' ends True if any row of any scanned floor matches.
    ''' </summary>
    Private Function setSujikai_Setsugou(ByVal xlSheet As Excel.Worksheet)
        Dim bSuji(1) As Boolean, strSuji(1) As String
        Dim bSetsu(3) As Boolean, strSetsu(3) As String

        'すじかいの有無エリア
        bSuji(0) = False
        bSuji(1) = False
        strSuji(0) = "金物"
        strSuji(1) = "釘打ち"

        '接合部の状態
        bSetsu(0) = False
        bSetsu(1) = False
        bSetsu(2) = False
        bSetsu(3) = False
        strSetsu(0) = "平12建告1460号に適合する仕様金物"
        strSetsu(1) = "3kN以上の金物"
        strSetsu(2) = "3kN未満の金物（通し柱）"
        strSetsu(3) = "3kN未満の金物"

        '各階毎の情報取得（接合部の記載）
        Try
            'X方向・Y方向
            setSujikai_Setsugou_Detail(bSuji, bSetsu, SWdt_X1)
            setSujikai_Setsugou_Detail(bSuji, bSetsu, SWdt_Y1)
            ' Second-floor tables are scanned only when FlCnt is above zero.
            If tINFOS.FlCnt > 0 Then
                setSujikai_Setsugou_Detail(bSuji, bSetsu, SWdt_X2)
                setSujikai_Setsugou_Detail(bSuji, bSetsu, SWdt_Y2)
            End If

            'すじかいの文字入力
            Dim i12 As Integer = 12
            ' i12 shifts the second label's column: with both flags set the labels go to columns
            ' 12 and 24; with only the nailed flag it takes column 12.
            If bSuji(0) Then
                setDatatoCell(xlSheet, 35, i12, strSuji(0), False)
                i12 = 24
            End If
            If bSuji(1) Then
                setDatatoCell(xlSheet, 35, i12, strSuji(1), False)
            End If

            '各文字入力
            Dim j As Integer = 36
            If bSetsu(0) Then
                setDatatoCell(xlSheet, j, 12, strSetsu(0), False)
                j = j + 1
            End If
            If bSetsu(1) Then
                setDatatoCell(xlSheet, j, 12, strSetsu(1), False)
                j = j + 1
            End If
            If bSetsu(2) Then
                setDatatoCell(xlSheet, j, 12, strSetsu(2), False)
                j = j + 1
            End If
            If bSetsu(3) Then
                setDatatoCell(xlSheet, j, 12, strSetsu(3), False)
                j = j + 1
            End If

        Catch ex As Exception
            ' The exception is shown but not rethrown, so outGaiyo_Data carries on and can still
            ' return True.
            MsgBoxErr("弾力半径詳細情報取得時にエラーが発生しました。詳細：" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Only sets flags to True and never clears them, so repeated calls act as a running OR across
    ''' tables.
    ''' </summary>
    Private Function setSujikai_Setsugou_Detail(ByRef SujiB() As Boolean, ByRef SetsuB() As Boolean, ByVal dt As DataTable)
        Dim Dr As DataRow
        'dtの全ての行を見る
        For i As Integer = 0 To dt.Rows.Count - 1
            Dr = dt.Rows(i)
            'すじかい
            If Mid(Dr("Jikucode"), 2, 3) = "202" Or Mid(Dr("Jikucode"), 2, 3) = "204" Or
                Mid(Dr("Jikucode"), 2, 3) = "211" Or Mid(Dr("Jikucode"), 2, 3) = "213" Then
                SujiB(0) = True
            ElseIf Mid(Dr("Jikucode"), 2, 3) = "201" Or Mid(Dr("Jikucode"), 2, 3) = "203" Or
                 Mid(Dr("Jikucode"), 2, 3) = "205" Or Mid(Dr("Jikucode"), 2, 3) = "210" Or
                 Mid(Dr("Jikucode"), 2, 3) = "212" Or Mid(Dr("Jikucode"), 2, 3) = "214" Then
                SujiB(1) = True
            End If

            ' Jikucode2 is tested independently of Jikucode, so one row can set both brace flags.
            If Mid(Dr("Jikucode2"), 2, 3) = "202" Or Mid(Dr("Jikucode2"), 2, 3) = "204" Or
                Mid(Dr("Jikucode2"), 2, 3) = "211" Or Mid(Dr("Jikucode2"), 2, 3) = "213" Then
                SujiB(0) = True
            ElseIf Mid(Dr("Jikucode2"), 2, 3) = "201" Or Mid(Dr("Jikucode2"), 2, 3) = "203" Or
                 Mid(Dr("Jikucode2"), 2, 3) = "205" Or Mid(Dr("Jikucode2"), 2, 3) = "210" Or
                 Mid(Dr("Jikucode2"), 2, 3) = "212" Or Mid(Dr("Jikucode2"), 2, 3) = "214" Then
                SujiB(1) = True
            End If

            '接合部
            If Dr("yuka") = "Ⅰ" Then
                SetsuB(0) = True
            ElseIf Dr("yuka") = "Ⅱ" Then
                SetsuB(1) = True
            ElseIf Dr("yuka") = "Ⅲ" Then
                SetsuB(2) = True
            ElseIf Dr("yuka") = "Ⅳ" Then
                SetsuB(3) = True
            End If
        Next

    End Function

End Module
