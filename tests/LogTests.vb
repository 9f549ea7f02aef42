''' <summary>
''' Writes one trace entry with level "ER", checks that the log holds "ER: message", then rotates
''' the log. Afterwards the live log must be gone and the backup must hold the entry. Both files are
''' deleted before and after, so no older content can satisfy the checks.
''' </summary>
Public Class LogTests
    <Fact>
    Public Sub LogEntryIsWrittenAndRotatedToBackup()
        UI.Run(Sub()
                   File.Delete(TraceLogPath)
                   File.Delete(TraceLogBakPath)
                   Try
                       C_Trace.LogOut("ER", "ログ出力の確認")
                       Assert.Contains("ER: ログ出力の確認", File.ReadAllText(TraceLogPath))
                       LotateLogFile()
                       Assert.False(File.Exists(TraceLogPath))
                       Assert.Contains("ER: ログ出力の確認", File.ReadAllText(TraceLogBakPath))
                   Finally
                       File.Delete(TraceLogPath)
                       File.Delete(TraceLogBakPath)
                   End Try
               End Sub)
    End Sub
End Class
