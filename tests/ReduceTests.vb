Public Class ReduceTests
    ' 1F walls of the 2階建て (2F over x 0-4), expected from M_List's tables (点 2.0/3.0/5.0/7.0, bands 2.5/4.0/6.0):
    ' 1: under 2F, 4.0 kN/m, 基礎Ⅱ 接合部Ⅱ: kjList1F 0.9 (3.0) → 0.8 (5.0) = 0.85; cd_Lower(なし) 1.00; 4.0×2×0.85 = 6.80
    ' 2: 平屋 part, 2.4, Ⅰ Ⅰ, 劣化あり: kjListH 1.0; cd_Upper(1, <2.5) 0.85 governs; 2.4×2×0.85 = 4.08
    ' 3: under 2F, 6.0, Ⅲ Ⅲ, 劣化あり: kjList1F 0.7 (5.0) → 0.6 (7.0) = 0.65; cd_Lower(1, ≥6.0) 0.80; 6.0×3×0.65 = 11.70
    ' 4: 平屋 part, 5.0, 基礎Ⅰ 接合部Ⅳ: kjListH 0.25; cd_Upper(なし) 1.00; 5.0×3×0.25 = 3.75
    <Fact> Public Sub WallReadFromFileGetsItsReduction()
        UI.Run(Sub()
                   Dim fn = Tmp("reduce")
                   Make(True)
                   Try
                       Assert.True(SaveOpen(fn))
                       Assert.Equal({"0.85 1.00 6.80", "*1.00 *0.85 4.08", "0.65 0.80 11.70", "*0.25 *1.00 3.75"},
                                    SWdt_X1.Rows.Cast(Of DataRow).Select(Function(r) r("cf") & " " & r("cdw") & " " & r("Pwi")))
                   Finally
                       File.Delete(fn)
                   End Try
               End Sub)
    End Sub
End Class
