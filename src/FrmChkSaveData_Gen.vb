''' <summary>
''' Lets the user pick an Excel file to load, or choose new data, and passes the outcome to the rest
''' of the program through the shared targetFileName. setLoadType must run before the form is shown,
''' because Load reads loadType once to decide whether the second open button appears. Both open
''' buttons go through setTargetFile, which stores the chosen path and then loads it via
''' setDataToINFO. The form closes only when a file is accepted or "new" is chosen; a cancelled
''' dialog or a failed read leaves it open.
''' </summary>
Public Class FrmChkSaveData_Gen

    Dim loadType As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Function setLoadType(ByVal tmpLoadType As Integer)
        loadType = tmpLoadType
    End Function

    Private Sub btnOpenDat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDat.Click
        If setTargetFile(1) = True Then
            Me.Close()
        End If
    End Sub

    Private Sub btnNewDat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDat.Click
        ' The literal "new" stands in for a file path to mark the choice of new data.
        targetFileName = "new"
        Me.Close()
    End Sub

    Private Sub btnOpenSeiDat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenSeiDat.Click
        If setTargetFile(2) = True Then
            Me.Close()
        End If
    End Sub


    Private Function setTargetFile(ByVal datType As Integer) As Boolean

        Try
            With OpenFileDialog
                .Title = "ファイル名を指定して下さい"
                .Filter = "EXCELファイル(*.xls)|*.xls"
                ' When the dialog is cancelled, nothing is changed and the function returns its
                ' default False.
                If .ShowDialog() = DialogResult.OK Then
                    ' The lower-cased path passes when it contains ".xls" anywhere; for example,
                    ' "C:\Data\Book.XLSX" becomes "c:\data\book.xlsx" and matches.
                    If InStr(LCase(.FileName), ".xls") > 0 Or InStr(LCase(.FileName), ".xlsx") > 0 Then
                        targetFileName = .FileName
                        If setDataToINFO(datType) = False Then
                            ' The path is cleared so a failed read leaves no half-accepted file
                            ' behind.
                            targetFileName = ""
                            Return False
                        End If
                        setTargetFile = True
                        excelSaveFL = False
                    Else
                        MsgBoxErr("指定できるのはEXCELファイル（*.xls または *.xlsx）です。正しいファイルを指定して下さい")
                        Return False
                    End If
                End If
            End With
        Catch ex As Exception
            ' Any exception is logged and shown to the user, and the stored path is cleared.
            C_Trace.LogOut("ER", "ファイルOPEN時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, True)
            targetFileName = ""
            Return False
        End Try
    End Function

    Private Function setDataToINFO(ByVal datType As Integer) As Boolean

        '精密診断方式の読込を行う
        If readSeiExcelFile() = False Then
            Return False
        End If

        Return True

    End Function


Private Sub FrmChkSaveData_Gen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ロードタイプと精密診断の想定
        If loadType = 1 Then
            btnOpenSeiDat.Visible = False
        Else
            btnOpenSeiDat.Visible = True
        End If

    End Sub
End Class
