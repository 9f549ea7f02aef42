' Fills fixed cells of Excel worksheets for a detailed report. The data covers floor and diaphragm
' multipliers, stiffness and eccentricity values, a wall list, a column list and the ●-marked
' items of each part. Each output routine gets a target worksheet and writes through setDatatoCell
' at hard-coded rows and columns, so the template layout must match those numbers. Data comes from
' module state (tINFOS, needTINFO, yukaList, hashiraList, kakubuINFO), from label texts on the
' report form, or from a DataTable. outHashiraCnt is raised only by the column list, so
' outKakubu2_Data shows a nonzero count only if the column list ran first. Each output routine
' catches its own errors, logs them through LogOut and returns False.
Imports System
Imports Microsoft.Vbe.Interop
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core

Partial Module M_Seimitsu

    '********************************************************************************
    '関数名：　outHensin2_Data
    '機能　：　床倍率・剛性率・偏心率書出し処理
    '引数　：　xlSheet  :書き込み対象シート
    '　　　　　repFrm   :詳細帳票フォーム
    '戻り値：　True:正常終了 False:エラー発生
    '備考　：
    '********************************************************************************

    Private Function outHensin2_Data(ByVal xlSheet As Excel.Worksheet, ByVal repFrm As SfrmReport) As Boolean

        Try
            ' S1 and S2 each add their _ex term. S2 stays 0 when tINFOS.FlCnt is 0, so S1_S2 then
            ' equals S1. Example: S1 of 50 and S2 of 20 put 30 in row 28, column 13.
            Dim S1 As Decimal = needTINFO.S1 + needTINFO.S1_ex
            Dim S2 As Decimal = 0
            If tINFOS.FlCnt > 0 Then
                S2 = needTINFO.S2 + needTINFO.S2_ex
            End If
            Dim S1_S2 = S1 - S2
            If tINFOS.FlCnt > 0 Then
                ' Val(...) - 1 turns the stored 1-based choice into a 0-based yukaList index. A
                ' value whose Val is 0 gives index -1, which throws and lands in the Catch. The
                ' function then returns False, and the cells already written stay on the sheet.
                setDatatoCell(xlSheet, 24, 4, yukaList(Val(tINFOS.YaneSita2) - 1).bairitu)
                ' When tINFOS.Sindan is 3, the Koumen multipliers are never looked up and 0 is
                ' written instead. The same rule repeats for row 28.
                If tINFOS.Sindan = 3 Then
                    setDatatoCell(xlSheet, 24, 9, 0)
                Else
                    setDatatoCell(xlSheet, 24, 9, yukaList(Val(tINFOS.Koumen2) - 1).bairitu)
                End If
            End If

            setDatatoCell(xlSheet, 28, 5, yukaList(Val(tINFOS.YaneSita1) - 1).bairitu)
            If tINFOS.Sindan = 3 Then
                setDatatoCell(xlSheet, 28, 9, 0)
            Else
                setDatatoCell(xlSheet, 28, 9, yukaList(Val(tINFOS.Koumen1) - 1).bairitu)
            End If
            setDatatoCell(xlSheet, 28, 13, S1_S2)
            ' When FlCnt is 0, columns 17 and 21 of row 28 get 0 instead of a lookup, so the
            ' YukaSita and Koumen2 choices are never indexed in that case.
            If tINFOS.FlCnt > 0 Then
                setDatatoCell(xlSheet, 28, 17, yukaList(Val(tINFOS.YukaSita) - 1).bairitu)
            Else
                setDatatoCell(xlSheet, 28, 17, 0)
            End If
            If tINFOS.FlCnt > 0 Then
                If tINFOS.Sindan = 3 Then
                    setDatatoCell(xlSheet, 28, 21, 0)
                Else
                    setDatatoCell(xlSheet, 28, 21, yukaList(Val(tINFOS.Koumen2) - 1).bairitu)
                End If
            Else
                setDatatoCell(xlSheet, 28, 21, 0)
            End If
            setDatatoCell(xlSheet, 28, 25, S2)
            setDatatoCell(xlSheet, 28, 29, needTINFO.FukiS)
            setDatatoCell(xlSheet, 28, 33, S1)

            '剛性率
            ' 2F/剛性率
            If tINFOS.FlCnt > 0 Then
                ' Label texts are copied as strings, so the cells receive whatever formatting the
                ' form already applied. X values go to row 36 and Y values to row 37, with the 1F
                ' pair below in rows 38 and 39.
                setDatatoCell(xlSheet, 36, 7, repFrm.lblGx2.Text)
                setDatatoCell(xlSheet, 37, 7, repFrm.lblGy2.Text)

                setDatatoCell(xlSheet, 36, 12, repFrm.lblSx2.Text)
                setDatatoCell(xlSheet, 37, 12, repFrm.lblSy2.Text)

                setDatatoCell(xlSheet, 36, 17, repFrm.lblex2.Text)
                setDatatoCell(xlSheet, 37, 17, repFrm.lbley2.Text)

                setDatatoCell(xlSheet, 36, 21, repFrm.lblkx2.Text)
                setDatatoCell(xlSheet, 37, 21, repFrm.lblky2.Text)

                setDatatoCell(xlSheet, 36, 26, repFrm.lblrex2.Text)
                setDatatoCell(xlSheet, 37, 26, repFrm.lblrey2.Text)

                setDatatoCell(xlSheet, 36, 31, repFrm.lblhenx2.Text)
                setDatatoCell(xlSheet, 37, 31, repFrm.lblheny2.Text)
            End If
            ' 1F/剛性率
            setDatatoCell(xlSheet, 38, 7, repFrm.lblGx1.Text)
            setDatatoCell(xlSheet, 39, 7, repFrm.lblGy1.Text)

            setDatatoCell(xlSheet, 38, 12, repFrm.lblSx1.Text)
            setDatatoCell(xlSheet, 39, 12, repFrm.lblSy1.Text)

            setDatatoCell(xlSheet, 38, 17, repFrm.lblex1.Text)
            setDatatoCell(xlSheet, 39, 17, repFrm.lbley1.Text)

            setDatatoCell(xlSheet, 38, 21, repFrm.lblkx1.Text)
            setDatatoCell(xlSheet, 39, 21, repFrm.lblky1.Text)

            setDatatoCell(xlSheet, 38, 26, repFrm.lblrex1.Text)
            setDatatoCell(xlSheet, 39, 26, repFrm.lblrey1.Text)

            setDatatoCell(xlSheet, 38, 31, repFrm.lblhenx1.Text)
            setDatatoCell(xlSheet, 39, 31, repFrm.lblheny1.Text)

        Catch ex As Exception
            ' The True argument is passed on every fatal error in this file, while the
            ' row-deletion failures below omit it.
            LogOut("ER", "剛性率・偏心率出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True
    End Function

    '********************************************************************************
    '関数名：　outWall_Data_Detail
    '機能　：　壁倍率の検討書への書出し処理(壁一覧表の出力)
    '引数　：　xlSheet  :書き込み対象シート
    '　　　　　dt      :壁情報データテーブル
    '戻り値：　True:正常終了 False:エラー発生
    '備考　：
    '********************************************************************************
    Private Function outWall_Data_Detail(ByVal xlSheet As Excel.Worksheet, ByVal dt As DataTable)

        Dim Wname As Integer
        Dim r As DataRow
        Dim r1 As Integer

        Dim SujiLd As Decimal   '長期 壁長さ（縦）mm 
        Dim SujiHo As Decimal   '保有 壁長さ（縦）mm
        Dim JikuTeigen_H As Decimal '柱脚柱頭条件による高さ補正係数

        Dim line As Integer '行

        Try
            ' Each DataTable row fills two sheet rows, starting at row 10. Cells are read by
            ' column name, so dt must carry every column named below.
            line = 10   '行の初期化
            For r1 = 0 To dt.Rows.Count - 1
                r = dt.Rows(r1)
                Wname = CInt(r("Wname"))
                ' Wall numbers from 500 to 599 are shifted down by 200, and those of 600 and up by
                ' 300. For example, 512 prints as 312 and 605 as 305, while numbers below 500
                ' print unchanged.
                If Wname >= 500 And Wname < 600 Then
                    Wname = Wname - 200
                ElseIf Wname >= 600 Then
                    Wname = Wname - 300
                End If
                setDatatoCell(xlSheet, line, 1, Wname)
                setDatatoCell(xlSheet, line, 2, r("Wlen"))
                setDatatoCell(xlSheet, line, 4, r("Wx"))
                setDatatoCell(xlSheet, line, 6, r("Wy"))

                setDatatoCell(xlSheet, line, 8, r("W1code"))
                setDatatoCell(xlSheet, line, 10, r("Jikucode"))
                '柱脚条件による高さ補正
                If Len(r("Jikucode")) > 0 And Len(r("SujiLd1")) > 0 And Len(r("SujiHo1")) > 0 Then
                    SujiLd = Val(r("SujiLd1"))
                    SujiHo = Val(r("SujiHo1"))
                    JikuTeigen_H = setJikuTeigen_H(SujiLd, SujiHo)
                    ' Format "#.000" keeps three decimals. Since the factor is at most 1, 0.875
                    ' prints as ".875" and an uncorrected wall as "1.000".
                    setDatatoCell(xlSheet, line, 12, Format(JikuTeigen_H, "#.000"))
                End If

                setDatatoCell(xlSheet, line, 14, r("Jikucode2"))

                '柱頭条件による高さ補正
                If Len(r("Jikucode2")) > 0 And Len(r("SujiLd2")) > 0 And Len(r("SujiHo2")) > 0 Then
                    SujiLd = Val(r("SujiLd2"))
                    SujiHo = Val(r("SujiHo2"))
                    JikuTeigen_H = setJikuTeigen_H(SujiLd, SujiHo)
                    setDatatoCell(xlSheet, line, 16, Format(JikuTeigen_H, "#.000"))  '柱頭高さ補正
                End If

                setDatatoCell(xlSheet, line, 18, r("Dokabecode"))
                setDatatoCell(xlSheet, line, 21, r("W2code"))
                setDatatoCell(xlSheet, line, 23, r("SumPw"))
                setDatatoCell(xlSheet, line, 26, r("SumSw"))
                setDatatoCell(xlSheet, line, 29, r("kaikou"))
                setDatatoCell(xlSheet, line, 31, r("ko"))
                setDatatoCell(xlSheet, line, 34, r("kiso"))
                setDatatoCell(xlSheet, line, 35, r("yuka"))
                setDatatoCell(xlSheet, line, 36, r("cf"))     '告示倍率
                setDatatoCell(xlSheet, line, 38, r("cdw"))
                setDatatoCell(xlSheet, line, 40, r("Pwi"))
                setDatatoCell(xlSheet, line, 42, r("Swi"))

                line = line + 2
            Next
            If line < 56 Then
                line = 56
            End If
            ' A failed deletion is only logged, without the True flag, and the function still
            ' returns True.
            Try
                xlSheet.Rows(line & ":285").Delete()
            Catch ex3 As Exception
                LogOut("ER", "壁情報出力時にエラーが発生しました。詳細：" & ex3.Message)
            End Try


        Catch ex As Exception
            LogOut("ER", "壁情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Gives a factor of at most 1. When SujiHo is at least 3.5 times SujiLd, the factor is
    ''' 3.5·SujiLd/SujiHo; otherwise it is 1. Example: SujiLd 1000 and SujiHo 4000 give a ratio of
    ''' 4, so the factor is 3.5·1000/4000 = 0.875, while a ratio of exactly 3.5 yields 1. A SujiLd
    ''' of 0 raises a divide-by-zero exception, which the caller's Try catches.
    ''' </summary>
    Private Function setJikuTeigen_H(ByVal SujiLd As Decimal, ByVal SujiHo As Decimal) As Decimal
        Dim ret As Decimal
        If SujiHo / SujiLd >= 3.5 Then    '壁長さ=<1/3.5=0.2857=0.28 
            ret = 3.5 * SujiLd / SujiHo
            If ret > 1 Then
                ret = 1
            End If
        Else
            ret = 1
        End If
        Return ret
    End Function

    '********************************************************************************
    '関数名：　outHashira_Data_Detail
    '機能　：　柱の検討書への書出し処理(柱一覧表の出力)
    '引数　：　xlSheet  :書き込み対象シート
    '　　　　　dt      :柱情報データテーブル
    '戻り値：　True:正常終了 False:エラー発生
    '備考　：
    '********************************************************************************
    Private Function outHashira_Data_Detail(ByVal xlSheet As Excel.Worksheet, ByVal dt As DataTable)

        Dim r1 As Integer
        Dim line As Integer '行

        Try
            ' Column rows start at row 8, with two sheet rows per DataTable row. Items are read by
            ' position: Item(0) to Item(12), except Item(3), which only selects the column 42
            ' label.
            line = 8
            For r1 = 0 To dt.Rows.Count - 1
                setDatatoCell(xlSheet, line, 2, dt.Rows(r1).Item(0))
                setDatatoCell(xlSheet, line, 4, dt.Rows(r1).Item(1))
                setDatatoCell(xlSheet, line, 6, dt.Rows(r1).Item(2))
                setDatatoCell(xlSheet, line, 8, dt.Rows(r1).Item(4))
                setDatatoCell(xlSheet, line, 11, dt.Rows(r1).Item(5))
                setDatatoCell(xlSheet, line, 16, dt.Rows(r1).Item(6))
                setDatatoCell(xlSheet, line, 19, dt.Rows(r1).Item(7))
                setDatatoCell(xlSheet, line, 23, dt.Rows(r1).Item(8))
                setDatatoCell(xlSheet, line, 27, dt.Rows(r1).Item(9))
                setDatatoCell(xlSheet, line, 31, dt.Rows(r1).Item(10))
                setDatatoCell(xlSheet, line, 34, dt.Rows(r1).Item(11))
                setDatatoCell(xlSheet, line, 38, dt.Rows(r1).Item(12))
                ' Mid takes characters 2 to 4 of Item(3) as a number. "W512" gives 512, which is
                ' above 500, so "垂れ壁・腰壁" is written; "W300" gives "垂れ壁". A non-numeric value there
                ' makes CDbl throw and ends the loop through the Catch.
                If CDbl(Mid(dt.Rows(r1).Item(3), 2, 3)) > 500 Then
                    setDatatoCell(xlSheet, line, 42, "垂れ壁・腰壁")
                Else
                    setDatatoCell(xlSheet, line, 42, "垂れ壁")
                End If

                ' Item(14) indexes hashiraList directly, without the -1 used for yukaList. The
                ' counter is module-level and is not reset here, so repeated calls keep adding.
                If hashiraList(Val(dt.Rows(r1).Item(14))).outFlag = 1 Then
                    outHashiraCnt = outHashiraCnt + 1
                End If
                line = line + 2
            Next
            ' As in the wall list, unused rows are deleted, here from max(line, 54) through 145.
            If line < 54 Then
                line = 54
            End If
            Try
                xlSheet.Rows(line & ":145").Delete()
            Catch ex3 As Exception
                LogOut("ER", "柱情報出力時にエラーが発生しました。詳細：" & ex3.Message)
            End Try

        Catch ex As Exception
            LogOut("ER", "柱情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try

        Return True
    End Function

    '********************************************************************************
    '関数名：　outKakubu1_Data
    ' 各部の評価・地盤を書き込む
    '引数　：　xlSheet  :書き込み対象シート
    '　　　　　repFrm   :詳細帳票フォーム
    '戻り値：　True:正常終了 False:エラー発生
    '備考　：
    '********************************************************************************
    Private Function outKakubu1_Data(ByVal xlSheet As Excel.Worksheet, ByVal repFrm As SfrmReport) As Boolean
        Dim i, j, r As Integer
        Dim kakubu() As String
        Try
            r = 8
            j = 4

            ' jibanName is a comma-separated list. The last character of each item is read as a
            ' digit and offsets the row from 8 in column 4, so "x1,x3" marks rows 9 and 11 with ●.
            ' An item ending in a non-digit has Val 0 and marks row 8 itself.
            If kakubuINFO.jibanName <> "" Then
                kakubu = kakubuINFO.jibanName.Split(",")
                For i = 0 To kakubu.Length - 1
                    setDatatoCell(xlSheet, r + Val(Right(kakubu(i), 1)), j, "●")
                Next
            End If

            ' The free text goes to row 16, column 6 (j + 2), whether or not any item was marked.
            setDatatoCell(xlSheet, 16, j + 2, kakubuINFO.jibanTxt)

        Catch ex As Exception

            LogOut("ER", "各部の評価・地盤出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True
    End Function

    '********************************************************************************
    '関数名：　outKakubu2_Data
    ' 各部の検討・水平構面、柱の損傷、横架材、屋根葺き材を書き込む
    '引数　：　xlSheet  :書き込み対象シート
    '　　　　　repFrm   :詳細帳票フォーム
    '戻り値：　True:正常終了 False:エラー発生
    '備考　：
    '********************************************************************************
    Private Function outKakubu2_Data(ByVal xlSheet As Excel.Worksheet, ByVal repFrm As SfrmReport) As Boolean
        Dim i, j, r As Integer
        Dim kakubu() As String
        Try
            r = 5
            j = 4

            ' Same marking scheme with base row 5, so digit 1 marks row 6; the free text goes to
            ' row 12.
            If kakubuINFO.suiName <> "" Then
                kakubu = kakubuINFO.suiName.Split(",")
                For i = 0 To kakubu.Length - 1
                    setDatatoCell(xlSheet, r + Val(Right(kakubu(i), 1)), j, "●")
                Next
            End If
            setDatatoCell(xlSheet, 12, j + 2, kakubuINFO.suiTxt)

            '柱の損傷：出力対象の柱数
            If tINFOS.Sindan = 2 Then
                setDatatoCell(xlSheet, 21, 13, outHashiraCnt)
            End If

            ' yoko items are marked from base row 28 with text on row 33. yane items are marked
            ' from base row 43 in column 30 and have no free-text cell.
            r = 28
            j = 4
            If kakubuINFO.yokoName <> "" Then
                kakubu = kakubuINFO.yokoName.Split(",")
                For i = 0 To kakubu.Length - 1
                    setDatatoCell(xlSheet, r + Val(Right(kakubu(i), 1)), j, "●")
                Next
            End If
            setDatatoCell(xlSheet, 33, j + 2, kakubuINFO.yokoTxt)


            r = 43
            j = 30
            If kakubuINFO.yaneName <> "" Then
                kakubu = kakubuINFO.yaneName.Split(",")
                For i = 0 To kakubu.Length - 1
                    setDatatoCell(xlSheet, r + Val(Right(kakubu(i), 1)), j, "●")
                Next
            End If

        Catch ex As Exception

            LogOut("ER", "各部の検討・水平構面　柱の損傷出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True
    End Function

    '********************************************************************************
    '関数名：　outKakubu3_Data
    ' 各部の検討・横架材、屋根葺き材を書き込む
    '引数　：　xlSheet  :書き込み対象シート
    '　　　　　repFrm   :詳細帳票フォーム
    '戻り値：　True:正常終了 False:エラー発生
    '備考　：
    '********************************************************************************
    Private Function outKakubu3_Data(ByVal xlSheet As Excel.Worksheet, ByVal repFrm As SfrmReport) As Boolean
        Dim i, j, r As Integer
        Dim kakubu() As String
        Try
            ' Same yoko and yane lists as outKakubu2_Data, placed for another layout: yoko from
            ' base row 6 with text on row 11, and yane from base row 21 in column 30.
            r = 6
            j = 4
            If kakubuINFO.yokoName <> "" Then
                kakubu = kakubuINFO.yokoName.Split(",")
                For i = 0 To kakubu.Length - 1
                    setDatatoCell(xlSheet, r + Val(Right(kakubu(i), 1)), j, "●")
                Next
            End If
            setDatatoCell(xlSheet, 11, j + 2, kakubuINFO.yokoTxt)

            r = 21
            j = 30
            If kakubuINFO.yaneName <> "" Then
                kakubu = kakubuINFO.yaneName.Split(",")
                For i = 0 To kakubu.Length - 1
                    setDatatoCell(xlSheet, r + Val(Right(kakubu(i), 1)), j, "●")
                Next
            End If

        Catch ex As Exception

            LogOut("ER", "各部の検討・横架材　屋根葺き材出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True
    End Function

End Module
