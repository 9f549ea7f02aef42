' Recalculates the reduction factors F and D for every wall row of the floor tables SWdt_X1,
' SWdt_Y1 and, for two storeys, SWdt_X2 and SWdt_Y2, then the Pwi and Swi products that depend on
' them. reCalcWallData calls doRecalcWall once per table. For each row, doRecalcWall turns the
' floor and foundation strings into table indexes and picks a table type ("H", "1F" or "2F"). For
' first-floor walls of a two-storey building, checkLO_UP_ALL makes that choice by testing the wall
' ends against the flSINFO_2 areas. The row then gets F from the interpolating getFvalDetail and D
' from the banded getCDvalDetail, and cf, cdw, Pwi and Swi are written back into it. All of this
' relies on module-level state set elsewhere: tINFOS.FlCnt, the kjTargetP, kjList and cd tables,
' and the code lists.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Runtime.InteropServices.Marshal

Module M_SCalc

    'レベルリスト
    Public k_KaniList(3, 5) As Decimal

    ''' <summary>
    ''' Fills rows 0 to 2 and columns 0 to 4 of k_KaniList; because the array is declared (3, 5),
    ''' row 3 and column 5 stay zero, and the function returns nothing.
    ''' </summary>
    Public Function setKaniList()
        k_KaniList(0, 0) = 0.95
        k_KaniList(1, 0) = 1.3
        k_KaniList(2, 0) = 2.4

        k_KaniList(0, 1) = 0.75
        k_KaniList(1, 1) = 1.2
        k_KaniList(2, 1) = 1.2

        k_KaniList(0, 2) = 0.2
        k_KaniList(1, 2) = 0.2
        k_KaniList(2, 2) = 0.45

        k_KaniList(0, 3) = 0.6
        k_KaniList(1, 3) = 0.6
        k_KaniList(2, 3) = 0.6

        k_KaniList(0, 4) = 0.6
        k_KaniList(1, 4) = 0.6
        k_KaniList(2, 4) = 0.6
    End Function

    ''' <summary>
    ''' The X1 and Y1 tables, and the X2 and Y2 tables of a two-storey building, are recalculated
    ''' only when SWds_X1 is set.
    ''' </summary>
    Public Function reCalcWallData()
        If SWds_X1 IsNot Nothing Then
            doRecalcWall(SWdt_X1, "X1")
            doRecalcWall(SWdt_Y1, "Y1")
            If tINFOS.FlCnt > 0 And SWdt_X2 IsNot Nothing Then
                doRecalcWall(SWdt_X2, "X2")
                doRecalcWall(SWdt_Y2, "Y2")
            End If
        End If
    End Function

    ''' <summary>
    ''' Overwrites cf, cdw, Pwi and Swi in place row by row; on the first exception it logs and
    ''' returns False with earlier rows already updated, otherwise it returns True.
    ''' </summary>
    Private Function doRecalcWall(ByVal dt As DataTable, ByVal strFlr As String) As Boolean
        Dim Fvalue As Decimal
        Dim decDvalue As Decimal
        Dim k_pos As Integer
        Dim nrow As DataRow
        ' The last character of the table tag gives the floor, so "Y2" yields 2; only floors 1 and
        ' 2 select a calculation below.
        Dim intFL As Integer = VB.Right(strFlr, 1)
        Dim flxy As Integer

        ' This flag becomes houkou in checkLO_UP_ALL: 0 lays the wall along x, 1 along y.
        If InStr(strFlr, "X") > 0 Then
            flxy = 0
        Else
            flxy = 1
        End If
        Dim kc As String
        Dim lval As Decimal
        Dim DnP, DnS As Decimal
        Dim KiP, KiS, ZyoP, ZyoS As Decimal  '基礎充腹/ZYO充腹
        Dim Pwi_2, Swi_2 As Decimal
        Dim KabeCnt As Decimal
        Dim wx, wy As Decimal  ''ヨコタテ
        Try
            For j As Integer = 0 To dt.Rows.Count - 1
                nrow = dt.Rows(j)

                '○PWの総合計値、低減係数については、変動するわけではないので、このループの中にとる必要は
                '　ないのだが、使い勝手の都合上とらせることにする。
                ' 桁上がり情報も求める
                DnP = nrow("SumPw")     '軸組
                DnS = nrow("SumSw")     '軸組
                KiP = nrow("Jikupw")    '基礎
                KiS = nrow("Jikusw")    '基礎
                ZyoP = nrow("Jikupw2")
                ZyoS = nrow("Jikusw2")

                ' 線情報の条件にマッチする壁情報を特定して
                ' 設定されているコードを求め、それを用い
                ' 壁の特性値を求める関数を呼び、低減係数を求める。
                k_pos = nrow("Wname")
                lval = nrow("Wlen")

                ' Unmatched floor or foundation strings become index 0, because the lookup helpers
                ' return 0 when nothing matches.
                Dim yukano As Integer = getYukaCode(nrow("Yuka"))
                Dim kisono As Integer = getKisoCode(nrow("Kiso"))
                Dim rkidx As Integer = Val(nrow("RekkaIdx"))
                KabeCnt = Val(nrow("ko"))
                wx = Val(nrow("Wx"))
                wy = Val(nrow("Wy"))

                kc = ""


                ' With FlCnt 0 every wall uses the "H" tables; otherwise a first-floor wall uses
                ' "1F" when either end lies inside a flSINFO_2 area and "H" when not, and a
                ' second-floor wall always uses "2F".
                If tINFOS.FlCnt = 0 Then
                    Fvalue = getFvalDetail("H", DnP, yukano, kisono)
                    decDvalue = getCDvalDetail("H", DnP, rkidx)
                Else
                    Select Case intFL
                        Case 1
                            kc = checkLO_UP_ALL(k_pos, wx, wy, lval, flxy)
                            Fvalue = getFvalDetail(kc, DnP, yukano, kisono)
                            decDvalue = getCDvalDetail(checkLO_UP_ALL(k_pos, wx, wy, lval, flxy), DnP, rkidx)
                            ' kc ends up as a prefix on the cf and cdw text, so a first-floor wall
                            ' judged "H" is marked "*" and one judged "1F" gets no prefix.
                            If kc = "H" Then kc = "*" : Exit Select
                            kc = ""
                        Case 2
                            Fvalue = getFvalDetail("2F", DnP, yukano, kisono)
                            decDvalue = getCDvalDetail("2F", DnP, rkidx)
                        Case Else
                    End Select
                End If
                '壁の低減係数（F)計算
                nrow("cf") = kc & ketaMake(Fvalue, 2)
                nrow("cdw") = kc & ketaMake(decDvalue, 2)
                ' 「Ｆ、Ｄ」の低い方を採用するものとする。
                If KabeCnt > 0 Then
                    If lval > 3.0 Then lval = 3
                    Pwi_2 = (DnP - (KiP + ZyoP)) * KabeCnt * lval * Math.Min(Fvalue, decDvalue)
                    Swi_2 = (DnS - (KiS + ZyoS)) * KabeCnt * lval * Math.Min(Fvalue, decDvalue)
                    Pwi_2 = Pwi_2 + KiP * lval * Math.Min(Fvalue, decDvalue)
                    Pwi_2 = Pwi_2 + ZyoP * lval * Math.Min(Fvalue, decDvalue)
                    Swi_2 = Swi_2 + KiS * lval * Math.Min(Fvalue, decDvalue)
                    Swi_2 = Swi_2 + ZyoS * lval * Math.Min(Fvalue, decDvalue)
                    nrow("Pwi") = ketaMake(Pwi_2, 2)
                    nrow("Swi") = ketaMake(Swi_2, 2)
                Else
                    ' Without a count the full totals are used with the uncapped length, formatted
                    ' to two decimals.
                    nrow("Pwi") = Format(DnP * lval * Math.Min(Fvalue, decDvalue), "##0.00")
                    nrow("Swi") = Format(DnS * lval * Math.Min(Fvalue, decDvalue), "##0.00")
                End If
            Next
        Catch ex As Exception
            doRecalcWall = False
            C_Trace.LogOut("ER", "壁の低減係数再計算時にエラーが発生しました。詳細：" & ex.Message, True)
            Exit Function
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Locates sumC among the kjTargetP breakpoints and linearly interpolates between the two
    ''' matching table entries. Below 1.0 it returns 1; from 1.0 to under 2.0 it uses index 0 for
    ''' both ends; from 7.0 it uses the last index. An exact breakpoint match uses one index, so
    ''' there is no interpolation.
    ''' </summary>
    Function getFvalDetail(ByVal fvalType As String, ByVal sumC As Decimal, ByVal intYuka As Integer, ByVal intKiso As Integer) As Decimal
        Try
            Dim iPos As Integer
            Dim sp1, sp2 As Single
            Dim i1, i2 As Integer

            getFvalDetail = 0

            If sumC < 1.0 Then
                getFvalDetail = 1
                Exit Function
            ElseIf sumC < 2.0 Then
                sp1 = kjTargetP(iPos)
                i1 = 0
                sp2 = kjTargetP(iPos)
                i2 = 0
            ElseIf sumC >= 7.0 Then
                sp1 = kjTargetP(UBound(kjTargetP))
                i1 = UBound(kjTargetP)
                sp2 = kjTargetP(UBound(kjTargetP))
                i2 = UBound(kjTargetP)
            Else
                For iPos = 0 To UBound(kjTargetP)
                    If sumC = kjTargetP(iPos) Then
                        sp1 = kjTargetP(iPos)
                        i1 = iPos
                        sp2 = kjTargetP(iPos)
                        i2 = iPos
                        Exit For
                    ElseIf sumC < kjTargetP(iPos) Then
                        sp1 = kjTargetP(iPos - 1)
                        i1 = iPos - 1
                        sp2 = kjTargetP(iPos)
                        i2 = iPos
                        Exit For
                    End If
                Next
            End If

            ' The "H" and "1F" tables are indexed by breakpoint, floor and foundation, while "2F"
            ' ignores the foundation; any other type leaves both values 0, so the result is 0.
            Dim fv As Single, fv2 As Single
            If fvalType = "H" Then
                fv = kjListH(i1, intYuka, intKiso)
                fv2 = kjListH(i2, intYuka, intKiso)
            ElseIf fvalType = "1F" Then
                fv = kjList1F(i1, intYuka, intKiso)
                fv2 = kjList1F(i2, intYuka, intKiso)
            ElseIf fvalType = "2F" Then
                fv = kjList2F(i1, intYuka)
                fv2 = kjList2F(i2, intYuka)
            End If

            If fv = fv2 Then
                getFvalDetail = fv
            Else
                ' Example: breakpoints 2 and 3 with table values 0.9 and 0.8 and sumC 2.5 give
                ' (-0.1/1)×0.5 + 0.9 = 0.85; sp1 and sp2 are Single, so the slope is computed in
                ' single precision.
                getFvalDetail = (((fv2 - fv) / (sp2 - sp1)) * (sumC - sp1)) + fv
            End If
        Catch ex As Exception
            ' After the message the function returns the 0 set at the start.
            MsgBoxErr("低減係数「f」算出時にエラーが発生しました。" & _
                    "エラー詳細：" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Row intRekka of the chosen table gives D, and the column comes from the sumP band: below 2.5
    ''' is 0, 2.5 to under 4.0 is 1, 4.0 to under 6.0 is 2, 6.0 and above is 3, so sumP 4.0 reads
    ''' column 2.
    ''' </summary>
    Function getCDvalDetail(ByVal fvalType As String, ByVal sumP As Decimal, ByVal intRekka As Integer) As Decimal
        Try
            getCDvalDetail = 0

            Dim tWk_cd As Object = Nothing

            ' "2F" and "H" share cd_Upper; for any other type than "1F", tWk_cd stays Nothing, the
            ' late-bound indexing throws, and the catch shows a message and returns 0.
            If fvalType = "2F" Or fvalType = "H" Then
                tWk_cd = cd_Upper
            ElseIf fvalType = "1F" Then
                tWk_cd = cd_Lower
            End If

            If sumP < 2.5 Then
                getCDvalDetail = tWk_cd(intRekka, 0)
            ElseIf sumP >= 2.5 And sumP < 4.0 Then
                getCDvalDetail = tWk_cd(intRekka, 1)
            ElseIf sumP >= 4.0 And sumP < 6.0 Then
                getCDvalDetail = tWk_cd(intRekka, 2)
            ElseIf sumP >= 6.0 Then
                getCDvalDetail = tWk_cd(intRekka, 3)
            End If
        Catch ex As Exception
            MsgBoxErr("低減係数「D」算出時にエラーが発生しました。" & _
                    "エラー詳細：" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns "1F" when the wall's start or end point lies inside some flSINFO_2 rectangle, with
    ''' inclusive bounds lx..lxe and ly..lye, and "H" otherwise.
    ''' </summary>
    Private Function checkLO_UP_ALL(ByVal wNo As Integer, ByVal Wx As Decimal, ByVal Wy As Decimal, ByVal Wlen As Decimal, ByVal houkou As Integer) As String
        Dim rno As Integer
        Dim j1 As Integer
        Dim kx, ky, kxe, kye As Decimal
        Dim lo1, ri1, up1, do1 As Boolean
        lo1 = False
        ri1 = False
        up1 = False
        do1 = False
        ' Diagonal walls are looked up in SWdt_N1: numbers from 600 use Nno wNo-300 and 500 to 599
        ' use wNo-200, so 612 gives 312 and 540 gives 340; columns 1 and 2 are the start, 3 and 4
        ' the end.
        If wNo >= 500 Then '### ナナメ
            If wNo >= 600 Then
                rno = getNanameXY(SWdt_N1, wNo - 300)
            Else
                rno = getNanameXY(SWdt_N1, wNo - 200)
            End If
            ''幅　ｘとｙ　（仮定　x4,y4はない）
            kxe = SWdt_N1.Rows(rno).Item(1)
            kye = SWdt_N1.Rows(rno).Item(2)
            kx = SWdt_N1.Rows(rno).Item(3)
            ky = SWdt_N1.Rows(rno).Item(4)
        Else
            ' A straight wall starts at (Wx, Wy) and ends Wlen further along its direction; a
            ' houkou other than 0 or 1 leaves both points at (0, 0).
            If houkou = 0 Then '--- ヨコ
                ''幅　ｘとｙ
                kxe = Wx
                kye = Wy
                kx = Wx + Wlen
                ky = Wy
            ElseIf houkou = 1 Then
                kxe = Wx
                kye = Wy
                kx = Wx
                ky = Wy + Wlen
            End If
        End If
        ' The flags are reset after each entry, so both coordinates must fall in the same
        ' rectangle; the loop stops at the first one that holds the point.
        For j1 = 0 To UBound(flSINFO_2)
            If kxe >= flSINFO_2(j1).lx And kxe <= flSINFO_2(j1).lxe Then
                lo1 = True
            End If
            If kye >= flSINFO_2(j1).ly And kye <= flSINFO_2(j1).lye Then
                up1 = True
            End If
            If lo1 And up1 Then
                Exit For
            End If
            lo1 = False
            up1 = False
        Next
        For j1 = 0 To UBound(flSINFO_2)
            If kx >= flSINFO_2(j1).lx And kx <= flSINFO_2(j1).lxe Then
                ri1 = True
            End If
            If ky >= flSINFO_2(j1).ly And ky <= flSINFO_2(j1).lye Then
                do1 = True
            End If
            If ri1 And do1 Then
                Exit For
            End If
            ri1 = False
            do1 = False
        Next
        If (lo1 And up1) Or (ri1 And do1) Then
            checkLO_UP_ALL = "1F"
        Else
            checkLO_UP_ALL = "H"
        End If
    End Function


    ''' <summary>
    ''' Returns the index of the first row whose Nno equals nNo; with no match, or after a logged
    ''' error, it returns 0, the first row.
    ''' </summary>
    Public Function getNanameXY(ByVal dt As DataTable, ByVal nNo As Integer) As Integer
        Try
            Dim nRow As DataRow
            Dim i As Integer
            Dim rtnRow As Integer
            For i = 0 To dt.Rows.Count - 1
                nRow = dt.Rows(i)
                If nRow("Nno") = nNo Then
                    rtnRow = i
                    Exit For
                End If
            Next i
            Return rtnRow
        Catch ex As Exception
            C_Trace.LogOut("ER", "斜め壁情報取得時にエラーが発生しました。詳細：" & ex.Message, True)
        End Try
    End Function


    ''' <summary>
    ''' Returns the index of the first code equal to strKiso, or 0 when none matches, so unknown
    ''' codes share the first entry's index.
    ''' </summary>
    Private Function getKisoCode(ByVal strKiso As String) As Integer
        Dim i, iWk As Integer
        For i = 0 To UBound(tInfo_KisoCode)
            If tInfo_KisoCode(i) = strKiso Then
                iWk = i
                Exit For
            End If
        Next
        Return iWk
    End Function

    ''' <summary>
    ''' Same matching rule as getKisoCode, applied to the floor codes.
    ''' </summary>
    Private Function getYukaCode(ByVal strYuka As String) As Integer
        Dim i, iWk As Integer
        For i = 0 To UBound(tInfo_YukaCode)
            If tInfo_YukaCode(i) = strYuka Then
                iWk = i
                Exit For
            End If
        Next
        Return iWk
    End Function

End Module
