Public Class ReportTests
    Private Shared ReadOnly S As String() = {"x1", "y1", "x2", "y2"}

    ' The building saved and opened again, then 計算 ⇒ 診断結果: 必要耐力 Qr, P, Fs, Fe, Pd and 評点 per floor/direction, and the minimum
    Private Shared Function Result(ByVal two As Boolean) As Dictionary(Of String, Decimal)
        Dim d As New Dictionary(Of String, Decimal)
        UI.Run(Sub()
                   Dim fn = Tmp("report")
                   Make(two)
                   Try
                       Assert.True(SaveOpen(fn))
                       Report(Sub(f)
                                  For Each k In From x In {"Qr", "P", "F", "E", "Pd", "t"} From y In S Select x & y
                                      d(k) = Val(Lbl(f, "lblJ" & k))
                                  Next
                                  d("min") = Val(Lbl(f, "lblAllResult"))
                              End Sub)
                   Finally
                       File.Delete(fn)
                   End Try
               End Sub)
        Return d
    End Function

    ' 平屋 6×6 m, 軽い建物, Z 1.0, 略算: Qr = 36 × 0.28 = 10.08; walls 2.0 kN/m, F = D = 1: P X 2×2.0×3 = 12.00, Y 2×2.0×2 = 8.00;
    ' laid out symmetrically (偏心 0) → Fe 1.000; one storey → Fs 1.00; 評点 12.000/10.08 → 1.19, 8.000/10.08 → 0.79; min 0.79.
    ' 2階建て, 略算 with S1 48, S2 24 (ratio 0.5): 1F Qr = 48 × 0.72 × (0.4 + 0.6×0.5) = 24.19, 2F Qr = 24 × 0.28 × (1.3 + 0.07/0.5) = 9.68;
    ' P = ΣPwi + ΣCP (伝統構法): 1F X 6.80+4.08+11.70+3.75+1.00 = 27.33, Y 4+6+4+6+1.60 = 21.60, 2F X 8.00, Y 12.00;
    ' Pd = P·Fs·Fe truncated to 3 places, 評点 = Pd/Qr rounded down to 2, the minimum of the four.
    <Fact> Public Sub ReportGivesRequiredStrengthAndScores()
        Dim d = Result(False)
        Assert.Equal({10.08D, 12D, 1D, 1D, 12D, 1.19D, 10.08D, 8D, 1D, 1D, 8D, 0.79D, 0.79D},
                     {"Qrx1", "Px1", "Fx1", "Ex1", "Pdx1", "tx1", "Qry1", "Py1", "Fy1", "Ey1", "Pdy1", "ty1", "min"}.Select(Function(k) d(k)))
        d = Result(True)
        Assert.Equal({24.19D, 27.33D, 24.19D, 21.6D, 9.68D, 8D, 9.68D, 12D}, S.SelectMany(Function(s) {d("Qr" & s), d("P" & s)}))
        For Each x In S
            Assert.InRange(d("F" & x), 0.5D, 1D)
            Assert.InRange(d("E" & x), 0.4D, 1D)
            Assert.Equal(Math.Truncate(d("P" & x) * d("F" & x) * d("E" & x) * 1000) / 1000, d("Pd" & x))
            Assert.Equal(Math.Floor(d("Pd" & x) / d("Qr" & x) * 100) / 100, d("t" & x))
        Next
        Assert.Equal(S.Min(Function(x) d("t" & x)), d("min"))
    End Sub
End Class
