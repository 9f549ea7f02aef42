' Edits one project's building information, held in the shared tINFOS structure, through a form of
' text boxes, combo boxes and radio buttons. On load the form writes defaults into a few fields,
' then setDataFromINFO copies tINFOS into the controls. While the user edits, event handlers fill
' derived fields: snow value, era year, building age, default weight coefficients, and the detail
' and value for each floor, roof and plane code looked up in yukaList. Pressing Enter moves focus
' along a fixed chain that skips disabled boxes. Save runs validateData, copies every control back
' into tINFOS with setDataToStructure, then closes; Close leaves tINFOS untouched.
Option Strict Off
Option Explicit On
Partial Public Class SfrmInfo
    Inherits System.Windows.Forms.Form

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtTyear_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYear.TextChanged

    End Sub

    ''' <summary>
    ''' Fills txtSnowVal from the depth when focus leaves the box; an empty box leaves the value as
    ''' it was. Val reads text that is not a number as 0, so that text also yields "0.00".
    ''' </summary>
    Private Sub txtSnowH_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSnowH.LostFocus
        If txtSnowH.Text = "" Then Exit Sub

        If Val(txtSnowH.Text) < 1 Then
            txtSnowVal.Text = "0.00"
        Else
            ' Depth times 0.26, with two decimals: "2" gives 0.52 and "1.5" gives "0.39".
            txtSnowVal.Text = Format(Val(txtSnowH.Text) * 0.26, "####0.00")
        End If
    End Sub

    ''' <summary>
    ''' Order matters: a failed check returns with focus on the offending control and tINFOS
    ''' unchanged, so only validated input is copied before the form closes.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If validateData() = False Then
            Exit Sub
        End If

        Call setDataToStructure()

        Me.Close()

    End Sub

    Private Function validation()

        If cmbFlCnt.SelectedIndex = 0 AndAlso cmbKonStc.SelectedIndex = 0 Then
        End If

    End Function

    ''' <summary>
    ''' Mirror of setDataFromINFO, mapping each control to its tINFOS member. Any exception is
    ''' caught and ignored here, so btnSave_Click still closes the form.
    ''' </summary>
    Private Function setDataToStructure()

        Try
            tINFOS.Name = txtName.Text
            tINFOS.Place = txtPlace.Text
            tINFOS.Place2 = txtPlace2.Text
            tINFOS.tYear = txtYear.Text
            tINFOS.Wareki = txtWareki.Text
            tINFOS.Tiku = txtTiku.Text
            ' Stores the month's list index, not its text, as a string; setDataFromINFO turns it
            ' back with CInt, so index 0 round-trips as "0".
            tINFOS.tMonth = CStr(cmbMonth.SelectedIndex)
            tINFOS.TiikiZ = CStr(cmbTiiki.Text)         ' 地域係数Ｚ
            tINFOS.SnowH = CStr(txtSnowH.Text)           ' 積雪深さ(m)
            tINFOS.SnowVal = CStr(txtSnowVal.Text)       ' 積雪荷重(m)

            tINFOS.FlCnt = cmbFlCnt.SelectedIndex     ' 階数を0加算で格納 先にセットすること
            tINFOS.Siyou = cmbSiyou.SelectedIndex     ' 建物仕様(0:軽い ...
            tINFOS.Jiban = cmbJiban.SelectedIndex     '固定荷重増加指標 1:ｼｭﾛｰﾄﾞB12
            tINFOS.Keijou1 = cmbKeijou1.SelectedIndex '形状割増し
            tINFOS.Keijou2 = cmbKeijou2.SelectedIndex
            tINFOS.KonStc = cmbKonStc.SelectedIndex
            tINFOS.Kiso = cmbKiso.SelectedIndex       'コンクリート基礎面による割増し 基礎

            tINFOS.YukaSita = txtYukaSita.Text        ' 床下地仕様の倍率
            tINFOS.YaneSita2 = txtYaneSita2.Text       ' 屋根
            tINFOS.YaneSita1 = txtYaneSita1.Text       ' 屋根
            tINFOS.Koumen2 = txtKoumen2.Text           '構面
            tINFOS.Koumen1 = txtKoumen1.Text           ' 構面
            ' The roof setting always takes the same index as the building specification.
            tINFOS.Yane = tINFOS.Siyou                 ' 屋根仕様をセット

            ' リスト帳票出力などに必要
            tINFOS.strFlCnt = cmbFlCnt.Text
            tINFOS.strSiyou = cmbSiyou.Text
            tINFOS.strKiso = cmbKiso.Text

            ' SndProp ，rdZai.Checked, rdDen.Checked, rdWaku.Checked
            If rdZai.Checked = True Then
                ' Sindan is 1, 2 or 3 for rdZai, rdDen or rdWaku. validateData has already
                ' rejected the case where none is checked.
                tINFOS.Sindan = 1
            ElseIf rdDen.Checked = True Then
                tINFOS.Sindan = 2
            ElseIf rdWaku.Checked = True Then
                tINFOS.Sindan = 3
            End If
            '　増改築有無
            If rdZoukai1.Checked = True Then
                ' Without an addition the stored year is forced to empty. With one (Zoukai 2),
                ' whatever is in txtZoukaiYear is kept.
                tINFOS.Zoukai = 1
                tINFOS.ZoukaiYear = ""
            Else
                tINFOS.Zoukai = 2
                tINFOS.ZoukaiYear = txtZoukaiYear.Text
            End If
            ' Not checked by validateData: if neither button is checked, NeedTHouhou keeps its
            ' previous value.
            If rdJisin.Checked = True Then
                tINFOS.NeedTHouhou = 1
            ElseIf rdList.Checked = True Then
                tINFOS.NeedTHouhou = 2
            End If

            ' 階高さ
            tINFOS.KaiH1 = CStr(txtKaiH1.Text)
            ' txtKaiH2 is enabled only when the floor count index is not 0, so a one-storey save
            ' leaves KaiH2 as it was.
            If txtKaiH2.Enabled = True Then tINFOS.KaiH2 = CStr(txtKaiH2.Text)

            tINFOS.YaneJ = CStr(txtYaneJ.Text)
            tINFOS.YukaJ = CStr(txtYukaJ.Text)
            tINFOS.GaihekiJ = CStr(txtGaihekiJ.Text)
            tINFOS.NaihekiJ = CStr(txtNaihekiJ.Text)
            tINFOS.SekisaiJ = CStr(txtSekisaiJ.Text)
            tINFOS.chkDirect = chkDirect.Checked

            tINFOS.YaneKoubai = CStr(txtYaneKoubai.Text)
            ' The check box is hidden for one storey, so a stale tick is stored as 0. Otherwise
            ' the Boolean is stored, and Option Strict Off converts it.
            If ChkFljudge.Visible = False Then
                tINFOS.FlJudge = 0
            Else
                tINFOS.FlJudge = ChkFljudge.Checked
            End If

            tINFOS.Joutai = cmbJoutai.Text
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Order here matters because assignments raise the controls' events. Setting cmbFlCnt runs
    ''' cmbFlCnt_SelectedIndexChanged, which clears cmbKeijou2 for one storey, so Keijou2 is
    ''' assigned after it. Setting cmbSiyou overwrites the five coefficient boxes with defaults, so
    ''' the stored coefficients are written back later. Filling the code boxes runs setYukaBairitu,
    ''' and checking rdWaku afterwards runs them again with its detail change.
    ''' </summary>
    Private Function setDataFromINFO()


        txtName.Text = tINFOS.Name
        txtPlace.Text = tINFOS.Place
        txtPlace2.Text = tINFOS.Place2
        txtYear.Text = tINFOS.tYear
        txtWareki.Text = tINFOS.Wareki
        txtTiku.Text = tINFOS.Tiku

        ' tMonth must hold an integer string, as setDataToStructure writes it; other text makes
        ' CInt throw.
        cmbMonth.SelectedIndex = CInt(tINFOS.tMonth)
        cmbTiiki.Text = CStr(tINFOS.TiikiZ)         ' 地域係数Ｚ
        txtSnowH.Text = CStr(tINFOS.SnowH)  ' 地域積雪量
        txtSnowVal.Text = CStr(tINFOS.SnowVal) ' 積雪荷重係数

        cmbFlCnt.SelectedIndex = tINFOS.FlCnt     ' 階数を0加算で格納 先にセットすること
        ' When the index changes, this fills txtYaneJ through txtSekisaiJ with defaults; the
        ' stored values are restored further down.
        cmbSiyou.SelectedIndex = tINFOS.Siyou     ' 建物仕様(0:軽い ...
        cmbJiban.SelectedIndex = tINFOS.Jiban     '固定荷重増加指標 1:ｼｭﾛｰﾄﾞB12
        cmbKeijou1.SelectedIndex = tINFOS.Keijou1 '形状割増し
        cmbKeijou2.SelectedIndex = tINFOS.Keijou2
        cmbKonStc.SelectedIndex = tINFOS.KonStc
        cmbKiso.SelectedIndex = tINFOS.Kiso       'コンクリート基礎面による割増し 基礎

        txtYukaSita.Text = tINFOS.YukaSita        ' 床下地仕様の倍率
        txtYaneSita2.Text = tINFOS.YaneSita2       ' 屋根2F
        txtYaneSita1.Text = tINFOS.YaneSita1       ' 屋根1F
        txtKoumen2.Text = tINFOS.Koumen2           '構面
        txtKoumen1.Text = tINFOS.Koumen1           ' 構面

        ' SndProp ，rdZai.Checked, rdDen.Checked, rdWaku.Checked
        If tINFOS.Sindan = 1 Then
            rdZai.Checked = True
            rdDen.Checked = False
            rdWaku.Checked = False
        ElseIf tINFOS.Sindan = 2 Then
            rdZai.Checked = False
            rdDen.Checked = True
            rdWaku.Checked = False
        ElseIf tINFOS.Sindan = 3 Then
            rdZai.Checked = False
            rdDen.Checked = False
            rdWaku.Checked = True
        End If

        ' 増改築有無
        If tINFOS.Zoukai = 1 Then
            rdZoukai1.Checked = True
            txtZoukaiYear.Enabled = False
        Else
            rdZoukai2.Checked = True
            txtZoukaiYear.Text = CStr(tINFOS.ZoukaiYear)
        End If

        If tINFOS.NeedTHouhou = 1 Then
            rdJisin.Checked = True
        ElseIf tINFOS.NeedTHouhou = 2 Then
            rdList.Checked = True
        End If

        txtKaiH1.Text = CStr(tINFOS.KaiH1)
        ' Same rule as the save: the second-storey height is loaded only for more than one storey.
        If tINFOS.FlCnt > 0 Then txtKaiH2.Text = CStr(tINFOS.KaiH2)

        txtYaneJ.Text = CStr(tINFOS.YaneJ)
        txtYukaJ.Text = CStr(tINFOS.YukaJ)
        txtGaihekiJ.Text = CStr(tINFOS.GaihekiJ)
        txtNaihekiJ.Text = CStr(tINFOS.NaihekiJ)
        txtSekisaiJ.Text = CStr(tINFOS.SekisaiJ)
        chkDirect.Checked = tINFOS.chkDirect

        txtYaneKoubai.Text = CStr(tINFOS.YaneKoubai)

        ' Option Strict Off converts the stored number: 0 leaves the box unticked and any other
        ' value ticks it.
        ChkFljudge.Checked = tINFOS.FlJudge

        cmbJoutai.Text = tINFOS.Joutai

        ' setDataToStructure does not write this box back, so here Bairitu is only displayed.
        txtBairitu.Text = CStr(tINFOS.Bairitu)
        Exit Function
    End Function

    ''' <summary>
    ''' The snow and region defaults are written first. A saved project overwrites them in
    ''' setDataFromINFO, while a new, unnamed one keeps them.
    ''' </summary>
    Private Sub FrmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 2011/9/6
        txtSnowH.Text = "0.30"
        txtSnowVal.Text = "0.0"

        '2014/07/28
        cmbTiiki.Text = "1.0"

        '未入力なら抜ける
        If targetFileName = "new" And tINFOS.Name Is Nothing Then Exit Sub

        'データをフォームへ
        Call setDataFromINFO()

        ' List
        Call M_SCalc.setKaniList()


        ' When the early exit above is taken, neither setKaniList nor this title suffix runs. An
        ' empty name or "new" is labelled as a new file.
        If targetFileName <> "new" And targetFileName <> "" Then
            Me.Text = Me.Text & " ■" & targetFileName
        Else
            Me.Text = Me.Text & " ■新規ファイル"
        End If

    End Sub

    Private Sub cmbFlCnt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFlCnt.SelectedIndexChanged
        ' One storey: the second-floor shape, height and judgement inputs are cleared or
        ' disabled. FlJudge is left alone here: the save stores it as 0 while the box is hidden.
        If cmbFlCnt.SelectedIndex = 0 Then
            cmbKeijou2.SelectedIndex = -1
            cmbKeijou2.Enabled = False
            txtKaiH2.Enabled = False
            ChkFljudge.Visible = False
        Else
            cmbKeijou2.Enabled = True
            txtKaiH2.Enabled = True
            ChkFljudge.Visible = True
        End If

        ' Runs on every floor-count change, and also from rdWaku_CheckedChanged.
        Call setYukaOnOff()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure: a message is shown, focus goes to
    ''' that control (not for the two radio groups) and False is returned. The code boxes are
    ''' required only while enabled, so their enabled state decides what must be filled.
    ''' </summary>
    Private Function validateData() As Boolean


        If rdZai.Checked = False And rdDen.Checked = False And rdWaku.Checked = False Then
            MsgBoxErr("診断方法が選択されていません")
            Return False
        End If
        If rdZoukai1.Checked = False And rdZoukai2.Checked = False Then
            MsgBoxErr("増改築有無が選択されていません")
            Return False
        End If

        If cmbFlCnt.SelectedIndex = -1 Then
            MsgBoxErr("階数が選択されていません")
            Call cmbFlCnt.Focus()
            Return False
        End If
        If cmbSiyou.SelectedIndex = -1 Then
            MsgBoxErr("建物仕様が選択されていません")
            Call cmbSiyou.Focus()
            Return False
        End If
        If cmbJiban.SelectedIndex = -1 Then
            MsgBoxErr("軟弱地盤割増が選択されていません")
            Call cmbJiban.Focus()
            Return False
        End If
        If cmbKeijou1.SelectedIndex = -1 Then
            MsgBoxErr("1F形状割増が選択されていません")
            Call cmbKeijou1.Focus()
            Return False
        ElseIf cmbFlCnt.SelectedIndex = 1 Then  '2階建？

            If cmbKeijou2.SelectedIndex = -1 Then
                MsgBoxErr("2F形状割増が選択されていません")
                Call cmbKeijou2.Focus()
                Return False
            End If
        End If
        ' Only emptiness is tested; text that is not a number passes here and reaches
        ' txtSnowH_LostFocus as 0.
        If txtSnowH.Text = "" Then
            MsgBoxErr("積雪深さが選択されていません")
            Call txtSnowH.Focus()
            Return False
        End If
        If cmbKonStc.SelectedIndex = -1 Then
            MsgBoxErr("混構造割増が選択されていません")
            Call cmbKonStc.Focus()
            Return False
        End If
        If cmbKiso.SelectedIndex = -1 Then
            MsgBoxErr("基礎形式が選択されていません")
            Call cmbKiso.Focus()
            Return False
        End If
        If txtYukaSita.Text = "" And txtYukaSita.Enabled = True Then
            MsgBoxErr("床下地仕様が設定されていません")
            Call txtYukaSita.Focus()
            Return False
        End If
        If txtYaneSita2.Text = "" And txtYaneSita2.Enabled = True Then
            MsgBoxErr("2F屋根下地仕様が設定されていません")
            Call txtYaneSita2.Focus()
            Return False
        End If
        If txtYaneSita1.Text = "" And txtYaneSita1.Enabled = True Then
            MsgBoxErr("1F屋根下地仕様が設定されていません")
            Call txtYaneSita1.Focus()
            Return False
        End If
        If txtKoumen2.Text = "" And txtKoumen2.Enabled = True Then
            MsgBoxErr("2F桁梁構面が設定されていません")
            Call txtKoumen2.Focus()
            Return False
        End If
        If txtKoumen1.Text = "" And txtKoumen1.Enabled = True Then
            MsgBoxErr("1F桁梁構面が設定されていません")
            Call txtKoumen1.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Choosing no addition clears both year boxes and locks the year, so the save stores an empty
    ''' year for this case.
    ''' </summary>
    Private Sub rdZoukai1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdZoukai1.CheckedChanged
        If rdZoukai1.Checked = True Then
            txtZoukaiYear.Text = ""
            txtZoukaiWareki.Text = ""
            txtZoukaiYear.Enabled = False
        End If
    End Sub

    Private Sub rdZoukai2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdZoukai2.CheckedChanged
        If rdZoukai2.Checked = True Then
            txtZoukaiYear.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the era year every time focus leaves the box, even when the box is empty.
    ''' </summary>
    Private Sub txtZoukaiYear_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZoukaiYear.LostFocus
        txtZoukaiWareki.Text = getWareki(txtZoukaiYear.Text)
    End Sub

    ''' <summary>
    ''' Enter moves through a fixed chain: Name, Place, Place2, Year, Month, then cmbJoutai.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then txtPlace.Focus()
    End Sub

    Private Sub txtPlace_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlace.KeyDown
        If e.KeyCode = Keys.Enter Then txtPlace2.Focus()
    End Sub

    Private Sub txtPlace2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlace2.KeyDown
        If e.KeyCode = Keys.Enter Then txtYear.Focus()
    End Sub

    Private Sub txtYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYear.KeyDown
        If e.KeyCode = Keys.Enter Then cmbMonth.Focus()
    End Sub

    Private Sub cmbMonth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbMonth.KeyDown
        If e.KeyCode = Keys.Enter Then cmbJoutai.Focus()
    End Sub

    Private Sub rdZoukai1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rdZoukai1.KeyDown
        If e.KeyCode = Keys.Enter Then rdZoukai2.Focus()
    End Sub

    Private Sub rdZoukai2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rdZoukai2.KeyDown
        If e.KeyCode = Keys.Enter Then txtZoukaiYear.Focus()
    End Sub

    Private Sub txtZoukaiYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtZoukaiYear.KeyDown
        If e.KeyCode = Keys.Enter Then cmbFlCnt.Focus()
    End Sub

    Private Sub cmbFlCnt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbFlCnt.KeyDown
        If e.KeyCode = Keys.Enter Then txtKaiH1.Focus()
    End Sub

    Private Sub txtKaiH1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKaiH1.KeyDown
        ' Skips the second-storey height when it is disabled for one storey.
        If e.KeyCode = Keys.Enter Then
            If txtKaiH2.Enabled = True Then
                txtKaiH2.Focus()
            Else
                txtYaneKoubai.Focus()
            End If
        End If

    End Sub

    Private Sub cmbTiiki_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbTiiki.KeyDown
        If e.KeyCode = Keys.Enter Then cmbFlCnt.Focus()
    End Sub

    Private Sub cmbSiyou_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSiyou.KeyDown
        If e.KeyCode = Keys.Enter Then cmbJiban.Focus()
    End Sub

    Private Sub cmbJiban_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbJiban.KeyDown
        If e.KeyCode = Keys.Enter Then cmbKeijou1.Focus()
    End Sub

    Private Sub cmbKeijou1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbKeijou1.KeyDown
        ' The floor count is tested before the key, so any key other than Enter does nothing in
        ' either branch.
        If cmbFlCnt.SelectedIndex = 1 Then ' 2階建て
            If e.KeyCode = Keys.Enter Then cmbKeijou2.Focus()
        Else
            If e.KeyCode = Keys.Enter Then txtSnowH.Focus()
        End If
    End Sub

    Private Sub cmbKeijou2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbKeijou2.KeyDown
        If e.KeyCode = Keys.Enter Then txtSnowH.Focus()
    End Sub

    Private Sub txtSnowH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSnowH.KeyDown
        If e.KeyCode = Keys.Enter Then cmbKonStc.Focus()
    End Sub

    Private Sub cmbKonStc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbKonStc.KeyDown
        If e.KeyCode = Keys.Enter Then cmbKiso.Focus()
    End Sub

    Private Sub cmbKiso_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then txtYukaSita.Focus()
    End Sub

    Private Sub rdZai_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rdZai.KeyDown
        If e.KeyCode = Keys.Enter Then rdDen.Focus()
    End Sub

    Private Sub rdHen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then btnSave.Focus()
    End Sub

    Private Sub txtYear_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYear.LostFocus
        ' An empty year leaves the era year and building age as they were.
        If txtYear.Text = "" Then Exit Sub

        '和暦
        txtWareki.Text = getWareki(txtYear.Text)
        '築年数
        txtTiku.Text = CStr(Year(Today) - Val(txtYear.Text))
    End Sub

    ''' <summary>
    ''' Each of the three specification indices writes a fixed set of default coefficients; index 2,
    ''' for example, sets the roof to 2.40 and the inner wall to 0.45. Any other index, including
    ''' -1, leaves the boxes unchanged. The user can then edit the values, which are saved as typed.
    ''' </summary>
    Private Sub cmbSiyou_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSiyou.SelectedIndexChanged

        Select Case cmbSiyou.SelectedIndex
            Case 0
                txtYaneJ.Text = "0.95"
                txtGaihekiJ.Text = "0.75"
                txtNaihekiJ.Text = "0.20"
                txtYukaJ.Text = "0.60"
                txtSekisaiJ.Text = "0.60"
            Case 1
                txtYaneJ.Text = "1.30"
                txtGaihekiJ.Text = "1.20"
                txtNaihekiJ.Text = "0.20"
                txtYukaJ.Text = "0.60"
                txtSekisaiJ.Text = "0.60"
            Case 2
                txtYaneJ.Text = "2.40"
                txtGaihekiJ.Text = "1.20"
                txtNaihekiJ.Text = "0.45"
                txtYukaJ.Text = "0.60"
                txtSekisaiJ.Text = "0.60"
        End Select
    End Sub

    Private Sub txtYukaSita_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYukaSita.TextChanged
        ' Each code box passes its own detail and value boxes, plus a type that picks the valid
        ' code range in setYukaBairitu.
        Call setYukaBairitu(txtYukaSita, txtYukaSitaDet, txtYukaSitaVal, 1)
    End Sub

    Private Sub txtYaneSita2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYaneSita2.TextChanged

        Call setYukaBairitu(txtYaneSita2, txtYaneSita2Det, txtYaneSita2Val, 2)

    End Sub

    Private Sub txtYaneSita1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYaneSita1.TextChanged

        Call setYukaBairitu(txtYaneSita1, txtYaneSita1Det, txtYaneSita1Val, 2)

    End Sub

    Private Sub txtKoumen2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKoumen2.TextChanged

        Call setYukaBairitu(txtKoumen2, txtKoumen2Det, txtKoumen2Val, 3)

    End Sub

    Private Sub txtKoumen1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKoumen1.TextChanged

        Call setYukaBairitu(txtKoumen1, txtKoumen1Det, txtKoumen1Val, 3)

    End Sub

    ' 床下地仕様の倍率を設定
    Private Function setYukaBairitu(ByVal targetCode As TextBox, ByVal targetDet As TextBox, ByVal targetVal As TextBox, ByVal yukaType As Integer)
        Dim intMax As Integer
        Dim intMin As Integer

        Try
            If targetCode.Text = "" Then
                targetDet.Text = ""
                targetVal.Text = ""
                Exit Function
            End If

            ' 入力タイプによる判定
            Select Case yukaType
                Case 1
                    intMin = 1
                    intMax = 12
                Case 2
                    ' 入力は1桁？
                    If Len(targetCode.Text) = 1 Then
                        targetDet.Text = ""
                        targetVal.Text = ""
                        Exit Function
                    Else
                        intMin = 13
                        intMax = 16
                    End If
                Case 3
                    intMin = 1
                    intMax = 25
            End Select

            ' A rejected code shows a message and returns focus to the box, and the detail and
            ' value keep their old contents. In a type 1 box, typing "30" passes at "3", then
            ' fails at "30".
            If Val(targetCode.Text) < intMin Or Val(targetCode.Text) > intMax Then
                MsgBoxErr("入力されたNoは有効ではありません。" & intMin & "～" & intMax & "までのNoを入力して下さい")
                Call targetCode.Focus()
                Exit Function

            ElseIf yukaType = 3 And Val(targetCode.Text) >= 13 And Val(targetCode.Text) <= 16 Then
                MsgBoxErr("入力されたNoは有効ではありません。1～12 または 17～25 までのNoを入力して下さい")
                Call targetCode.Focus()
                Exit Function
            End If
            ' Code n reads entry n - 1, so type 3 code 17 reads yukaList(16).
            targetDet.Text = yukaList(CInt(Val(targetCode.Text) - 1)).detail
            ' ketaMake is given 2 for the number of decimals used in the value text.
            targetVal.Text = ketaMake(CStr(yukaList(CInt(Val(targetCode.Text) - 1)).bairitu), 2)

            If rdWaku.Checked = True Then
                ' Replaces every "N" in the detail, so "N50" becomes "CN50".
                targetDet.Text = targetDet.Text.Replace("N", "CN") ' 06/30
            End If

        Catch ex As Exception
            MsgBoxErr("床倍率設定時にエラー発生。詳細：" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs on both check and uncheck, and rebuilds every filled code box. Unchecking reverts the
    ''' details, because setYukaBairitu reads yukaList again without the "CN" replacement.
    ''' </summary>
    Private Sub rdWaku_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdWaku.CheckedChanged
        Call setYukaOnOff()

        ' An empty box is skipped here, which leaves its detail and value as they are.
        If txtYukaSita.Text <> "" Then Call setYukaBairitu(txtYukaSita, txtYukaSitaDet, txtYukaSitaVal, 1)
        If txtYaneSita2.Text <> "" Then Call setYukaBairitu(txtYaneSita2, txtYaneSita2Det, txtYaneSita2Val, 2)
        If txtYaneSita1.Text <> "" Then Call setYukaBairitu(txtYaneSita1, txtYaneSita1Det, txtYaneSita1Val, 2)
        If txtKoumen2.Text <> "" Then Call setYukaBairitu(txtKoumen2, txtKoumen2Det, txtKoumen2Val, 3)
        If txtKoumen1.Text <> "" Then Call setYukaBairitu(txtKoumen1, txtKoumen1Det, txtKoumen1Val, 3)
    End Sub

    ''' <summary>
    ''' The Enter chain skips the second-floor roof and plane boxes while they are disabled.
    ''' </summary>
    Private Sub txtYukaSita_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYukaSita.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtYaneSita2.Enabled = True Then
                txtYaneSita2.Focus()
            Else
                txtYaneSita1.Focus()
            End If
        End If
    End Sub

    Private Sub txtYaneSita2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYaneSita2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtYaneSita1.Focus()
        End If
    End Sub

    Private Sub txtYaneSita1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYaneSita1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtKoumen2.Enabled = True Then
                txtKoumen2.Focus()
            Else
                txtKoumen1.Focus()
            End If
        End If
    End Sub

    Private Sub txtKoumen2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKoumen2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtKoumen1.Focus()
        End If

    End Sub

End Class
