' Acts as the MDI parent window. On load it checks for required files beside the executable, loads
' the entry list, reads the diagnoser's registration from regWhite.dat (or asks for it through
' FrmEntry), reads settings, then opens FrmMenuMain as a child. The toolbar drives the workflow
' through the shared targetFileName and excelSaveFL. In targetFileName, "new" marks a fresh
' record, an empty string means nothing is loaded, and any other value is the loaded Excel path.
' New and Open offer to save the current workbook before clearing globals, and Save sets
' excelSaveFL so that closing the window does not prompt again.
Option Strict Off
Option Explicit On 
Imports System.IO
Partial Public Class StartParent

    Public Sub New()
        MyBase.New()

        'Windows フォーム デザイナでは、このコール
        InitializeComponent()

        'InitializeComponent() コール後に初期化を追加

    End Sub

    Private Section_Menu As String
    Private Section_Category As Integer

    ''' <summary>
    ''' setEntryList must run before chkRegInfo, because the registration check matches against
    ''' entryList through getSindanNoFromEntryData.
    ''' </summary>
    Private Sub StartParent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '必要なライブラリ,データファイルが存在するか確認
        If checkInstall() = False Then
            C_Trace.LogOut("ER", "このアプリケーションは正常にインストールされていません。アプリケーションを終了します。", True)
            Me.Dispose()
            Exit Sub
        End If

        '入力規制ファイル名リスト
        setEntryList()

        '診断者氏名・登録番号確認（登録されていればセット）
        If Not chkRegInfo() Then
            MessageBox.Show("診断者氏名・登録Noの登録処理が行われていません。まず登録処理を行います。", "登録処理", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim frmE As New FrmEntry
            frmE.ShowDialog(Me)
            ' FrmEntry is expected to fill sindanINFO, so an empty number after the dialog closes
            ' means registration did not complete and the application ends.
            If sindanINFO.sindanNo = "" Then
                MsgBoxErr("診断者氏名・登録Noが正しく登録されませんでした。アプリケーションを終了します")
                Me.Dispose()
                Exit Sub
            End If
        End If

        If Not getIniDat() Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        Dim frmMenu As New FrmMenuMain
        frmMenu.MdiParent = Me
        frmMenu.Show()
    End Sub

    ''' <summary>
    ''' Returns True only when regWhite.dat exists, parses without error, and its number and name
    ''' both resolve against the entry list. Each line has the form key=codes, where codes are
    ''' comma-separated character codes. Lines fill regdatInfo in order: the first line gives the
    ''' number and the second the name.
    ''' </summary>
    Private Function chkRegInfo() As Boolean
        Dim regData() As String
        Dim regdata2() As String

        Dim strFilePath As String = Application.StartupPath
        Dim strFileName As String = "regWhite.dat"

        Dim sr As StreamReader
        Dim strReadInfo As String
        ' There are three slots. A fourth line would index past them; that exception is caught
        ' below and the function returns False.
        Dim regdatInfo(2) As String
        Dim regdatIDX As Integer = 0

        Try
            '登録情報読込（登録されていればセット）
            If Not File.Exists(strFilePath + "\" + strFileName) Then
                chkRegInfo = False
                Exit Function
            End If

            sr = New StreamReader(strFilePath + "\" + strFileName, System.Text.Encoding.UTF8)
            strReadInfo = sr.ReadLine()
            While Not strReadInfo Is Nothing
                regData = strReadInfo.Split("=")

                ' A line without "=" makes regData(1) throw, which is caught below. The bound
                ' Length - 2 skips the last piece: "12,34," splits into "12", "34" and "", and
                ' only the first two become characters.
                regdata2 = regData(1).Split(",")
                For i As Integer = 0 To regdata2.Length - 2
                    regdatInfo(regdatIDX) = regdatInfo(regdatIDX) + Chr(CInt(regdata2(i)))
                Next
                regdatIDX += 1

                strReadInfo = sr.ReadLine()
            End While
            sindanINFO.sindanNo = regdatInfo(0)
            sindanINFO.sindanName = regdatInfo(1)

            ' Replaces the raw number with the full entryNo from the entry list. When there is no
            ' match the result is Nothing, which VB compares equal to "", so the check below
            ' returns False.
            sindanINFO.sindanNo = getSindanNoFromEntryData(regdatInfo(0), regdatInfo(1))
            If sindanINFO.sindanNo = "" Or sindanINFO.sindanName = "" Then
                chkRegInfo = False
                Exit Function
            End If
        Catch ex As Exception
            chkRegInfo = False
            Exit Function
        Finally
            ' This guard is needed because when the file is missing, Exit Function inside Try
            ' still runs Finally with sr never assigned.
            If Not sr Is Nothing Then
                sr.Close()
            End If
        End Try

        chkRegInfo = True
    End Function

    ''' <summary>
    ''' All five files are checked even after one fails. Dir returns an empty string for a path that
    ''' does not exist, so any single missing file makes the result False.
    ''' </summary>
    Private Function checkInstall() As Boolean
        Dim retV As Boolean = True

        If Dir(Application.StartupPath + "\EPDWA.ini") = "" Then
            retV = False
        End If
        If Dir(Application.StartupPath + "\NameList.ini") = "" Then
            retV = False
        End If
        If Dir(Application.StartupPath + "\Interop.Excel.dll") = "" Then
            retV = False
        End If
        If Dir(Application.StartupPath + "\ORIGINAL_DET.xlt") = "" Then
            retV = False
        End If
        If Dir(Application.StartupPath + "\OutImage_DET.xlt") = "" Then
            retV = False
        End If

        checkInstall = retV
    End Function

    Private Sub MenuFile_LogIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Close raises StartParent_Closing, so the unsaved-data prompt still runs before the window
    ''' goes away.
    ''' </summary>
    Private Sub MenuFile_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' When TextStr is given, a child matches only if both its Name and its caption are equal; when
    ''' TextStr is empty, the Name alone decides. The first match is restored if minimized and then
    ''' activated, and True tells the caller not to open another copy.
    ''' </summary>
    Private Function checkActiveChildren(ByVal frmChildren As String, _
                                Optional ByVal TextStr As String = "") As Boolean
        Dim efrm As Form
        For Each efrm In MdiChildren
            If efrm.Name = frmChildren And TextStr <> "" And efrm.Text = TextStr Then
                If efrm.WindowState = FormWindowState.Minimized Then
                    efrm.WindowState = FormWindowState.Normal
                End If
                efrm.Activate()
                Return True
            ElseIf efrm.Name = frmChildren And TextStr = "" Then
                If efrm.WindowState = FormWindowState.Minimized Then
                    efrm.WindowState = FormWindowState.Normal
                End If
                efrm.Activate()
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Prompts only when a real file is loaded and excelSaveFL shows it has not been saved since it
    ''' was opened or created. e.Cancel is never set, so answering No or a failed save still lets
    ''' the window close.
    ''' </summary>
    Private Sub StartParent_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If targetFileName <> "new" And targetFileName <> "" And excelSaveFL = False Then
            If MsgBoxYN("データをExcelに保存しますか？", "Q") = MsgBoxResult.No Then
                Exit Sub
            End If

            If saveSeiExcelFile() Then
                MsgBoxYN(targetFileName + "にデータを保存しました。", "INFO")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Buttons are dispatched by their caption text, so a caption changed in the designer needs a
    ''' matching Case.
    ''' </summary>
    Private Sub ToolBar_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar.ButtonClick
        Select Case e.Button.Text
            Case "ﾒﾆｭｰ"
                If checkActiveChildren("FrmMenuMain") = True Then
                    Exit Sub
                End If
                Dim frmMenu As New FrmMenuMain
                frmMenu.MdiParent = Me
                frmMenu.Show()
            Case "新 規"
                If Len(targetFileName) > 0 And targetFileName <> "new" Then
                    If MsgBoxYN("現在表示中のデータをExcelに保存しますか？", "Q") = MsgBoxResult.Yes Then
                        If Not saveSeiExcelFile() Then
                            Exit Sub
                        End If
                        MsgBoxYN(targetFileName + "にデータを保存しました。", "INFO")
                    End If
                End If
                ' Globals are cleared before targetFileName becomes "new", so SfrmInfo starts from
                ' an empty record.
                releaseGlobals()
                targetFileName = "new"
                Dim frmNew As New SfrmInfo
                frmNew.ShowDialog(Me)
                frmNew.Dispose()
                excelSaveFL = False
            Case "開  く"
                If targetFileName <> "new" And targetFileName <> "" Then
                    If MsgBoxYN("現在表示中のデータをExcelに保存しますか？", "Q") = MsgBoxResult.Yes Then
                        If Not saveSeiExcelFile() Then
                            Exit Sub
                        End If
                        MsgBoxYN(targetFileName + "にデータを保存しました。", "INFO")
                    End If
                End If
                ' targetFileName is cleared first so that, if the file dialog is cancelled, ""
                ' marks that no data is loaded. setTargetFile's result is not checked, so SfrmInfo
                ' opens either way.
                targetFileName = ""
                releaseGlobals()
                setTargetFile()
                Dim frmOpen As New SfrmInfo
                frmOpen.ShowDialog(Me)
                frmOpen.Dispose()
                excelSaveFL = False
            ' An empty targetFileName means nothing is loaded. Otherwise SaveDataAsNew lets the
            ' user pick a destination before writing, and setting excelSaveFL to True suppresses
            ' the prompt on close.
            Case "保 存"
                If targetFileName = "" Then
                    MsgBoxErr("データが存在しません。")
                    Exit Sub
                Else
                    If SaveDataAsNew(SaveFileDialog) = False Then
                        Exit Sub
                    End If
                End If
                If Not saveSeiExcelFile() Then
                    Exit Sub
                End If
                MsgBoxYN(targetFileName + "にデータを保存しました。", "INFO")
                excelSaveFL = True
            Case "設 定"
                Dim frmOpen As New BFrmInit
                frmOpen.ShowDialog(Me)
                frmOpen.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Also returns False when the dialog is cancelled, because the function then ends without a
    ''' Return and yields the Boolean default. The ".xls" test looks for the text anywhere in the
    ''' lowercased path. targetFileName is set before the read, so it keeps the path even if
    ''' readSeiExcelFile fails.
    ''' </summary>
    Private Function setTargetFile() As Boolean
        Try
            With Me.OpenFileDialog
                .Title = "ファイル名を指定して下さい"
                .Filter = "EXCELファイル(*.xls)|*.xls"

                If .ShowDialog() = DialogResult.OK Then
                    If InStr(LCase(.FileName), ".xls") > 0 Then
                        targetFileName = .FileName

                        If setDataToINFO() = False Then
                            Return False
                        End If

                        Return True
                    Else
                        MsgBoxErr("指定できるのはEXCELファイル（*.xls）です。正しいファイルを指定して下さい")
                        Return False
                    End If
                End If

            End With
        Catch ex As Exception
            C_Trace.LogOut("ER", "ファイルOPEN時にエラーが発生しました。詳細：" + ex.Message + vbCrLf, True)
            Return False
        End Try
    End Function

    Private Function setDataToINFO() As Boolean

        If Not readSeiExcelFile() Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' A match needs the first six characters of the numbers to agree and the name, with full-width
    ''' spaces removed, to equal entryName joined with entryName2. For example, "1234567" matches an
    ''' entryNo of "123456A" on the number part. The first match wins; with no match, Nothing is
    ''' returned.
    ''' </summary>
    Public Function getSindanNoFromEntryData(ByVal datNo As String, ByVal datName As String) As String
        Dim EntryName As String
        Dim j As Integer
        Dim sindanNoWk As String

        EntryName = Replace(datName, "　", "")
        For j = 0 To entryList.Length - 1
            If Microsoft.VisualBasic.Left(datNo, 6) = Microsoft.VisualBasic.Left(entryList(j).entryNo, 6) And EntryName = entryList(j).entryName + entryList(j).entryName2 Then
                sindanNoWk = entryList(j).entryNo
                Exit For
            End If
        Next
        Return sindanNoWk
    End Function
End Class
