''' <summary>
''' A settings form that loads saved values into text boxes, lets the user edit them, and writes
''' them back to the ini file and the shared sindanINFO structure. On load, getIniDat fills
''' sindanINFO, and getIniName("GENCHO") returns comma-separated lines. The first field of each line
''' fills the combo box, and selecting an entry copies its second field into txtGenchouNo. Saving
''' runs confirm, then validate, then write, and closes the form only when the write succeeds.
''' KeyDown handlers move focus on Enter.
''' </summary>
Public Class BFrmInit

    ''' <summary>
    ''' Holds one comma-separated line per combo entry, in the same order, so the combo's
    ''' SelectedIndex indexes this list directly.
    ''' </summary>
    Private GenchoList As New ArrayList
    Private KenshuList As New ArrayList


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click


        ' The question comes first, so answering No leaves nothing validated or written.
        If MsgBoxYN("初期設定情報を保存してよろしいですか？", "Q") = DialogResult.No Then
            Exit Sub
        End If

        If DatValidate() = False Then
            Exit Sub
        End If

        ' setIniDat returns Object, and CBool turns an early Exit Function (Nothing) into False.
        If Not CBool(setIniDat()) Then
            Exit Sub
        End If

        ' Reached only after a successful write, so a failed save keeps the user's edits on
        ' screen.
        Me.Close()

    End Sub

    Private Sub BFrmInit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim work As New ArrayList

        '初期設定の読込み
        getIniDat()

        '厚労省相談士認定番号リスト取得
        GenchoList = getIniName("GENCHO")

        '厚労省相談士名コンボボックスの設定

        For i As Integer = 0 To GenchoList.Count - 1

            Dim tempitem() As String
            ' Only field 0 goes into the combo, keeping combo index i aligned with GenchoList
            ' index i.
            tempitem = Split(CStr(GenchoList.Item(i)), ",")

            cmbGenChouName.Items.Add(tempitem(0))

        Next
        ' Runs after the combo is filled, so the saved name is applied to a populated list.
        showDat()

    End Sub

    ''' <summary>
    ''' Returns True after a full write, False if an exception occurs, and Nothing if its own
    ''' validation fails.
    ''' </summary>
    Function setIniDat()

        ' Each line is written as a key prefix directly followed by its value.
        Const INI_SINDAN_YUUBIN = "SINDAN_ZIP="
        Const INI_SINDAN_ADDRESS = "SINDAN_ADDRESS="
        Const INI_SINDAN_TEL = "SINDAN_TEL="
        Const INI_SINDAN_COMPANY = "SINDAN_COMPANY="
        Const INI_SINDAN_NAME = "SINDAN_NAME="
        Const INI_SINDAN_NO = "SINDAN_NO="
        Const INI_SINDAN_GENCHONAME = "SINDAN_GENCHONAME="
        Const INI_SINDAN_GENCHONO = "SINDAN_GENCHONO="
        Const INI_SOUDAN_NO1 = "SOUDAN_NO="

        Dim strInifile As String
        Dim writeFile As System.IO.StreamWriter = Nothing


        Try

            If DatValidate() = False Then
                Exit Function
            End If

            '初期設定ファイルに書込み
            If System.IO.File.Exists(EPDWA_IniFile) Then
                System.IO.File.Delete(EPDWA_IniFile)
            End If
            ' Encoding.Default is the system ANSI code page, so whatever reads this file back must
            ' use the same encoding.
            writeFile = New System.IO.StreamWriter(EPDWA_IniFile, False, System.Text.Encoding.Default)
            ' The postal code is stored as its two parts joined by a hyphen, so "123" and "4567"
            ' give "SINDAN_ZIP=123-4567". showDat splits it back on that hyphen.
            writeFile.WriteLine(INI_SINDAN_YUUBIN & txtSindanYuubin1.Text & "-" & txtSindanYuubin2.Text)
            writeFile.WriteLine(INI_SINDAN_ADDRESS & txtSindanAddress.Text)
            writeFile.WriteLine(INI_SINDAN_TEL & txtSindanTel.Text)
            writeFile.WriteLine(INI_SINDAN_COMPANY & txtSindanCompany.Text)
            ' The name and number keys are written with empty values, and their text boxes are not
            ' saved.
            writeFile.WriteLine(INI_SINDAN_NAME & "")
            writeFile.WriteLine(INI_SINDAN_NO & "")
            writeFile.WriteLine(INI_SINDAN_GENCHONAME & cmbGenChouName.Text)
            writeFile.WriteLine(INI_SINDAN_GENCHONO & txtGenchouNo.Text)
            writeFile.WriteLine(INI_SOUDAN_NO1 & txtSoudanNo1.Text)

            '設定を診断者情報構造体へ設定
            sindanINFO.sindanYuubin = (txtSindanYuubin1.Text & "-" & txtSindanYuubin2.Text)
            sindanINFO.sindanAddress = txtSindanAddress.Text
            sindanINFO.sindanTel = txtSindanTel.Text
            sindanINFO.sindanCampany = txtSindanCompany.Text
            sindanINFO.genchouName = cmbGenChouName.Text
            sindanINFO.genchouNo = txtGenchouNo.Text
            sindanINFO.soudanNo1 = txtSoudanNo1.Text
            setIniDat = True


        Catch ex As Exception
            ' The error is logged, not rethrown, and False is returned so btnSave keeps the form
            ' open after a failed write.
            LogOut("ER", "Iniファイル更新時にエラーが発生しました。詳細：" & ex.Message, True)
            setIniDat = False
        Finally
            ' Runs on both paths, closing and flushing the writer. writeFile stays Nothing if the
            ' constructor threw.
            If Not writeFile Is Nothing Then
                writeFile.Close()
            End If
        End Try


    End Function

    Private Function showDat()

        Dim pstrMc(), pstrSn() As String
        Dim i As Integer
        Dim strGenchoLine As String

        ' "123-4567" splits into "123" and "4567". With no hyphen, the single element goes to the
        ' first box and the second box is not touched.
        pstrMc = Split(sindanINFO.sindanYuubin, "-")
        If pstrMc.Length = 1 Then
            txtSindanYuubin1.Text = pstrMc(0)
        Else
            txtSindanYuubin1.Text = pstrMc(0)
            txtSindanYuubin2.Text = pstrMc(1)
        End If
        txtSindanAddress.Text = sindanINFO.sindanAddress
        txtSindanTel.Text = sindanINFO.sindanTel
        txtSindanCompany.Text = sindanINFO.sindanCampany
        txtSindanName.Text = sindanINFO.sindanName
        txtSindanNo.Text = sindanINFO.sindanNo
        cmbGenChouName.Text = sindanINFO.genchouName
        txtGenchouNo.Text = sindanINFO.genchouNo
        txtSoudanNo1.Text = sindanINFO.soudanNo1

    End Function

    ''' <summary>
    ''' Checks stop at the first failure, show a message, and focus that box. Postal parts may be
    ''' empty or numeric, and both number fields must be exactly 6 characters.
    ''' </summary>
    Private Function DatValidate() As Boolean

        ' An empty box passes, but "12a" fails IsNumeric and is rejected.
        If txtSindanYuubin1.Text <> "" And IsNumeric(txtSindanYuubin1.Text) = False Then
            MsgBoxErr("郵便番号は数値のみです")
            txtSindanYuubin1.Focus()
            Return False
        End If

        If txtSindanYuubin2.Text <> "" And IsNumeric(txtSindanYuubin2.Text) = False Then
            MsgBoxErr("郵便番号は数値のみです")
            txtSindanYuubin2.Focus()
            Return False
        End If


        ' Only the length is checked, so "12345" is rejected while "ABCDEF" passes.
        If Len(txtGenchouNo.Text) <> 6 Then
            MsgBoxErr("相談士No.は6桁で入力して下さい")
            txtGenchouNo.Focus()
            Return False
        End If

        If Len(txtSoudanNo1.Text) <> 6 Then
            MsgBoxErr("相談士No.は6桁で入力して下さい")
            txtSoudanNo1.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Together these handlers form the Enter chain Company, Name, Yuubin1, Yuubin2, Address, Tel,
    ''' No, then the combo.
    ''' </summary>
    Private Sub txtSindanCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSindanCompany.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtSindanName.Focus()
        End If

    End Sub

    Private Sub txtSindanYuubin1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSindanYuubin1.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtSindanYuubin2.Focus()
        End If
    End Sub

    Private Sub txtSindanYuubin2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSindanYuubin2.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtSindanAddress.Focus()
        End If

    End Sub

    Private Sub txtSindanAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSindanAddress.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtSindanTel.Focus()
        End If


    End Sub

    Private Sub txtSindanTel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSindanTel.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtSindanNo.Focus()
        End If

    End Sub

    Private Sub txtSindanNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSindanNo.KeyDown

        If e.KeyCode = Keys.Enter Then
            cmbGenChouName.Focus()
        End If

    End Sub

    ''' <summary>
    ''' It has no Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub txtGenChouName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        End If

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtSindanName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSindanName.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtSindanYuubin1.Focus()
        End If


    End Sub

    Private Sub cmbGenChouName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGenChouName.SelectedIndexChanged

        ' A cleared selection or blank text empties the number box instead of indexing GenchoList
        ' with -1.
        If cmbGenChouName.SelectedIndex = -1 Or cmbGenChouName.Text = "" Then
            '未選択の場合、クリアして終了
            txtGenchouNo.Text = ""
            Exit Sub
        End If
        Dim tempitem() As String

        '相談士番号の設定
        tempitem = Split(CStr(GenchoList.Item(cmbGenChouName.SelectedIndex)), ",")
        txtGenchouNo.Text = tempitem(1)
    End Sub

End Class
