''' <summary>
''' Lets the user register a number and an examiner name once per installation. On load it ends the
''' program if the registration file already exists in the startup folder; otherwise it loads
''' entryList through setEntryList. Check enables the Entry button only when the typed number and
''' names match an entryList record. Entry re-checks the input, writes the registration file as
''' character codes, marks it read-only and hidden, and copies the values into sindanINFO.
''' </summary>
Public Class FrmEntry
    ''' <summary>
    ''' The folder and file name are combined the same way by chkRegInfo and btnEntry_Click, so the
    ''' file written here is the one found on the next start.
    ''' </summary>
    Private regPath As String = Application.StartupPath
    Private regFile As String = "regWhite.dat"

    Private Sub FrmEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '登録済み→終了
        If Not chkRegInfo() Then
            MsgBoxErr("既に登録No.は設定されています。再度設定することはできません。プログラムを終了します。")
            End
        End If

        setEntryList()
    End Sub
    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click

        '入力情報チェック
        If checkEntryData() Then
            'データが一致する
            btnEntry.Visible = True
        Else
            ' Hiding the Entry button means a failed check always needs a new successful check
            ' before anything can be registered.
            btnEntry.Visible = False
            MsgBoxErr("入力された情報が正しくありません。正しいNo・氏名を入力して下さい。また登録NO.が7桁で入力されているかご確認下さい。")
            txtEntryNo.Text = ""
            txtEntryName.Text = ""
            txtEntryName2.Text = ""
        End If
    End Sub

    Function checkEntryData() As Boolean

        Dim retstr As Boolean = False

        For i As Integer = 0 To entryList.Length - 1

            ' A record needs a non-empty, exactly equal number and then one of two name rules.
            If txtEntryNo.Text = entryList(i).entryNo And txtEntryNo.Text <> "" Then

                If txtEntryName.Text = entryList(i).entryName And txtEntryName.Text <> "" And txtEntryName2.Text = entryList(i).entryName2 And txtEntryName2.Text <> "" Then
                    '一致
                    retstr = True
                    Exit For

                ElseIf InStr(txtEntryNo.Text, "S") > 0 And txtEntryName.Text = entryList(i).entryName And txtEntryName.Text <> "" And txtEntryName2.Text = entryList(i).entryName2 Then
                    '一致：自治体
                    retstr = True
                    Exit For
                End If


            End If


        Next
        Return retstr

    End Function

    Private Sub btnEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntry.Click

        '情報に誤りないか？
        Dim wMsg As String = "入力された登録No・診断者氏名で設定します。以後変更できません。処理を続行してよろしいですか？"
        Dim dgRet As DialogResult = MessageBox.Show(wMsg, "登録処理", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dgRet = DialogResult.No Then Exit Sub

        '情報が正しいかチェック
        If Not checkEntryData() Then
            btnEntry.Visible = False
            MsgBoxErr("入力された情報が正しくありません。正しいNo・氏名を入力して下さい。また登録NO.が6桁で入力されているかご確認下さい。")
            txtEntryNo.Text = ""
            txtEntryName.Text = ""
            txtEntryName2.Text = ""
            Exit Sub
        End If

        '登録ファイルに書出し・診断者情報を作成
        Dim sw As System.IO.StreamWriter
        Dim fn As String

        Dim wname As String


        '**********　診断者情報を書き込む　**********

        Try

            If Not System.IO.Directory.Exists(regPath) Then
                System.IO.Directory.CreateDirectory(regPath)
            End If

            ' False overwrites any existing file instead of appending.
            sw = New System.IO.StreamWriter(regPath + "\" + regFile, False, System.Text.Encoding.UTF8)

            '登録番号(七桁)

            For i As Integer = 1 To 7
                ' Only the first seven characters are written, each as its Asc code plus a comma,
                ' e.g. "1234567" becomes "49,50,51,52,53,54,55,".
                fn = fn & Asc(Mid(txtEntryNo.Text, i, 1)) & ","
            Next
            sw.WriteLine("登録番号=" & fn)

            ' The two names are joined with a full-width space, and every character of the result
            ' is encoded the same way as the number.
            wname = txtEntryName.Text & "　" & txtEntryName2.Text
            fn = ""
            For i As Integer = 1 To Len(wname)
                fn = fn & Asc(Mid(wname, i, 1)) & ","
            Next
            sw.WriteLine("診断者名=" & fn)

        Catch ex As Exception
            MessageBox.Show("登録処理時にエラーが発生しました。エラー詳細：" & ex.Message, "登録処理", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            ' Finally also runs after the Exit Sub in Catch, so the writer is closed and flushed
            ' before the attributes are changed.
            If sw IsNot Nothing Then
                sw.Close()
            End If
        End Try
        '読取専用
        '隠し属性
        Try
            Dim attrInfo As New System.IO.FileInfo(regPath + "\" + regFile)
            ' The two flags are separate bits, so adding them combines them.
            attrInfo.Attributes = System.IO.FileAttributes.ReadOnly + System.IO.FileAttributes.Hidden

            'グローバルを書き換える
            sindanINFO.sindanNo = txtEntryNo.Text

            ' sindanINFO is updated only if setting the attributes succeeded, though the file
            ' itself already exists by then.
            sindanINFO.sindanName = wname
            MessageBox.Show("登録処理が完了しました", "登録処理", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show("登録処理時にエラーが発生しました。エラー詳細：" & ex.Message, "登録処理", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' The form closes even when setting the attributes failed.
        Me.Close()

    End Sub

    ''' <summary>
    ''' レジストリへのアクセスを行わず、ファイルシステムにアクセスし、登録番号が書き込まれてるかを確認する
    ''' </summary>
    ''' <returns>true：書込なし</returns>
    ''' <remarks></remarks>
    Private Function chkRegInfo() As Boolean
        ' Returns True only when the file is absent. An existing file, or an exception while
        ' checking, gives False, which the load handler treats as already registered.
        Dim retstr As Boolean = False
        Dim fn(2) As String
        Dim i As Integer = 0
        Try
            If Not System.IO.File.Exists(regPath + "\" + regFile) Then
                retstr = True
                Return retstr
            End If
        Catch ex1 As Exception
            retstr = False
            Return retstr
        End Try

        Return retstr


    End Function

    Public Function MsgBoxErr(ByVal msg As String)
        MessageBox.Show(msg, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub txtEntryNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntryNo.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves focus from the number to the first name, then to the second name, then to the
    ''' Check button.
    ''' </summary>
    Private Sub txtEntryNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEntryNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEntryName.Focus()
        End If
    End Sub

    Private Sub txtEntryName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEntryName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEntryName2.Focus()
        End If
    End Sub

    Private Sub txtEntryName2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEntryName2.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnCheck.Focus()
        End If
    End Sub


End Class
