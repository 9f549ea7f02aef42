Option Strict Off
Option Explicit On
Partial Public Class SfrmWallDetail
	Inherits System.Windows.Forms.Form

    ' 仕上げ1・軸組1・軸組2・土塗壁・仕上げ2 の先頭列（コード, 名称, 耐力, 剛性 の順）
    Private ReadOnly pCol() As Integer = {3, 7, 12, 17, 21}

    ''' <summary>
    ''' tmpArray（斜め壁の成分）は 壁No, X, Y, 壁長 の順。省略時は Nothing。
    ''' </summary>
    Public Function setLoadType(ByVal tmploadType As String, ByVal tmpDt As DataTable, Optional ByVal tmpArray As ArrayList = Nothing)
        ' Must be called before the form is shown. The Load handler reads WallDt, LoadType and
        ' nArray, and btnExec passes LoadType and WallDt on to tmpFrm.setFromDetail.
        LoadType = tmploadType
        WallDt = tmpDt
        nArray = tmpArray
    End Function

    Private Sub SfrmWallDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '枠組壁構法は grpKouhou2 で入力する
        grpKouhou2.Visible = (tINFOS.Sindan = 3)
        ' Exactly one of the two group boxes is visible. next_KeyDown skips invisible controls, so
        ' Enter passes over the fields of the unused construction type.
        grpKouhou1.Visible = Not grpKouhou2.Visible
        ' Both the wall-number list and the copy-source list get every wall name in WallDt, in
        ' table order.
        For Each r As DataRow In WallDt.Rows
            cmbWname.Items.Add(r("Wname"))
            cmbCopyWno.Items.Add(r("Wname"))
        Next
        ' For a new wall the fields are reset. When nArray is present, the reset also refills wall
        ' No, X, Y and length from it.
        If LoadType = "new" Then Call btnClear_Click(Nothing, Nothing)
        ' A diagonal wall keeps the wall number given in nArray, so the number box is locked.
        cmbWname.Enabled = nArray Is Nothing
        ' 斜め壁の成分は部材（0:面材 1:筋交）の欄から入力する
        Me.ActiveControl = cmbWname
        ' Row 0 of rowParts is the first finish (面材) and row 1 the first frame (筋交), and element 0
        ' of a row is its code box. Under Sindan 3 these are the frame-wall boxes.
        If nArray IsNot Nothing Then Me.ActiveControl = rowParts()(If(tmpFrm.datN_Buzai = 0, 0, 1))(0)
    End Sub

    ''' <summary>
    ''' Returns the eight part groups, each as code, name, strength, stiffness. The first five are
    ''' the conventional rows in pCol order, and the last three are the frame-wall rows that
    ''' rowParts swaps in.
    ''' </summary>
    Private Function ps() As TextBox()()
        Return New TextBox()() { _
            New TextBox() {txtWall1Code, txtWall1Name, txtWall1, txtWall1Sw}, New TextBox() {txtJikuCode, txtJikuName, txtJiku, txtJikuSw}, _
            New TextBox() {txtJikuCode2, txtJikuName2, txtJiku2, txtJikuSw2}, New TextBox() {txtDokabeCode, txtDokabeName, txtDokabe, txtDokabeSw}, _
            New TextBox() {txtWall2Code, txtWall2Name, txtWall2, txtWall2Sw}, New TextBox() {txtWakuWall1Code, txtWakuWall1Name, txtWakuWall1, txtWakuWall1Sw}, _
            New TextBox() {txtWakuJikuCode, txtWakuJikuName, txtWakuJiku, txtWakuJikuSw}, New TextBox() {txtWakuWall2Code, txtWakuWall2Name, txtWakuWall2, txtWakuWall2Sw}}
    End Function

    '壁1行分の部材欄（pCol の順）
    Private Function rowParts() As TextBox()()
        Dim p As TextBox()() = ps()
        ' Under Sindan 3 the frame-wall groups replace finish 1, frame 1 and finish 2, while frame
        ' 2 and the earth wall keep their boxes, so index i still matches pCol(i). For example,
        ' row 0 becomes txtWakuWall1Code and its three neighbours.
        If tINFOS.Sindan = 3 Then Return New TextBox()() {p(5), p(6), p(2), p(3), p(7)}
        Return p
    End Function

    ''' <summary>
    ''' 壁の1行を画面に展開する。all = False（コピー）は壁No・位置・壁長を除く。
    ''' </summary>
    Friend Sub setRow(ByVal dr As DataRow, ByVal all As Boolean)
        Dim p As TextBox()() = rowParts()
        If all Then
            cmbWname.Text = dr("Wname")
            txtWx.Text = dr("Wx") & ""
            txtWy.Text = dr("Wy") & ""
            txtWlen.Text = dr("Wlen") & ""
        End If
        ' コードの後に名称・耐力・剛性を入れるので、ファイルの値が一覧の値に優先する
        For i As Integer = 0 To 4
            For j As Integer = 0 To 3
                ' Example: i = 2 (frame 2) and j = 3 read column 12 + 3 = 15, its stiffness.
                p(i)(j).Text = dr(pCol(i) + j) & ""
            Next
        Next
        ' A blank cell gives Val 0, and a negative stored index is raised to 0, so item 0 is
        ' selected.
        cmbKaikou.SelectedIndex = Math.Max(0, Val(dr("KoIdx") & ""))
        ' A code missing from tInfo_KisoCode gives -1, which leaves nothing selected.
        ' cmb_SelectedIndexChanged then blanks txtKiso, and btnExec refuses to save until a
        ' foundation is chosen.
        cmbKiso.SelectedIndex = Array.IndexOf(tInfo_KisoCode, dr("kiso") & "")
        cmbSetsugo.SelectedIndex = Array.IndexOf(tInfo_YukaCode, dr("yuka") & "")
        cmbKabeRekka.SelectedIndex = Val(dr("RekkaIdx") & "")
        ' cmbKaikou is set above before these boxes, so its handler's clearing of txtKaikou runs
        ' first. txtJikuf and txtJikuf2 come last because writing the bracing boxes makes setJD
        ' recompute f, and the stored f must win.
        Dim t() As TextBox = {txtKaikou, txtKo, txtJL1, txtJHo1, txtJLd1, txtJL2, txtJHo2, txtJLd2, txtJikuf, txtJikuf2}
        Dim c() As Integer = {26, 27, 40, 41, 42, 43, 44, 45, 11, 16}
        For i As Integer = 0 To 9
            t(i).Text = dr(c(i)) & ""
        Next
    End Sub

    Private Sub btnExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExec.Click
        If cmbWname.Text = "" Or txtWx.Text = "" Or txtWy.Text = "" Or txtWlen.Text = "" Or txtKiso.Text = "" Or txtSetsugo.Text = "" Then
            Call M_Common.MsgBoxErr("壁No・座標・壁長・基礎・接合部はすべてセットして下さい")
            Exit Sub
        End If

        ' getKabe_Data が読み込む値と同じ形で、表の列順（46列）に並べる
        Dim v(45) As String, sp As Decimal, ss As Decimal
        Dim p As TextBox()() = rowParts()
        v(0) = cmbWname.Text
        v(1) = ketaMake(txtWx.Text, 3)
        v(2) = ketaMake(txtWy.Text, 3)
        For i As Integer = 0 To 4
            ' Frame 1 and frame 2 codes are stored in upper case; the other codes keep what was
            ' typed.
            v(pCol(i)) = If(i = 1 Or i = 2, p(i)(0).Text.ToUpper(), p(i)(0).Text)
            v(pCol(i) + 1) = p(i)(1).Text
            v(pCol(i) + 2) = ketaMake(Val(p(i)(2).Text), 1)
            v(pCol(i) + 3) = ketaMake(Val(p(i)(3).Text), 2)
            ' sp and ss add up the five formatted strengths and stiffnesses, with a blank box
            ' counting 0. For example, strengths 1.5, 2.0 and three blanks give sp = 3.5.
            sp += v(pCol(i) + 2)
            ss += v(pCol(i) + 3)
        Next
        v(11) = txtJikuf.Text
        v(16) = txtJikuf2.Text
        v(25) = ketaMake(txtWlen.Text, 3)
        ' An opening width or wall count of zero or less is stored as blank.
        v(26) = If(Val(txtKaikou.Text) > 0, ketaMake(txtKaikou.Text, 3), "")
        v(27) = If(Val(txtKo.Text) > 0, ketaMake(txtKo.Text, 2), "")
        ' SumPw は軸組1・軸組2 を含む基準耐力の合計（doRecalcWall）
        v(28) = ketaMake(sp, 2)
        v(29) = ketaMake(ss, 2)
        v(30) = txtKiso.Text
        v(31) = txtSetsugo.Text
        ' 32-35（cf, cdw, Pwi, Swi）は reCalcWallData が求める。36 SujiIdx, 39 SujiIdx2 は Nothing（既存値のまま）
        v(37) = cmbKabeRekka.SelectedIndex
        ' -1 marks a wall with no opening width, whatever the combo shows.
        v(38) = If(v(26) = "", "-1", CStr(cmbKaikou.SelectedIndex))
        v(40) = txtJL1.Text
        v(41) = txtJHo1.Text
        v(42) = txtJLd1.Text
        v(43) = txtJL2.Text
        v(44) = txtJHo2.Text
        v(45) = txtJLd2.Text

        ' datJiku2 はファイルの追加列（軸組2 の 12-16 と 39-45）、datVal はその他の列
        For i As Integer = 0 To 45
            ' Columns 0-11 go to datVal(0-11) and 17-38 to datVal(12-33). Columns 12-16 go to
            ' datJiku2(0-4) and 39-45 to datJiku2(5-11). For example, column 20 lands in
            ' datVal(15) and column 40 in datJiku2(6).
            If i < 12 Or (i > 16 And i < 39) Then
                tmpFrm.datVal(If(i < 12, i, i - 5)) = v(i)
            Else
                tmpFrm.datJiku2(If(i < 17, i - 12, i - 34)) = v(i)
            End If
        Next
        tmpFrm.setFromDetail(LoadType, WallDt)
        ' A new ordinary wall leaves the form open for the next entry, while editing an existing
        ' wall or entering a diagonal one closes it.
        If LoadType = "exist" Or nArray IsNot Nothing Then Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing each code box fires code_TextChanged, which also blanks that group's name,
        ' strength and stiffness.
        Call datClear(Me)
        cmbKaikou.SelectedIndex = 0
        cmbKiso.SelectedIndex = 0
        cmbSetsugo.SelectedIndex = 0
        cmbKabeRekka.SelectedIndex = 0
        ' Setting SelectedIndex to the value it already has raises no event, so the handler is
        ' called directly to bring txtKiso, txtSetsugo and txtKaikou into line.
        Call cmb_SelectedIndexChanged(Nothing, Nothing)
        If nArray Is Nothing Then
            cmbWname.Text = ""
            Exit Sub
        End If
        cmbWname.Text = nArray(0)
        txtWx.Text = nArray(1)
        txtWy.Text = nArray(2)
        txtWlen.Text = nArray(3)
    End Sub

    Private Sub datClear(ByVal p As Control)
        For Each c As Control In p.Controls
            ' Containers such as group boxes are searched recursively, so every TextBox at any
            ' depth is emptied.
            If TypeOf c Is TextBox Then c.Text = "" Else datClear(c)
        Next
    End Sub

    Private Sub wCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wCopy.Click
        ' The entry goes through Val, so non-numeric text searches for wall 0. When no row
        ' matches, nothing changes, and when several rows match, the first one is used.
        Dim r() As DataRow = WallDt.Select("Wname = " & Val(cmbCopyWno.Text))
        If r.Length > 0 Then setRow(r(0), False)
    End Sub

    '基礎・接合部はコード（Ⅰ～）を、開口は「開口なし」以外のとき開口の欄を使う
    Private Sub cmb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKiso.SelectedIndexChanged, cmbSetsugo.SelectedIndexChanged, cmbKaikou.SelectedIndexChanged
        ' No selection (-1) gives a blank code, which btnExec treats as missing.
        txtKiso.Text = If(cmbKiso.SelectedIndex < 0, "", tInfo_KisoCode(cmbKiso.SelectedIndex))
        txtSetsugo.Text = If(cmbSetsugo.SelectedIndex < 0, "", tInfo_YukaCode(cmbSetsugo.SelectedIndex))
        ' Index 0 is the no-opening item. Clearing txtKaikou there also disables txtKo through
        ' txtKaikou_TextChanged.
        txtKaikou.Enabled = cmbKaikou.SelectedIndex > 0
        If Not txtKaikou.Enabled Then txtKaikou.Text = ""
    End Sub

    '壁の数は開口のある壁に使う
    Private Sub txtKaikou_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKaikou.TextChanged
        txtKo.Enabled = Val(txtKaikou.Text) > 0
    End Sub

    Private Sub cmbWname_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbWname.SelectedIndexChanged
        txtWx.Focus()
    End Sub

    'コードを登録値（wallListP）と部材設定（wallListOrg）から探し、名称・耐力・剛性を入れる（コードを消すと空にする）
    Private Sub code_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWall1Code.TextChanged, txtJikuCode.TextChanged, _
            txtJikuCode2.TextChanged, txtDokabeCode.TextChanged, txtWall2Code.TextChanged, txtWakuWall1Code.TextChanged, txtWakuJikuCode.TextChanged, txtWakuWall2Code.TextChanged
        ' Registered values are searched first, so when a code is in both lists the wallListP
        ' entry is used.
        Dim l As New List(Of WALL_LIST)(wallListP)
        l.AddRange(wallListOrg)
        For Each p As TextBox() In ps()
            If p(0) Is sender Then
                If p(0).Text = "" Then
                    p(1).Text = ""
                    p(2).Text = ""
                    p(3).Text = ""
                    Exit Sub
                End If
                For Each w As WALL_LIST In l
                    ' Matching ignores case and skips entries with an empty code. When nothing
                    ' matches, the name, strength and stiffness boxes keep their current text.
                    If w.code <> "" AndAlso UCase(w.code) = UCase(p(0).Text) Then
                        p(1).Text = w.name
                        p(2).Text = ketaMake(w.kijunT, 1)
                        p(3).Text = ketaMake(w.gousei, 2)
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub

    '筋かいの Ho/Ld と、Ho/Ld が 3.5 以上のときの高さ補正 3.5×Ld/Ho を f とする
    Private Sub txtJ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJL1.TextChanged, txtJHo1.TextChanged, txtJLd1.TextChanged, _
            txtJL2.TextChanged, txtJHo2.TextChanged, txtJLd2.TextChanged
        ' Both bracing pairs are recomputed whenever any of the six boxes changes.
        Call setJD(txtJHo1, txtJLd1, txtJD1, txtJikuf)
        Call setJD(txtJHo2, txtJLd2, txtJD2, txtJikuf2)
    End Sub

    Private Sub setJD(ByVal ho As TextBox, ByVal ld As TextBox, ByVal jd As TextBox, ByVal f As TextBox)
        ' Without a positive height and length, the ratio box is blanked but f keeps its old
        ' value.
        If Val(ho.Text) <= 0 Or Val(ld.Text) <= 0 Then
            jd.Text = ""
            Exit Sub
        End If
        Dim r As Decimal = Val(ho.Text) / Val(ld.Text)
        jd.Text = ketaMake(r, 2)
        ' Example: Ho 4.2 and Ld 1.0 give r = 4.2, which is at least 3.5, so f = 3.5 / 4.2 ≈
        ' 0.833. Ho 3.0 gives r = 3.0 and f = 1.
        f.Text = ketaMake(If(r >= 3.5, 3.5 / r, 1), 3)
    End Sub

    Private Sub txt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWx.LostFocus, txtWy.LostFocus, txtJL1.LostFocus, txtJL2.LostFocus
        sender.Text = ketaMake(sender.Text, 3)
    End Sub

    Private Sub next_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbWname.KeyDown, txtWx.KeyDown, txtWy.KeyDown, _
            txtWlen.KeyDown, txtWall1Code.KeyDown, txtWakuWall1Code.KeyDown, txtJikuCode.KeyDown, txtJikuCode2.KeyDown, txtDokabeCode.KeyDown, _
            txtWall2Code.KeyDown, txtWakuWall2Code.KeyDown, cmbKaikou.KeyDown, txtKaikou.KeyDown, cmbKiso.KeyDown, cmbSetsugo.KeyDown, cmbKabeRekka.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' Enter moves focus along this fixed order to the next control that is both visible and
        ' enabled, skipping hidden-group fields and disabled opening boxes. A sender missing from
        ' the list starts the search at cmbWname.
        Dim c() As Control = {cmbWname, txtWx, txtWy, txtWlen, txtWall1Code, txtWakuWall1Code, txtJikuCode, txtWakuJikuCode, txtJikuCode2, _
            txtDokabeCode, txtWall2Code, txtWakuWall2Code, cmbKaikou, txtKaikou, cmbKiso, cmbSetsugo, cmbKabeRekka, btnExec}
        For i As Integer = Array.IndexOf(c, sender) + 1 To c.Length - 1
            If c(i).Visible And c(i).Enabled Then
                c(i).Focus()
                Exit Sub
            End If
        Next
    End Sub
End Class
