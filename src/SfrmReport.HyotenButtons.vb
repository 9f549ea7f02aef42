' Builds the report form's structural score and drives its preview, save, drawing-export and
' remarks actions. The score is computed label to label: each intermediate value is formatted into
' a label and read back with Val for the next step. X and Y are always done, and the second set
' (suffix 2) only when FlCnt is above zero. The preview and drawing handlers first copy the lblS*
' and lblG* label values into gousin and jusin at indices 0 to 3 (X1, Y1, X2, Y2). Preview and
' save call setSindanInfo before handing off to M_Seimitsu.
Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

    '連（入）力　※新耐震＝宿(Ｑｕ,Ｑｕｂ)結果を格納
    Public Structure SREPO_DAT
        Dim Qr1 As Decimal      ' 宿結果X方向
        Dim Qr2 As Decimal      ' 宿結果Y方向
        Dim ReX2 As Decimal      ' ReX2 = 連（入）力？？？
        Dim ReY2 As Decimal      ' ReY2 = 連（入）力？？？
        Dim ReX1 As Decimal      ' ReX1 = 連（入）力？？？
        Dim ReY1 As Decimal      ' ReY1 = 連（入）力？？？
    End Structure

    ''' <summary>
    ''' Works in the same order for each direction and floor: Pw, then F and E copied from the Fs
    ''' and Fe labels, then Pd = P × F × E, then Qr chosen by NeedTHouhou, then the ratio Pd / Qr,
    ''' and finally the smallest ratio in lblAllResult. Each step reads the labels the previous step
    ''' wrote, so the steps cannot be reordered. Any exception is reported in a message box and
    ''' leaves the labels partly updated.
    ''' </summary>
    Private Function setJoubHyoten()

        Try
            Dim pwpc As Decimal
            pwpc = M_Calc.getPwSum(M_Common.SWdt_X1, 34)
            ' When Sindan is 2, the column sum from the SCdt data is added; otherwise a quarter of
            ' Res1 is added instead, so Res1 = 8 adds 2.00.
            If M_Seimitsu.tINFOS.Sindan = 2 Then
                pwpc += M_Calc.getPcSum(M_Common.SCdt_X1, 11)
            Else
                pwpc += 0.25 * M_Common.needTINFO.Res1
            End If
            lblJPx1.Text = Format$(pwpc, "##0.00")

            pwpc = M_Calc.getPwSum(M_Common.SWdt_Y1, 34)
            If M_Seimitsu.tINFOS.Sindan = 2 Then
                pwpc += M_Calc.getPcSum(M_Common.SCdt_Y1, 11)
            Else
                pwpc += 0.25 * M_Common.needTINFO.Res1
            End If
            lblJPy1.Text = Format$(pwpc, "##0.00")

            If M_Seimitsu.tINFOS.FlCnt > 0 Then
                pwpc = M_Calc.getPwSum(M_Common.SWdt_X2, 34)
                If M_Seimitsu.tINFOS.Sindan = 2 Then
                    pwpc += M_Calc.getPcSum(M_Common.SCdt_X2, 11)
                Else
                    ' The second floor uses Res2 in place of Res1.
                    pwpc += 0.25 * M_Common.needTINFO.Res2
                End If
                lblJPx2.Text = Format$(pwpc, "##0.00")

                pwpc = M_Calc.getPwSum(M_Common.SWdt_Y2, 34)
                If M_Seimitsu.tINFOS.Sindan = 2 Then
                    pwpc += M_Calc.getPcSum(M_Common.SCdt_Y2, 11)
                Else
                    pwpc += 0.25 * M_Common.needTINFO.Res2
                End If
                lblJPy2.Text = Format$(pwpc, "##0.00")
            End If

            ' F and E are taken as already displayed in the Fs and Fe labels rather than
            ' recomputed here.
            lblJFx1.Text = lblFsX1.Text
            lblJFy1.Text = lblFsY1.Text
            If M_Seimitsu.tINFOS.FlCnt > 0 Then
                lblJFx2.Text = lblFsX2.Text
                lblJFy2.Text = lblFsY2.Text
            End If

            lblJEx1.Text = lblFeX1.Text
            lblJEy1.Text = lblFeY1.Text
            If M_Seimitsu.tINFOS.FlCnt > 0 Then
                lblJEx2.Text = lblFeX2.Text
                lblJEy2.Text = lblFeY2.Text
            End If

            ' Worked example: P "12.34", F "1.00", E "0.90" gives 11.106 as a Double, which is
            ' converted to Decimal and passed to M_Calc.Kirisute with 3.
            lblJPdx1.Text = M_Calc.Kirisute(CDec(Val(lblJPx1.Text) * Val(lblJFx1.Text) * Val(lblJEx1.Text)), 3)
            lblJPdy1.Text = M_Calc.Kirisute(CDec(Val(lblJPy1.Text) * Val(lblJFy1.Text) * Val(lblJEy1.Text)), 3)

            If M_Seimitsu.tINFOS.FlCnt > 0 Then
                lblJPdx2.Text = M_Calc.Kirisute(CDec(Val(lblJPx2.Text) * Val(lblJFx2.Text) * Val(lblJEx2.Text)), 3)
                lblJPdy2.Text = M_Calc.Kirisute(CDec(Val(lblJPy2.Text) * Val(lblJFy2.Text) * Val(lblJEy2.Text)), 3)
            End If

            ' NeedTHouhou 1 takes Qr from lblJQr*, and 2 takes it from lblQr*. For X and Y the
            ' same value is used. Any other value leaves the lblJQr* labels as they were.
            If M_Seimitsu.tINFOS.NeedTHouhou = 1 Then
                lblJQrx1.Text = lblJQr1.Text
                lblJQry1.Text = lblJQr1.Text
                If M_Seimitsu.tINFOS.FlCnt > 0 Then
                    lblJQrx2.Text = lblJQr2.Text
                    lblJQry2.Text = lblJQr2.Text
                End If

            ElseIf M_Seimitsu.tINFOS.NeedTHouhou = 2 Then
                lblJQrx1.Text = lblQr1.Text
                lblJQry1.Text = lblQr1.Text
                If M_Seimitsu.tINFOS.FlCnt > 0 Then
                    lblJQrx2.Text = lblQr2.Text
                    lblJQry2.Text = lblQr2.Text
                End If
            End If

            ' For example, Pd 11.106 and Qr 10.00 give 1.1106, which goes to ToRoundDown with 2
            ' and is then shown with two decimals.
            lblJtx1.Text = Format$(M_Calc.ToRoundDown(Val(lblJPdx1.Text) / Val(lblJQrx1.Text), 2), "##0.00")
            lblJty1.Text = Format$(M_Calc.ToRoundDown(Val(lblJPdy1.Text) / Val(lblJQry1.Text), 2), "##0.00")
            If M_Seimitsu.tINFOS.FlCnt > 0 Then
                lblJtx2.Text = Format$(M_Calc.ToRoundDown(Val(lblJPdx2.Text) / Val(lblJQrx2.Text), 2), "##0.00")
                lblJty2.Text = Format$(M_Calc.ToRoundDown(Val(lblJPdy2.Text) / Val(lblJQry2.Text), 2), "##0.00")
            End If

            Dim PIKA As Decimal
            ' The overall result is the minimum over all shown ratios. For example, 1.11 and 0.95
            ' give 0.95. With FlCnt above zero, the second-floor X and Y ratios also take part.
            PIKA = Math.Min(Val(lblJtx1.Text), Val(lblJty1.Text))
            If M_Seimitsu.tINFOS.FlCnt > 0 Then
                PIKA = Math.Min(PIKA, Val(lblJtx2.Text))
                PIKA = Math.Min(PIKA, Val(lblJty2.Text))
            End If
            lblAllResult.Text = Format$(PIKA, "##0.00")
        Catch ex As Exception
            M_Common.MsgBoxErr("上部構造評点のセット時にエラーが発生しました。詳細：" & ex.Message)
        End Try
    End Function

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        '印刷またはプレビューの設定を行う
        If M_Common.targetFileName = "new" Then
            M_Common.MsgBoxErr("データをExcelに保存してからプレビュー処理を行って下さい。")
            Exit Sub
        End If
        If txtGenChouName.Text = "" Or txtGenchouNo.Text = "" Then
            M_Common.MsgBoxErr("設定画面で「現場調査者名」及び「現場調査者の相談士No」を設定してからプレビュー処理を行ってください。")
            Exit Sub
        End If
        If txtSoudanNo1.Text = "" Then
            M_Common.MsgBoxErr("設定画面で「診断者の相談士No」を設定してからプレビュー処理を行ってください。")
            Exit Sub
        End If
        ' setSindanInfo runs first so the print step works with the current screen entries.
        Call setSindanInfo() '画面情報を対象の変数に設定
        ' gousin and jusin are refreshed from the labels right before printing so the print uses
        ' the displayed values.
        M_Seimitsu.gousin(0) = Val(lblSx1.Text)
        M_Seimitsu.gousin(1) = Val(lblSy1.Text)
        M_Seimitsu.gousin(2) = Val(lblSx2.Text)
        M_Seimitsu.gousin(3) = Val(lblSy2.Text)
        M_Seimitsu.jusin(0) = Val(lblGx1.Text)
        M_Seimitsu.jusin(1) = Val(lblGy1.Text)
        M_Seimitsu.jusin(2) = Val(lblGx2.Text)
        M_Seimitsu.jusin(3) = Val(lblGy2.Text)
        M_Seimitsu.printSeiExcelFile(Me, True)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' An empty targetFileName means no data is loaded, and nothing is saved.
        If M_Common.targetFileName = "" Then
            M_Common.MsgBoxErr("データが存在しません。")
            Exit Sub
        End If
        Call setSindanInfo() '画面情報を対象の変数に設定
        ' Unsaved data first goes through the save dialog. Cancelling or failing there stops the
        ' save.
        If M_Common.targetFileName = "new" Then
            If M_Common.SaveDataAsNew(SaveFileDialog) = False Then
                Exit Sub
            End If
        End If

        ' The confirmation is shown only when saveSeiExcelFile returns True.
        If M_Seimitsu.saveSeiExcelFile() Then
            M_Common.MsgBoxYN(M_Common.targetFileName & "にデータを保存しました。", "INFO")
        End If

    End Sub

    Private Sub lblJEx2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblJEx2.Click

    End Sub

    '構造図データを出力する
    Private Sub linkDraw_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDraw.LinkClicked
        ' These are the same index-to-label assignments as in the preview handler, so a change to
        ' one should be made in both.
        M_Seimitsu.gousin(0) = Val(lblSx1.Text)
        M_Seimitsu.gousin(1) = Val(lblSy1.Text)
        M_Seimitsu.gousin(2) = Val(lblSx2.Text)
        M_Seimitsu.gousin(3) = Val(lblSy2.Text)

        M_Seimitsu.jusin(0) = Val(lblGx1.Text)
        M_Seimitsu.jusin(1) = Val(lblGy1.Text)
        M_Seimitsu.jusin(2) = Val(lblGx2.Text)
        M_Seimitsu.jusin(3) = Val(lblGy2.Text)

        ' After the drawing data is produced, setReportResultData refreshes the report result
        ' display.
        M_Seimitsu.preViewDrawData(True)
        'レポート調査結果の表示
        Call setReportResultData()
    End Sub

    Private Sub linkShoken_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkShoken.LinkClicked
        Dim shouh As New SfrmShoken
        ' The remarks dialog gets a reference to this form and is shown modally, so this handler
        ' waits until it closes.
        shouh.tmpFrm = Me
        shouh.ShowDialog(Me)

    End Sub

    Private Sub txtBairitu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBairitu.LostFocus
    End Sub


    Private Sub txtBairitu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBairitu.TextChanged
        ' Empty text is ignored, so clearing the box keeps the previous Bairitu.
        If txtBairitu.Text = "" Then Exit Sub

        ' Full-width characters are converted to narrow form and written back into the box before
        ' the numeric check.
        txtBairitu.Text = StrConv(txtBairitu.Text, VbStrConv.Narrow)
        If IsNumeric(txtBairitu.Text) Then
            ' CInt rounds non-integer input, so "2.6" becomes 3 and "2.5" becomes 2. Non-numeric
            ' text leaves Bairitu unchanged.
            M_Seimitsu.tINFOS.Bairitu = CInt(txtBairitu.Text)
        End If
    End Sub

    Private Sub txtChouName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChouName.KeyDown
        ' Pressing Enter moves focus along a fixed chain: txtChouName, then txtSoudanNo1, then
        ' txtNyuName, then txtSoudanNo2.
        If e.KeyCode = Keys.Enter Then
            Me.txtSoudanNo1.Focus()
        End If
    End Sub

    Private Sub txtSoudanNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSoudanNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtNyuName.Focus()
        End If
    End Sub

    Private Sub txtNyuName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNyuName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtSoudanNo2.Focus()
        End If
    End Sub

End Class
