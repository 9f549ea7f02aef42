' Computes, for one floor or two, a stiffness-weighted centre from wall and column tables, its
' distance from values already shown on the form, stiffness sums, and the radii and ratios derived
' from them. It then picks a reduction factor from floor-spec multipliers and those ratios. The
' steps hand results on through form labels: setGousin writes lblSx/lblSy, setExEy and setKxKy
' read them, setrexrey reads the offsets and setKxKy's returned array, and setTeigenFe reads the
' ratios, so they must run in that order. Column tables join each sum only when tINFOS.Sindan is
' 2, and second-floor work runs only when tINFOS.FlCnt is above 0.
Imports Microsoft.Office.Interop
Imports System.Math

Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

    ''' <summary>
    ''' Each coordinate is a weighted mean: sum(weight*position)/sum(weight), using Swi with Wx/Wy
    ''' for walls and CS with Cx/Cy for columns. The Y tables give the x coordinate and the X tables
    ''' give the y coordinate.
    ''' </summary>
    Private Function setGousin() As Boolean
        ' Nothing assigned to a Decimal is 0, so both accumulators start empty; they are reset to
        ' 0 before each new axis.
        Dim xG As Decimal = Nothing
        Dim yG As Decimal = Nothing
        Dim dr As DataRow
        Dim cnt As Integer
        Dim SxG1, SyG1, SxG2, SyG2 As Decimal
        Try
            '■■■剛心計算■■■

            '１階UX軸剛心
            For cnt = 0 To SWdt_Y1.Rows.Count - 1
                dr = SWdt_Y1.Rows(cnt)
                ' Example: walls with Swi 2 at Wx 0 and Swi 1 at Wx 3 give xG = 3 and yG = 3, so
                ' SxG1 = 1.000.
                xG += dr("Swi") * dr("Wx")
                yG += dr("Swi")
            Next cnt
            If tINFOS.Sindan = 2 Then
                For cnt = 0 To SCdt_Y1.Rows.Count - 1
                    dr = SCdt_Y1.Rows(cnt)
                    xG += dr("CS") * dr("Cx")
                    yG += dr("CS")
                Next cnt
            End If
            ' If the table has no rows, or its weights total zero, Decimal division throws; the
            ' Catch then shows a message and returns False.
            SxG1 = xG / yG
            xG = 0
            yG = 0
            '１階UY軸剛心
            For cnt = 0 To SWdt_X1.Rows.Count - 1
                dr = SWdt_X1.Rows(cnt)
                xG += dr("Swi") * dr("Wy")
                yG += dr("Swi")
            Next cnt
            If tINFOS.Sindan = 2 Then
                For cnt = 0 To SCdt_X1.Rows.Count - 1
                    dr = SCdt_X1.Rows(cnt)
                    xG += dr("CS") * dr("Cy")
                    yG += dr("CS")
                Next cnt
            End If
            SyG1 = xG / yG
            ' The rounded text is the value later steps use, because they read it back from the
            ' label.
            lblSx1.Text = Format(SxG1, "##0.000")
            lblSy1.Text = Format(SyG1, "##0.000")
            ' With one floor the second-floor labels are left untouched.
            If tINFOS.FlCnt = 0 Then Return True '１階のみの場合ここで抜け

            xG = 0
            yG = 0
            '２階UX軸剛心
            For cnt = 0 To SWdt_Y2.Rows.Count - 1
                dr = SWdt_Y2.Rows(cnt)
                xG += dr("Swi") * dr("Wx")
                yG += dr("Swi")
            Next cnt
            If tINFOS.Sindan = 2 Then
                For cnt = 0 To SCdt_Y2.Rows.Count - 1
                    dr = SCdt_Y2.Rows(cnt)
                    xG += dr("CS") * dr("Cx")
                    yG += dr("CS")
                Next cnt
            End If
            SxG2 = xG / yG
            xG = 0
            yG = 0
            '２階UY軸剛心
            For cnt = 0 To SWdt_X2.Rows.Count - 1
                dr = SWdt_X2.Rows(cnt)
                xG += dr("Swi") * dr("Wy")
                yG += dr("Swi")
            Next cnt
            If tINFOS.Sindan = 2 Then
                For cnt = 0 To SCdt_X2.Rows.Count - 1
                    dr = SCdt_X2.Rows(cnt)
                    xG += dr("CS") * dr("Cy")
                    yG += dr("CS")
                Next cnt
            End If
            SyG2 = xG / yG
            lblSx2.Text = Format(SxG2, "##0.000")
            lblSy2.Text = Format(SyG2, "##0.000")

        Catch ex As Exception
            MsgBoxErr("剛心位置算定時にエラーが発生しました。" & "詳細：" & ex.Message)
            Return False
        End Try

        Return True
    End Function

    Private Function setExEy() As Boolean
        Try
            ' Val yields 0 for text it cannot parse, and Abs keeps each offset non-negative
            ' regardless of which value is larger.
            lblex1.Text = ketaMake(Abs(Val(lblSx1.Text) - Val(lblGx1.Text)), 3)
            lbley1.Text = ketaMake(Abs(Val(lblSy1.Text) - Val(lblGy1.Text)), 3)

            If tINFOS.FlCnt > 0 Then
                lblex2.Text = ketaMake(Abs(Val(lblSx2.Text) - Val(lblGx2.Text)), 3)
                lbley2.Text = ketaMake(Abs(Val(lblSy2.Text) - Val(lblGy2.Text)), 3)
            End If
        Catch ex As Exception
            MsgBoxErr("偏心距離算定時にエラーが発生しました。" & "詳細：" & ex.Message)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns an array with floor-one totals at index 0 and floor-two totals at index 1 (0 when
    ''' there is one floor). The per-direction sums are shown in lblkx/lblky.
    ''' </summary>
    Private Function setKxKy() As Decimal()
        Dim tmpKr(2) As Decimal
        Try

            ' CDec throws if setGousin did not leave a number in these labels; the Catch then
            ' reports the error.
            Dim xS1 As Decimal = CDec(lblSx1.Text)
            Dim yS1 As Decimal = CDec(lblSy1.Text)
            Dim xS2 As Decimal
            Dim yS2 As Decimal

            '一階剛性
            Dim K As Decimal
            tmpKr(0) = 0
            ' X tables are paired with the y coordinate and flag 2, Y tables with the x coordinate
            ' and flag 1. Walls pass 35 and columns pass 12 throughout.
            K = CalcK_CT(SWdt_X1, yS1, 2, 35)
            If tINFOS.Sindan = 2 Then
                K += CalcK_CT(SCdt_X1, yS1, 2, 12)
            End If
            lblkx1.Text = Format(K, "####0.000")

            K = CalcK_CT(SWdt_Y1, xS1, 1, 35)
            If tINFOS.Sindan = 2 Then
                K += CalcK_CT(SCdt_Y1, xS1, 1, 12)
            End If
            lblky1.Text = Format(K, "####0.000")

            ' Recomputed with the same calls, so tmpKr(0) equals lblkx1 plus lblky1 before
            ' rounding.
            tmpKr(0) = CalcK_CT(SWdt_X1, yS1, 2, 35) + CalcK_CT(SWdt_Y1, xS1, 1, 35)
            If tINFOS.Sindan = 2 Then
                tmpKr(0) = tmpKr(0) + CalcK_CT(SCdt_X1, yS1, 2, 12) + CalcK_CT(SCdt_Y1, xS1, 1, 12)
            End If

            '二階剛性
            If tINFOS.FlCnt > 0 Then
                xS2 = CDec(lblSx2.Text)
                yS2 = CDec(lblSy2.Text)

                tmpKr(1) = 0
                K = CalcK_CT(SWdt_X2, yS2, 2, 35)
                If tINFOS.Sindan = 2 Then
                    K += CalcK_CT(SCdt_X2, yS2, 2, 12)
                End If
                lblkx2.Text = Format(K, "####0.000")

                K = CalcK_CT(SWdt_Y2, xS2, 1, 35)
                If tINFOS.Sindan = 2 Then
                    K += CalcK_CT(SCdt_Y2, xS2, 1, 12)
                End If
                lblky2.Text = Format(K, "####0.000")

                tmpKr(1) = CalcK_CT(SWdt_X2, yS2, 2, 35) + CalcK_CT(SWdt_Y2, xS2, 1, 35)
                If tINFOS.Sindan = 2 Then
                    tmpKr(1) = tmpKr(1) + CalcK_CT(SCdt_X2, yS2, 2, 12) + CalcK_CT(SCdt_Y2, xS2, 1, 12)
                End If
            Else
                tmpKr(1) = 0
            End If
        Catch ex As Exception
            ' No early return here: after the message, the array is returned with whatever entries
            ' were already set.
            MsgBoxErr("ねじれ剛性算定時にエラーが発生しました。" & "詳細：" & ex.Message)
        End Try

        Return tmpKr
    End Function

    Private Function setrexrey(ByVal tmpKr() As Decimal) As Boolean
        Dim tmpDe As Decimal

        Try
            Dim I As Decimal
            '１階弾力半径
            I = Calcre(SWdt_X1, 35)
            If tINFOS.Sindan = 2 Then
                I += Calcre(SCdt_X1, 12)
            End If
            lblrex1.Text = Format(Sqrt(tmpKr(0) / I), "####0.000")

            ' A zero stiffness total would make the radius 0, so the ratio is set to 0 instead of
            ' dividing.
            If tmpKr(0) = 0 Then
                tmpDe = 0
            Else
                ' Example: tmpKr(0) = 100 and I = 4 give a radius of 5; with ey 0.5 the ratio is
                ' 0.5/5 = 0.100.
                tmpDe = Val(lbley1.Text) / Sqrt(tmpKr(0) / I)
            End If
            lblhenx1.Text = Format(tmpDe, "####0.000")

            I = Calcre(SWdt_Y1, 35)
            If tINFOS.Sindan = 2 Then
                I += Calcre(SCdt_Y1, 12)
            End If
            lblrey1.Text = Format(Sqrt(tmpKr(0) / I), "####0.000")
            If tmpKr(0) = 0 Then
                tmpDe = 0
            Else
                tmpDe = Val(lblex1.Text) / Sqrt(tmpKr(0) / I)
            End If
            lblheny1.Text = Format(tmpDe, "####0.000")

            '２階弾力半径
            If tINFOS.FlCnt > 0 Then
                I = Calcre(SWdt_X2, 35)
                If tINFOS.Sindan = 2 Then
                    I += Calcre(SCdt_X2, 12)
                End If
                lblrex2.Text = Format(Sqrt(tmpKr(1) / I), "####0.000")
                If tmpKr(1) = 0 Then
                    tmpDe = 0
                Else
                    tmpDe = Val(lbley2.Text) / Sqrt(tmpKr(1) / I)
                End If
                lblhenx2.Text = Format(tmpDe, "####0.000")

                I = Calcre(SWdt_Y2, 35)
                If tINFOS.Sindan = 2 Then
                    I += Calcre(SCdt_Y2, 12)
                End If
                lblrey2.Text = Format(Sqrt(tmpKr(1) / I), "####0.000")
                If tmpKr(1) = 0 Then
                    tmpDe = 0
                Else
                    tmpDe = Val(lblex2.Text) / Sqrt(tmpKr(1) / I)
                End If
                lblheny2.Text = Format(tmpDe, "####0.000")
            End If

        Catch ex As Exception
            MsgBoxErr("弾力半径・偏心率算出時にエラーが発生しました。" & "詳細：" & ex.Message)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Builds a floor-spec value from yukaList multipliers selected by tINFOS codes. CalcFef turns
    ''' it into a factor for each direction, using the ratios from setrexrey.
    ''' </summary>
    Private Function setTeigenFe() As Boolean
        Dim S_1x, S_1y As Decimal
        Dim S_2x, S_2y As Decimal
        Dim S_1ex As Decimal
        Dim S_2ex As Decimal
        Dim KK1, KK2 As Decimal
        Dim fukiX As Decimal   '吹き抜け面積

        S_1ex = needTINFO.S1 + needTINFO.S1_ex
        ' With one floor S_2ex stays 0.
        If tINFOS.FlCnt > 0 Then S_2ex = needTINFO.S2 + needTINFO.S2_ex
        fukiX = S_1ex - S_2ex

        Try
            If tINFOS.FlCnt > 0 Then
                ' The tINFOS codes are 1-based; an empty or zero code gives index -1, which throws
                ' and is reported by the Catch.
                Dim Sx1 As Decimal = yukaList(CInt(Val(tINFOS.YukaSita) - 1)).bairitu
                S_1x = yukaList(CInt(Val(tINFOS.YaneSita2) - 1)).bairitu
                S_1y = yukaList(CInt(Val(tINFOS.YaneSita1) - 1)).bairitu

                '２階
                If tINFOS.Sindan = 3 Then
                    ' Sindan 3 drops these multipliers from the sums.
                    S_2y = 0
                    S_2x = 0
                Else
                    S_2y = yukaList(CInt(Val(tINFOS.Koumen2) - 1)).bairitu
                    S_2x = yukaList(CInt(Val(tINFOS.Koumen1) - 1)).bairitu
                End If
                KK1 = S_1x + S_2y
                lblFeX2.Text = ketaMake(CalcFef(KK1, Val(lblhenx2.Text)), 3)
                lblFeY2.Text = ketaMake(CalcFef(KK1, Val(lblheny2.Text)), 3)

                '１階
                KK2 = ((S_1y + S_2x) * fukiX + (Sx1 + S_2y) * (S_2ex - needTINFO.FukiS)) / S_1ex
                ' KK2 is an area-weighted mix over S_1ex. Example: S_1y+S_2x = 1, Sx1+S_2y = 0.5,
                ' S_1ex = 100, S_2ex = 60, FukiS = 0 give fukiX = 40 and (40 + 30)/100 = 0.7,
                ' which falls in CalcFef's middle band.
                lblFeX1.Text = ketaMake(CalcFef(KK2, Val(lblhenx1.Text)), 3)
                lblFeY1.Text = ketaMake(CalcFef(KK2, Val(lblheny1.Text)), 3)
            Else
                S_1y = yukaList(CInt(Val(tINFOS.YaneSita1) - 1)).bairitu
                '１階
                If tINFOS.Sindan = 3 Then
                    S_2x = 0
                Else
                    S_2x = yukaList(CInt(Val(tINFOS.Koumen1) - 1)).bairitu
                End If

                ' A single floor uses a plain sum with no area weighting.
                KK2 = S_1y + S_2x
                lblFeX1.Text = ketaMake(CalcFef(KK2, Val(lblhenx1.Text)), 3)
                lblFeY1.Text = ketaMake(CalcFef(KK2, Val(lblheny1.Text)), 3)
            End If

        Catch ex As Exception
            MsgBoxErr("偏心率と床仕様による低減Fe算出時にエラーが発生しました。" & "詳細：" & ex.Message)
            Return False
        End Try

        Return True
    End Function

    '位置による低減係数の計算
    Private Function CalcFep(ByVal Re As Decimal) As String
        ' Three ranges: 1 up to 0.15, a reciprocal between 0.15 and 0.45, and 0.5 above that; the
        ' result is passed through ketaMake with 2.
        Dim Fep As Decimal
        If Re <= 0.15 Then
            Fep = 1
        ElseIf Re > 0.15 And Re <= 0.45 Then
            ' Example: Re = 0.3 gives 1/(0.999 + 0.5), about 0.667; at Re = 0.45 the formula gives
            ' about 0.50, so the ranges meet.
            Fep = 1 / (3.33 * Re + 0.5)
        ElseIf Re > 0.45 Then
            Fep = 0.5
        End If

        Return ketaMake(Fep, 2)
    End Function

    ''' <summary>
    ''' The yuka bands (&gt;= 1, 0.5 up to 1, &lt; 0.5) each split Re at 0.15, 0.3, 0.45 and 0.6.
    ''' Every band returns 1 below 0.15 and shares the reciprocal up to 0.3.
    ''' </summary>
    Private Function CalcFef(ByVal yuka As Decimal, ByVal Re As Decimal) As Decimal
        Dim Fef As Decimal
        If yuka >= 1 Then
            If Re < 0.15 Then
                Fef = 1
            ElseIf Re >= 0.15 And Re < 0.3 Then
                Fef = 1 / (3.33 * Re + 0.5)
            ElseIf Re >= 0.3 And Re < 0.45 Then
                Fef = (3.3 - Re) / (3 * (3.33 * Re + 0.5))
            ElseIf Re >= 0.45 And Re < 0.6 Then
                ' Example: Re = 0.5 gives 2.8/6, about 0.467. At Re = 0.6 each band's formula
                ' meets its constant: (3.3-0.6)/6 = 0.45, (2.3-0.6)/4 = 0.425, (3.6-1.2)/6 = 0.4.
                Fef = (3.3 - Re) / 6
            ElseIf Re >= 0.6 Then
                Fef = 0.45
            End If
        ElseIf yuka >= 0.5 And yuka < 1 Then
            If Re < 0.15 Then
                Fef = 1
            ElseIf Re >= 0.15 And Re < 0.3 Then
                Fef = 1 / (3.33 * Re + 0.5)
            ElseIf Re >= 0.3 And Re < 0.45 Then
                Fef = (2.3 - Re) / (2 * (3.33 * Re + 0.5))
            ElseIf Re >= 0.45 And Re < 0.6 Then
                Fef = (2.3 - Re) / 4
            ElseIf Re >= 0.6 Then
                Fef = 0.425
            End If
        ElseIf yuka < 0.5 Then
            If Re < 0.15 Then
                Fef = 1
            ElseIf Re >= 0.15 And Re < 0.3 Then
                Fef = 1 / (3.33 * Re + 0.5)
            ElseIf Re >= 0.3 And Re < 0.45 Then
                Fef = (3.6 - 2 * Re) / (3 * (3.33 * Re + 0.5))
            ElseIf Re >= 0.45 And Re < 0.6 Then
                Fef = (3.6 - 2 * Re) / 6
            ElseIf Re >= 0.6 Then
                Fef = 0.4
            End If
        End If
        Return Fef
    End Function
End Class
