''' <summary>
''' Writes a categorised log line through the default trace listener to the file named by
''' TraceLogPath and, when asked, also shows it in a message box.
''' </summary>
Public Class C_Trace

    Public Shared Sub LogOut(ByVal Category As String, ByVal logStr As String, Optional ByVal msgBoxFL As Boolean = False)

        'デフォルトのトレースリスナーを得る
        Dim objDefaultTrace As System.Diagnostics.DefaultTraceListener
        objDefaultTrace = Trace.Listeners("Default")
        '出力するログファイル名を設定
        objDefaultTrace.LogFileName = TraceLogPath
        objDefaultTrace.WriteLine(logStr, Category)

        If msgBoxFL = True Then
            Dim pattern As Integer
            ' Only the "ER" category gets the fixed error caption and critical icon; any other
            ' category becomes the caption and uses the information icon.
            If Category = "ER" Then
                pattern = MsgBoxStyle.Critical
                MessageBox.Show(logStr, "エラー発生", MessageBoxButtons.OK, CType(pattern, MessageBoxIcon))
            Else
                pattern = MsgBoxStyle.Information
                MessageBox.Show(logStr, Category, MessageBoxButtons.OK, CType(pattern, MessageBoxIcon))
            End If
        End If

    End Sub

End Class
