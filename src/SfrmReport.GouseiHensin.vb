' Computes the stiffness-ratio and centre-of-gravity figures of a report and writes them to the
' form's labels, for floor 1 and, when tINFOS.FlCnt is above zero, floor 2. CalcGouseiRitu turns
' each floor's Qr and SW sums into ratios against the mean of both floors and derives a
' coefficient from them. setS_Danmen and setListView total areas and first moments of area into
' the lblA, lblAxi and lblAyi labels. setGdata parses those labels back as text, so one of the two
' must have filled them first; CalcHensin runs setGdata first and stops at the first failing step.
' Each method except CalcHensin shows MsgBoxErr and returns False on an exception.
Partial Public Class SfrmReport
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 剛性率を算定します
    ''' </summary>
    Private Function CalcGouseiRitu() As Boolean

        Dim RsX1 As Decimal  '剛性率
        Dim RsY1 As Decimal
        Dim RsX2 As Decimal  '剛性率
        Dim RsY2 As Decimal


        Try


#Region "基礎が２面以外"


            ' Floor 2 is computed only when tINFOS.FlCnt is above zero; otherwise its labels are
            ' left untouched and RsX2 and RsY2 stay zero.
            If tINFOS.FlCnt > 0 Then

                Me.lblQrX2.Text = M_Calc.ketaMake(SrepoDat.Qr2, 2)

                Dim sX2 As Decimal
                ' The same sum is kept in sX2 for the arithmetic and also written to lblSwX2 as
                ' text.
                sX2 = M_Calc.getSwSum(SWdt_X2, 35)
                Me.lblSwX2.Text = M_Calc.getSwSum(SWdt_X2, 35)

                Me.lblradX2.Text = M_Calc.ketaMake((SrepoDat.Qr2 / sX2), 5) 'sw　texにてすでに1000倍してある

                ' RsX2 is the reciprocal of the displayed ratio, i.e. sX2 / Qr2; for Qr2 = 10 and
                ' sX2 = 25 the label shows 0.4 and RsX2 is 2.5.
                RsX2 = 1 / (SrepoDat.Qr2 / sX2)

                Me.lblRsX2.Text = M_Calc.ketaMake(RsX2, 3)

                Me.lblQrY2.Text = M_Calc.ketaMake(SrepoDat.Qr2, 2)

                Dim sY2 As Decimal
                sY2 = M_Calc.getSwSum(SWdt_Y2, 35)
                Me.lblSwY2.Text = M_Calc.getSwSum(SWdt_Y2, 35)

                Me.lblradY2.Text = M_Calc.ketaMake((SrepoDat.Qr2 / sY2), 5) 'sw　texにてすでに1000倍してある

                RsY2 = 1 / (SrepoDat.Qr2 / sY2)

                Me.lblRsY2.Text = M_Calc.ketaMake(RsY2, 3)

            End If


            '基礎が２面以外　1面

            Me.lblQrX1.Text = M_Calc.ketaMake(SrepoDat.Qr1, 2)

            ' Floor 1 is always computed, whatever the floor count.
            Dim sX1 As Decimal
            sX1 = M_Calc.getSwSum(SWdt_X1, 35)
            Me.lblSwX1.Text = M_Calc.getSwSum(SWdt_X1, 35)

            Me.lblradX1.Text = M_Calc.ketaMake((SrepoDat.Qr1 / sX1), 5) 'sw　texにてすでに1000倍してある

            RsX1 = 1 / (SrepoDat.Qr1 / sX1)

            Me.lblRsX1.Text = M_Calc.ketaMake(RsX1, 3)

            Me.lblQrY1.Text = M_Calc.ketaMake(SrepoDat.Qr1, 2)

            Dim sY1 As Decimal
            sY1 = M_Calc.getSwSum(SWdt_Y1, 35)
            Me.lblSwY1.Text = M_Calc.getSwSum(SWdt_Y1, 35)

            Me.lblradY1.Text = M_Calc.ketaMake((SrepoDat.Qr1 / sY1), 5) 'sw　texにてすでに1000倍してある

            RsY1 = 1 / (SrepoDat.Qr1 / sY1)

            Me.lblRsY1.Text = M_Calc.ketaMake(RsY1, 3)


            Dim GrX1 As Decimal
            Dim GrY1 As Decimal
            Dim GrX2 As Decimal
            Dim GrY2 As Decimal

            ' Each floor's value is divided by the mean of both floors in that direction, so the
            ' two ratios average to 1; RsX1 = 3 and RsX2 = 1 give a mean of 2, GrX1 = 1.5 and GrX2
            ' = 0.5.
            If tINFOS.FlCnt > 0 Then
                '剛性率の重心比を求める

                GrX2 = (RsX2 / ((RsX2 + RsX1) / 2))

                GrY2 = (RsY2 / ((RsY2 + RsY1) / 2))

                GrX1 = (RsX1 / ((RsX2 + RsX1) / 2))

                GrY1 = (RsY1 / ((RsY2 + RsY1) / 2))


                Me.lblGrX2.Text = M_Calc.ketaMake(GrX2, 3)
                Me.lblGrY2.Text = M_Calc.ketaMake(GrY2, 3)
                Me.lblGrX1.Text = M_Calc.ketaMake(GrX1, 3)
                Me.lblGrY1.Text = M_Calc.ketaMake(GrY1, 3)

            Else

                ' With one floor the ratio is Rs over itself, shown as 1; GrX1 and GrY1 stay zero
                ' in this branch.
                Me.lblGrX1.Text = M_Calc.ketaMake((RsX1 / RsX1), 3)
                Me.lblGrY1.Text = M_Calc.ketaMake((RsY1 / RsY1), 3)

            End If

#End Region

#Region "階数で係数を決める"


            If tINFOS.FlCnt > 0 Then

                ' Below 0.6 the coefficient is 1 / (2 - Gr / 0.6), rising from 0.5 at Gr = 0 to 1
                ' at Gr = 0.6, where it meets the fixed "1.00" without a jump; GrX2 = 0.5 gives 1
                ' / 1.167, about 0.86.
                If GrX2 < 0.6 Then

                    Me.lblFsX2.Text = M_Calc.ketaMake(1.0 / (2.0 - (GrX2 / 0.6)), 2)

                Else

                    Me.lblFsX2.Text = "1.00"

                End If

                If GrY2 < 0.6 Then

                    Me.lblFsY2.Text = M_Calc.ketaMake(1.0 / (2.0 - (GrY2 / 0.6)), 2)

                Else

                    Me.lblFsY2.Text = "1.00"

                End If

                ' The averages go straight into Text by implicit conversion, without ketaMake
                ' rounding.
                Me.lblXave.Text = (RsX2 + RsX1) / 2

                Me.lblYave.Text = (RsY2 + RsY1) / 2

                If GrX1 < 0.6 Then

                    Me.lblFsX1.Text = M_Calc.ketaMake(1.0 / (2.0 - (GrX1 / 0.6)), 2)
                Else
                    Me.lblFsX1.Text = "1.00"

                End If

                If GrY1 < 0.6 Then
                    Me.lblFsY1.Text = M_Calc.ketaMake(1.0 / (2.0 - (GrY1 / 0.6)), 2)
                Else
                    Me.lblFsY1.Text = "1.00"

                End If


            Else


                ' One floor's average is its own Rs, and both coefficients are fixed at "1.00".
                Me.lblXave.Text = RsX1
                Me.lblYave.Text = RsY1

                Me.lblFsX1.Text = "1.00"
                Me.lblFsY1.Text = "1.00"

            End If

        Catch ex As Exception

            ' Labels already written before the exception keep their new text.
            Call MsgBoxErr("剛性率算定時にエラー発生。処理を中止します。エラー詳細：" & ex.Message)

            Return False

        End Try

#End Region

        Return True

    End Function
    ''' <summary>
    ''' Sums rectangle rows of dtS: columns 0 and 1 are the sides and columns 2 and 3 are added to
    ''' their halves to give the centroid. f = 2 writes the floor-2 labels; any other value writes
    ''' floor 1.
    ''' </summary>
    Private Function setS_Danmen(ByVal dtS As DataTable, ByVal f As Integer) As Boolean

        Dim A As Decimal
        Dim AXI As Decimal
        Dim AYI As Decimal

        Try

            Dim i As Integer
            For i = 0 To dtS.Rows.Count - 1

                ' The first row whose column 0 is zero or non-numeric ends the table; later rows
                ' are ignored.
                If Val(dtS.Rows(i).Item(0)) = 0 Then
                    Exit For
                End If

                A += Val(M_Calc.ketaMake(dtS.Rows(i).Item(0) * dtS.Rows(i).Item(1), 3))
                ' Each term is rounded to three decimals and read back with Val before adding.
                ' Example: sides 2 and 3 with columns 2 and 3 at 1 and 0 give area 6, centroid x 2
                ' and y 1.5, so AXI gains 12 and AYI gains 9.
                AXI += Val(M_Calc.ketaMake((dtS.Rows(i).Item(0) * dtS.Rows(i).Item(1) * ((dtS.Rows(i).Item(0) / 2) + dtS.Rows(i).Item(2))), 3))
                AYI += Val(M_Calc.ketaMake((dtS.Rows(i).Item(0) * dtS.Rows(i).Item(1) * ((dtS.Rows(i).Item(1) / 2) + dtS.Rows(i).Item(3))), 3))

            Next

            If f = 2 Then

                Me.lblA2.Text = M_Calc.ketaMake(A, 3)
                ' The _ex labels show needTINFO values as stored, not anything derived from dtS.
                Me.lblA2_ex.Text = M_Calc.ketaMake(needTINFO.S2_ex, 3)

                Me.lblAxi2.Text = M_Calc.ketaMake(AXI, 3)
                Me.lblAyi2.Text = M_Calc.ketaMake(AYI, 3)
            Else

                Me.lblA1.Text = M_Calc.ketaMake(A, 3)
                Me.lblA1_ex.Text = M_Calc.ketaMake(needTINFO.S1_ex, 3)

                Me.lblAxi1.Text = M_Calc.ketaMake(AXI, 3)
                Me.lblAyi1.Text = M_Calc.ketaMake(AYI, 3)

            End If

        Catch ex As Exception

			Call MsgBoxErr("床面積・断面係数の算定時にエラーが発生しました。詳細：" & ex.Message)
            Return False

        End Try


        Return True

    End Function
    ''' <summary>
    ''' Fills dt with display rows for the dtS rectangles and totals first moments for floor f,
    ''' adding triangles from STRdt01 (f = 1) or STRdt02 (f = 2); any other f only fills dt. dt must
    ''' not already hold these column names, since a duplicate name throws and the method returns
    ''' False.
    ''' </summary>
    Private Function setListView(ByVal dt As DataTable, ByVal dtS As DataTable, ByVal f As Integer) As Boolean

        Dim dr As DataRow
        Dim sa As Decimal
        Dim Axsum As Decimal
        Dim Aysum As Decimal

        Try

            '列ヘッダー設定
            dt.Columns.Add("a", System.Type.GetType("System.String"))
            dt.Columns.Add("b", System.Type.GetType("System.String"))
            dt.Columns.Add("lx", System.Type.GetType("System.String"))
            dt.Columns.Add("ly", System.Type.GetType("System.String"))
            dt.Columns.Add("Ai", System.Type.GetType("System.String"))
            dt.Columns.Add("xi", System.Type.GetType("System.String"))
            dt.Columns.Add("yi", System.Type.GetType("System.String"))

            dt.Columns.Add("Axi", System.Type.GetType("System.String"))
            dt.Columns.Add("Ayi", System.Type.GetType("System.String"))

            Dim i As Integer
            For i = 0 To dtS.Rows.Count - 1

                '最後の行
                If Val(dtS.Rows(i).Item(0)) = 0 Then
                    Exit For
                End If

                '行追加
                dr = dt.NewRow

                dr("a") = (dtS.Rows(i).Item(0))
                dr("b") = (dtS.Rows(i).Item(1))
                dr("lx") = (dtS.Rows(i).Item(2))
                dr("ly") = (dtS.Rows(i).Item(3))

                ' Here the area comes from column 5 rather than the product of the sides.
                dr("Ai") = M_Calc.ketaMake(dtS.Rows(i).Item(5), 3)
                dr("xi") = Format((dtS.Rows(i).Item(0) / 2) + dtS.Rows(i).Item(2), "##0.000") 'table,target　gettextにてすでに1000倍してある
                dr("yi") = Format((dtS.Rows(i).Item(1) / 2) + dtS.Rows(i).Item(3), "##0.000") 'table,target　gettextにてすでに1000倍してある
                dr("Axi") = Format(Val(dtS.Rows(i).Item(5)) * ((dtS.Rows(i).Item(0) / 2) + dtS.Rows(i).Item(2)), "##0.000") 'table,target　gettextにてすでに1000倍してある
                dr("Ayi") = Format(Val(dtS.Rows(i).Item(5)) * ((dtS.Rows(i).Item(1) / 2) + dtS.Rows(i).Item(3)), "##0.000") 'table,target　gettextにてすでに1000倍してある

                ' The totals add the formatted three-decimal strings, so each row is rounded
                ' before summing.
                sa += Val(dr("Ai"))
                Axsum += Val(dr("Axi"))
                Aysum += Val(dr("Ayi"))


                dt.Rows.Add(dr)

            Next

            If f = 1 Then
                Me.lblA1.Text = Format(needTINFO.S1, "##0.000")
                Me.lblA1_ex.Text = Format(needTINFO.S1_ex, "##0.000")

                ' Each row is a triangle with vertices (x1..x3, y1..y3) and side lengths la, lb,
                ' lc; its area times its centroid is added onto the rectangle totals.
                For i = 0 To STRdt01.Rows.Count - 1

                    dr = STRdt01.Rows(i)

                    Dim x1 As Decimal = dr("x1")
                    Dim x2 As Decimal = dr("x2")
                    Dim x3 As Decimal = dr("x3")
                    Dim y1 As Decimal = dr("y1")
                    Dim y2 As Decimal = dr("y2")
                    Dim y3 As Decimal = dr("y3")
                    Dim la As Decimal = dr("la")
                    Dim lb As Decimal = dr("lb")
                    Dim lc As Decimal = dr("lc")

                    ' Heron's formula: sides 3, 4, 5 give s = 6, 6·3·2·1 = 36 and area 6; with
                    ' vertices (0,0), (4,0), (0,3) the centroid x is 4/3, adding 8 to Axsum.
                    Dim s As Decimal = (la + lb + lc) / 2

                    ' Math.Sqrt works in Double; sides that cannot form a triangle make the
                    ' product negative, the root NaN, and its conversion to Decimal throws into
                    ' the Catch.
                    Dim ST1 As Decimal = System.Math.Sqrt(s * (s - la) * (s - lb) * (s - lc))

                    Axsum += ST1 * (x1 + x2 + x3) / 3
                    Aysum += ST1 * (y1 + y2 + y3) / 3

                Next
                Me.lblAxi1.Text = Format(Axsum, "##0.000")
                Me.lblAyi1.Text = Format(Aysum, "##0.000")


            ElseIf f = 2 Then


                Me.lblA2.Text = Format(needTINFO.S2, "##0.000")
                Me.lblA2_ex.Text = Format(needTINFO.S2_ex, "##0.000")


				' Same triangle accumulation for floor 2.
				For i = 0 To STRdt02.Rows.Count - 1

					dr = STRdt02.Rows(i)

                    Dim x1 As Decimal = dr("x1")
                    Dim x2 As Decimal = dr("x2")
                    Dim x3 As Decimal = dr("x3")
                    Dim y1 As Decimal = dr("y1")
                    Dim y2 As Decimal = dr("y2")
                    Dim y3 As Decimal = dr("y3")
                    Dim la As Decimal = dr("la")
                    Dim lb As Decimal = dr("lb")
                    Dim lc As Decimal = dr("lc")

                    Dim s As Decimal = (la + lb + lc) / 2

                    Dim ST2 As Decimal = System.Math.Sqrt(s * (s - la) * (s - lb) * (s - lc))

                    Axsum += ST2 * (x1 + x2 + x3) / 3
                    Aysum += ST2 * (y1 + y2 + y3) / 3

                Next
                Me.lblAxi2.Text = Format(Axsum, "##0.000")
                Me.lblAyi2.Text = Format(Aysum, "##0.000")


            End If

        Catch ex As Exception

			Call MsgBoxErr("DataGrid設定時にエラーが発生しました。詳細：" & ex.Message)
            Return False

        End Try

        Return True

    End Function
    ''' <summary>
    ''' Runs setGdata, setGousin and setExEy in order, each only after the previous returned True,
    ''' then hands setKxKy's array to setrexrey. A False from any step returns False and skips the
    ''' rest; this method catches nothing itself.
    ''' </summary>
    Private Function CalcHensin(ByVal baseFlCnt As Integer) As Boolean

        If Me.setGdata(baseFlCnt) = False Then

            Return False

            '重心・剛心距離
        ElseIf Me.setGousin = False Then

            Return False

        ElseIf Me.setExEy = False Then

            Return False

        Else

            '捩れに対する割増し係数
            Dim kx_ky(2) As Decimal

            'θの計算もここ
            kx_ky = Me.setKxKy()

            ' setKxKy's result is not checked; only setrexrey can still fail here.
            If Me.setrexrey(kx_ky) = False Then
                Return False
            End If

        End If

        Return True

    End Function
    ''' <summary>
    ''' Computes floor 1's centre of gravity as the weighted mean of both floors' moments over their
    ''' weighted areas, with weights from baseFlCnt and tINFOS.Yane. A one-storey-above-base
    ''' building (FlCnt = 1) also gets floor 2's own centre.
    ''' </summary>
    Private Function setGdata(ByVal baseFlCnt As Integer) As Boolean

        Dim k2 As Single
        Dim k1 As Single

        Try

            '重心ｇ
            Select Case baseFlCnt

                ' With baseFlCnt 0 only k1 is set and k2 stays 0, so Gx1 reduces to Axi1 / A1.
                Case 0
                    '1階の剛性率
                    Select Case tINFOS.Yane

                        Case 0

                            k1 = 1.43
                        Case 1

                            k1 = 2
                        Case 2

                            k1 = 3.23
                    End Select

                ' A baseFlCnt other than 0 or 1, or a Yane outside 0 to 2, leaves both weights at
                ' 0, so the quotients below are 0/0 and the Catch reports it.
                Case 1

                    '1階の剛性率
                    '2階の剛性率
                    Select Case tINFOS.Yane

                        Case 0

                            k1 = 1.43
                            k2 = 2.15
                        Case 1

                            k1 = 2
                            k2 = 2.6
                        Case 2

                            k1 = 3.23
                            k2 = 2.85

                    End Select

            End Select

            ' The figures are parsed from label text, so they carry only the digits shown there.
            Dim Axi1 As Decimal = Val(lblAxi1.Text)
            Dim Ayi1 As Decimal = Val(lblAyi1.Text)
			Dim A1 As Decimal = Val(lblA1.Text)

			Dim Axi2 As Decimal = Val(lblAxi2.Text)
			Dim Ayi2 As Decimal = Val(lblAyi2.Text)
			Dim A2 As Decimal = Val(lblA2.Text)

            ' The operands are converted to Single, about seven significant digits. With k1 =
            ' 1.43, k2 = 2.15, Axi1 = 100, A1 = 50, Axi2 = 40 and A2 = 20 the result is 229 /
            ' 114.5 = 2.
            Dim Gx1 As Decimal = (k1 * CType(Axi1, Single) + k2 * CType(Axi2, Single)) / (k1 * CType(A1, Single) + k2 * CType(A2, Single))

            Me.lblGx1.Text = M_Calc.ketaMake(Gx1, 3)

            Dim Gy1 As Decimal = (k1 * CType(Ayi1, Single) + k2 * CType(Ayi2, Single)) / (k1 * CType(A1, Single) + k2 * CType(A2, Single))
            Me.lblGy1.Text = M_Calc.ketaMake(Gy1, 3)


            If tINFOS.FlCnt = 1 Then

                Dim Gx2 As Decimal

                ' k2 cancels, leaving Axi2 / A2.
                Gx2 = (k2 * CType(Axi2, Single) / (k2 * CType(A2, Single)))

                Me.lblGx2.Text = M_Calc.ketaMake(Gx2, 3)

                Dim Gy2 As Decimal

                Gy2 = (k2 * CType(Ayi2, Single) / (k2 * CType(A2, Single)))

                Me.lblGy2.Text = M_Calc.ketaMake(Gy2, 3)

            End If

        Catch ex As Exception

            Call MsgBoxErr("重心位置算定時にエラーが発生しました。詳細：" & ex.Message)

            Return False
        End Try


        Return True

    End Function
End Class
