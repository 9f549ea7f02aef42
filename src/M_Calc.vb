Option Strict Off
Option Explicit On

''' <summary>
''' Helpers that format and round numbers to a given number of decimal places and sum one column of
''' a table through Calcre.
''' </summary>
Module M_Calc

    '-------------------------------------------------------------------------------
    '　機能：　　数値を小数点以下 keta 桁の文字列にする（四捨五入、0 埋め）
    '　備考：　　空白・Nothing・DBNull は "" のまま返す
    '-------------------------------------------------------------------------------
    Public Function ketaMake(ByVal value As Object, ByVal keta As Integer) As String
        If value Is Nothing OrElse IsDBNull(value) OrElse Trim(CStr(value)) = "" Then Return ""
        ' Val reads only the leading number, so "12abc" gives 12 and non-numeric text gives 0; the
        ' leading 0 in the pattern keeps one integer digit, so 0.5 with keta 2 gives "0.50".
        Return Format(CDec(Val(value)), "##0." & New String("0"c, keta))
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　小数点以下 keta 桁未満を切り捨てる
    '-------------------------------------------------------------------------------
    Public Function Kirisute(ByVal value As Decimal, ByVal keta As Integer) As String
        Dim f As Decimal = CDec(10 ^ keta)
        ' Example with keta 2: 3.14159 * 100 = 314.159, truncated to 314, divided back to 3.14 and
        ' formatted as "3.14"; truncation moves toward zero, so -3.149 gives "-3.14".
        Return ketaMake(Math.Truncate(value * f) / f, keta)
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　小数点以下 keta 桁未満を切り下げる
    '-------------------------------------------------------------------------------
    Public Function ToRoundDown(ByVal value As Double, ByVal keta As Integer) As Decimal
        Dim f As Decimal = CDec(10 ^ keta)
        ' Floor moves toward negative infinity, unlike Kirisute: -3.141 with keta 2 gives -3.15,
        ' and the result is a Decimal, not text.
        Return Math.Floor(CDec(value) * f) / f
    End Function

    '-------------------------------------------------------------------------------
    '　機能：　　壁・柱テーブルの指定列の合計（Pwi, CP）
    '-------------------------------------------------------------------------------
    Public Function getPwSum(ByVal dt As DataTable, ByVal col As Integer) As Decimal
        ' A missing table sums to 0 without calling Calcre.
        If dt Is Nothing Then Return 0
        Return Calcre(dt, col)
    End Function

    '　剛性（Swi, CS）の合計
    Public Function getSwSum(ByVal dt As DataTable, ByVal col As Integer) As Decimal
        ' The same sum as getPwSum; only the col argument selects which column is summed.
        Return getPwSum(dt, col)
    End Function

    '　柱耐力（CP）の合計
    Public Function getPcSum(ByVal dt As DataTable, ByVal col As Integer) As Decimal
        Return getPwSum(dt, col)
    End Function

End Module
