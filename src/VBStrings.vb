''' <summary>
''' Returns a string's byte length in Shift_JIS, e.g. "aあ" gives 3.
''' </summary>
Public Class VBStrings

    ' 指定された文字でのバイト数を返す
    Public Shared Function LenB(ByVal stTarget As String) As Integer

        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)

    End Function

End Class
