' Loads a report form that checks the 1F/2F input data, fills the header fields from sindanINFO,
' and recalculates the result figures into labels and tables. Load runs valiDationCheck first and
' closes the form if it fails. Otherwise it runs showSindanInfo and then setReportResultData.
' setReportResultData picks CalcKijunNeedT or CalcRyakuNeedT by tINFOS.NeedTHouhou, then runs
' CalcGouseiRitu, setListView, CalcHensin, setTeigenFe and setJoubHyoten in that order. The
' calculations share the module-level tINFOS, needTINFO, sindanINFO and SrepoDat, and each link
' handler reruns the whole chain after its dialog closes.
Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each link handler follows this pattern: it opens an editor modally, disposes it, then calls
    ''' setReportResultData so the labels show whatever the dialog changed in the shared data.
    ''' </summary>
    Private Sub linkInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkInfo.LinkClicked
        Dim fm As New SfrmInfo
        fm.ShowDialog(Me)
        fm.Dispose()
        setReportResultData()
    End Sub

    Private Sub linkMenseki_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMenseki.LinkClicked
        Dim fm As New FrmNeedS
        fm.ShowDialog(Me)
        fm.Dispose()
        setReportResultData()
    End Sub

    Private Sub linkKakubu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkKakubu.LinkClicked
        Dim fm As New SfrmKakubu
        fm.ShowDialog(Me)
        fm.Dispose()
        setReportResultData()
    End Sub

    Private Sub linkWall_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkWall.LinkClicked
        Dim fm As New SfrmWallT
        fm.ShowDialog(Me)
        fm.Dispose()
        setReportResultData()
    End Sub

    Private Sub linkC_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkC.LinkClicked
        Dim fm As New SfrmCT
        fm.ShowDialog(Me)
        fm.Dispose()
        setReportResultData()
    End Sub

    Private Sub SfrmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Closing from inside Load stops the form from being shown, and Exit Sub skips the
        ' calculations, which would otherwise run on missing tables.
        If valiDationCheck() = False Then
            Me.Close()
            Exit Sub
        End If

        ' The header is filled before the results are computed, so a missing Bairitu is already
        ' defaulted to 25 by the time the calculations run.
        showSindanInfo()
        setReportResultData()
        ' NeedTHouhou = 1 selects the CalcKijunNeedT path and any other value gets the second
        ' caption; setReportResultData uses 2 for CalcRyakuNeedT.
        If tINFOS.NeedTHouhou = 1 Then
            lblneedT.Text = "必要耐力の算定　◆建築基準法施行令に準じての算出◆"
        Else
            lblneedT.Text = "必要耐力の算定　◆略算による必要耐力表からの算出◆"
        End If
        ' The title gets the target file name unless it is empty or the literal "new", which both
        ' count as an unsaved file.
        If targetFileName <> "new" And targetFileName <> "" Then
            Me.Text += " ■" & targetFileName
        Else
            Me.Text += " ■新規ファイル"
        End If

        ' The instance exists only to call getBuzaiDat and is released straight away without being
        ' shown.
        Dim frmS As New SfrmOrgWallSet
        frmS.getBuzaiDat()
        frmS = Nothing
    End Sub


    ''' <summary>
    ''' Copies sindanINFO and tINFOS values into the header controls and writes defaults back into
    ''' that shared data where values are missing. Declared without a return type, it returns
    ''' Nothing.
    ''' </summary>
    Private Function showSindanInfo()
        Me.txtSindanName.Text = sindanINFO.sindanName
        ' A date counts as missing when it is Nothing, is not a date, or is earlier than the
        ' picker's MinDate. In that case only sindanINFO gets Today, and the picker keeps its
        ' current value. The MsgBoxYN answer is ignored.
        If sindanINFO.sindanDate = Nothing Or IsDate(sindanINFO.sindanDate) = False Or sindanINFO.sindanDate < Me.dtSindanDate.MinDate Then
            MsgBoxYN("診断年月日が登録されていないので、本日の日付をセットします。正しい診断年月日を設定し、保存処理をして下さい", "INFO")
            sindanINFO.sindanDate = Today
        Else
            Me.dtSindanDate.Value = sindanINFO.sindanDate
        End If
        If sindanINFO.houkokuDate = Nothing Or IsDate(sindanINFO.houkokuDate) = False Or sindanINFO.houkokuDate < Me.dtHoukokuDate.MinDate Then
            MsgBoxYN("調査年月日が登録されていないので、本日の日付をセットします。正しい調査年月日を設定し、保存処理をして下さい", "INFO")
            sindanINFO.houkokuDate = Today
        Else
            Me.dtHoukokuDate.Value = sindanINFO.houkokuDate
        End If

        Me.txtSindanAddress.Text = sindanINFO.sindanAddress
        Me.txtSindanCompany.Text = sindanINFO.sindanCampany
        Me.txtSindanNo.Text = sindanINFO.sindanNo
        Me.txtSindanYuubin.Text = sindanINFO.sindanYuubin

        Me.txtGenChouName.Text = sindanINFO.genchouName
        Me.txtGenchouNo.Text = sindanINFO.genchouNo
        Me.txtSindanTel.Text = sindanINFO.sindanTel
        Me.txtSonota.Text = sindanINFO.sindanSonota

        ' A Bairitu of zero or less is replaced by 25 in both tINFOS and the text box, so later
        ' code sees the default.
        If tINFOS.Bairitu > 0 Then
            Me.txtBairitu.Text = tINFOS.Bairitu
        Else
            tINFOS.Bairitu = 25
            Me.txtBairitu.Text = 25
        End If

        Me.txtSoudanNo1.Text = sindanINFO.soudanNo1

        Me.txtNyuName.Text = sindanINFO.sindanName

    End Function


    ''' <summary>
    ''' Writes only six header fields back into sindanINFO. The address, company, postcode, phone
    ''' and other boxes are not copied back.
    ''' </summary>
    Private Function setSindanInfo()

        sindanINFO.sindanSonota = Me.txtSonota.Text
        sindanINFO.houkokuDate = Me.dtHoukokuDate.Value
        sindanINFO.sindanDate = Me.dtSindanDate.Value

        sindanINFO.genchouName = Me.txtGenChouName.Text

        sindanINFO.sindanNo = Me.txtSindanNo.Text
        sindanINFO.soudanNo1 = Me.txtSoudanNo1.Text

    End Function


    ''' <summary>
    ''' Returns True only when every required table is present and non-empty. Each Exit Function
    ''' returns the default False of the Boolean result.
    ''' </summary>
    Private Function valiDationCheck() As Boolean
        Dim res As Boolean = False

        If flSINFO_1 Is Nothing Then
            MsgBoxErr("1F面積が設定されていません。面積を設定してから結果表示して下さい。")
            Exit Function
        ElseIf flSINFO_1.Length = 0 Then
            MsgBoxErr("1F面積が設定されていません。面積を設定してから結果表示して下さい。")
            Exit Function
        End If

        If SWdt_X1 Is Nothing Then
            MsgBoxErr("1FX方向壁耐力が設定されていません。1FX方向壁耐力を設定してから結果表示して下さい。")
            Exit Function
        ElseIf SWdt_X1.Rows.Count = 0 Then
            MsgBoxErr("1FX方向壁耐力が設定されていません。1FX方向壁耐力を設定してから結果表示して下さい。")
            Exit Function
        End If

        If SWdt_Y1 Is Nothing Then
            MsgBoxErr("1FY方向壁耐力が設定されていません。1FY方向壁耐力を設定してから結果表示して下さい。")
            Exit Function
        ElseIf SWdt_Y1.Rows.Count = 0 Then
            MsgBoxErr("1FY方向壁耐力が設定されていません。1FY方向壁耐力を設定してから結果表示して下さい。")
            Exit Function
        End If

        ' Column tables are required only when tINFOS.Sindan is 2.
        If tINFOS.Sindan = 2 Then
            If SCdt_X1 Is Nothing Then
                MsgBoxErr("1FX方向柱耐力が設定されていません。1FX方向柱耐力を設定してから結果表示して下さい。")
                Exit Function
            ElseIf SCdt_X1.Rows.Count = 0 Then
                MsgBoxErr("1FX方向柱耐力が設定されていません。1FX方向柱耐力を設定してから結果表示して下さい。")
                Exit Function
            End If

            If SCdt_Y1 Is Nothing Then
                MsgBoxErr("1FY方向柱耐力が設定されていません。1FY方向柱耐力を設定してから結果表示して下さい。")
                Exit Function
            ElseIf SCdt_Y1.Rows.Count = 0 Then
                MsgBoxErr("1FY方向柱耐力が設定されていません。1FY方向柱耐力を設定してから結果表示して下さい。")
                Exit Function
            End If
        End If

        ' 2F data is checked only when FlCnt > 0. The 2F wall tables are further required only
        ' when FlJudge is True, and AndAlso keeps Rows from being read on a Nothing table when
        ' FlJudge is False.
        If tINFOS.FlCnt > 0 Then
            If flSINFO_2 Is Nothing Then
                MsgBoxErr("2F面積が設定されていません。面積を設定してから結果表示して下さい。")
                Exit Function
            ElseIf flSINFO_2.Length = 0 Then
                MsgBoxErr("2F面積が設定されていません。面積を設定してから結果表示して下さい。")
                Exit Function
            End If

            If SWdt_X2 Is Nothing And tINFOS.FlJudge = True Then
                MsgBoxErr("2FX方向壁耐力を設定してから結果表示して下さい。")
                Exit Function
            ElseIf tINFOS.FlJudge = True AndAlso SWdt_X2.Rows.Count = 0 Then
                MsgBoxErr("2FX方向壁耐力を設定してから結果表示して下さい。")
                Exit Function
            End If
            If SWdt_Y2 Is Nothing And tINFOS.FlJudge = True Then
                MsgBoxErr("2FY方向壁耐力を設定してから結果表示して下さい。")
                Exit Function
            ElseIf tINFOS.FlJudge = True AndAlso SWdt_Y2.Rows.Count = 0 Then
                MsgBoxErr("2FY方向壁耐力を設定してから結果表示して下さい。")
                Exit Function
            End If

        End If

        res = True

        Return res
    End Function

    Private Function setReportResultData()
        ' FlCnt is saved before it may be zeroed, and restored before the function returns.
        Dim tmpFlCnt As Integer = tINFOS.FlCnt
        ' A NeedTHouhou other than 1 or 2 runs neither calculation, and the later steps run on
        ' whatever Qr values SrepoDat already holds.
        If tINFOS.NeedTHouhou = 1 Then
            ' This early exit comes before FlCnt is touched, so there is nothing to restore here.
            If CalcKijunNeedT() = False Then
                Exit Function
            End If
        ElseIf tINFOS.NeedTHouhou = 2 Then
            If CalcRyakuNeedT() = False Then
                Exit Function
            End If
        End If

        ' With FlJudge False, CalcGouseiRitu and the first setListView see FlCnt = 0, so the
        ' combined calculation treats the building as single-storey.
        If tINFOS.FlJudge = False Then
            tINFOS.FlCnt = 0
        End If

        If CalcGouseiRitu() = False Then
            tINFOS.FlCnt = tmpFlCnt
            Exit Function
        End If

        ' A new DataSet and table replace the previous ones on every recalculation, so rows from
        ' an earlier run never accumulate.
        Hds01 = New DataSet("HGD1")
        Hdt01 = Hds01.Tables.Add("HGD1")
        If setListView(Hdt01, Sdt01, 1) = False Then
            tINFOS.FlCnt = tmpFlCnt
            Exit Function
        End If

        ' The saved count is tested here, so the 2F table is still built when FlJudge zeroed
        ' FlCnt. CalcHensin likewise gets the original count.
        If tmpFlCnt > 0 Then
            Hds02 = New DataSet("HGD2")
            Hdt02 = Hds02.Tables.Add("HGD2")
            If setListView(Hdt02, Sdt02, 2) = False Then
                tINFOS.FlCnt = tmpFlCnt
                Exit Function
            End If
        End If

        If CalcHensin(tmpFlCnt) = False Then
            tINFOS.FlCnt = tmpFlCnt
            Exit Function
        End If

        If setTeigenFe() = False Then
            tINFOS.FlCnt = tmpFlCnt
            Exit Function
        End If

        setJoubHyoten()

        tINFOS.FlCnt = tmpFlCnt

    End Function

    ''' <summary>
    ''' Computes Qr1 and Qr2 as Z × Ai (or Rt) × Co × seismic weight × ground factor, and shows the
    ''' intermediate values in labels. Any exception, including division by zero, shows an error and
    ''' returns False.
    ''' </summary>
    Private Function CalcKijunNeedT() As Boolean
        Dim Ai As Decimal
        Dim T As Decimal
        Dim Rt As Decimal = 1.0
        Dim Co As Decimal = 0.2
        Dim Co1 As Decimal
        Dim Alfa As Decimal
        Dim h As Decimal
        Dim Qr1 As Decimal
        Dim Qr2 As Decimal

        ' Each floor area is the sum of the base area and its extra area.
        Dim S1 As Decimal = needTINFO.S1 + needTINFO.S1_ex
        Dim S2 As Decimal = needTINFO.S2 + needTINFO.S2_ex

        Dim sf1 As Decimal
        Dim SfUpper As Decimal
        Dim sf2 As Decimal
        Dim sf3 As Decimal
        Dim sf4 As Decimal
        Dim sf5 As Decimal
        Dim sf6 As Decimal
        Dim sf As Decimal

        ' sa is the 1F area not covered by 2F, and it carries the 1F roof and snow load in sf1.
        ' For example, S1 = 100 and S2 = 60 give sa = 40.
        Dim sa As Decimal = S1 - S2
        Dim jibankeisu As Decimal
        ' Jiban = 2 gives the factor 1.5 and every other value gives 1.
        If tINFOS.Jiban = 2 Then
            jibankeisu = 1.5
        Else
            jibankeisu = 1
        End If

        Try

            '1Fの計算-----------------------------------
            sf1 = (tINFOS.YaneJ + tINFOS.SnowVal) * sa
            sf2 = (tINFOS.GaihekiJ + tINFOS.NaihekiJ) / 2 * getKeijou(1) * S1

            If tINFOS.FlCnt > 0 Then
                '2Fの計算-----------------------------------

                '屋根・積雪・壁・床・積載
                sf3 = (tINFOS.YaneJ + tINFOS.SnowVal) * S2
                ' sf4 and sf5 use the same expression and both go into sf, while SfUpper takes
                ' only sf3 + sf4.
                sf4 = (tINFOS.GaihekiJ + tINFOS.NaihekiJ) / 2 * getKeijou(2) * S2
                sf5 = (tINFOS.GaihekiJ + tINFOS.NaihekiJ) / 2 * getKeijou(2) * S2

                sf6 = (tINFOS.YukaJ + tINFOS.SekisaiJ) * S2

                SfUpper = sf3 + sf4
                sf = sf3 + sf4 + sf5 + sf6 + sf1 + sf2

                Co1 = 1
                ' Alfa is the share of the total weight carried above 1F. A zero sf throws here
                ' and ends in the Catch. In the single-floor branch Alfa stays 0, and T and Ai are
                ' not computed.
                Alfa = SfUpper / sf
                lblAlfa.Text = Alfa
            Else
                SfUpper = 0
                sf = sf1 + sf2
                Co1 = 1
            End If


            Ai = 1.0

            Dim Teisuu1 As Decimal
            Dim Teisuu2 As Decimal
            If tINFOS.FlCnt > 0 Then
                ' h adds both storey heights to a quarter of the roof rise, taken as YaneKoubai/10
                ' times the shorter side of the 2F extent. For example, 2.9 + 2.8 + (0.4 × 6)/4
                ' gives 6.3.
                h = (tINFOS.KaiH1 + tINFOS.KaiH2) + ((tINFOS.YaneKoubai / 10) * Math.Min(HouInfo_2.xe - HouInfo_2.xs, HouInfo_2.ye - HouInfo_2.ys)) / 4

                If tINFOS.KonStc = 0 Then
                    ' With KonStc = 0, T = (0.02 + 0.01α)h. For example, α = 0.25 and h = 6.3 give
                    ' 0.0225 × 6.3 ≈ 0.142. Otherwise T = 0.03h.
                    T = (0.02 + 0.01 * Alfa) * h
                Else
                    T = 0.03 * h
                End If

                lblT.Text = T
                lblh.Text = h

                ' Example: α = 0.25 and T = 0.2 give 1/√0.25 − 0.25 = 1.75 and 0.4/1.6 = 0.25, so
                ' Ai = 1.4375. The Double result is converted to Decimal on assignment.
                Ai = 1 + (1 / Math.Sqrt(Alfa) - Alfa) * ((2 * T) / (1 + 3 * T))

                Teisuu2 = tINFOS.TiikiZ * Ai * Co
                Qr2 = Teisuu2 * SfUpper * jibankeisu

                lblSijW2.Text = ketaMake(SfUpper.ToString, 2)
                lblAi2.Text = ketaMake(Ai.ToString, 2)
                lblJQr2.Text = ketaMake(Qr2.ToString, 2)

            End If

            ' For 1F, Rt (fixed at 1.0) takes the place of Ai, so Z = 1, Co = 0.2, sf = 100 and
            ' factor 1 give Qr1 = 20. With no 2F, Qr2 stays 0 and is stored as 0.
            Teisuu1 = tINFOS.TiikiZ * Rt * Co
            Qr1 = Teisuu1 * sf * jibankeisu

            lblZ.Text = ketaMake(tINFOS.TiikiZ, 1)
            lblRt.Text = "1.0"
            lblCo.Text = "0.2"
            lblJibanB.Text = ketaMake(jibankeisu, 1)
            lblSijW1.Text = ketaMake(sf.ToString, 2)
            lblAi1.Text = ketaMake(Rt.ToString, 2)
            lblJQr1.Text = ketaMake(Qr1.ToString, 2)

            ' SrepoDat receives these values only when this method is the selected one, even
            ' though both methods fill their own labels.
            If tINFOS.NeedTHouhou = 1 Then
                SrepoDat.Qr2 = Qr2
                SrepoDat.Qr1 = Qr1
            End If

        Catch ex As Exception
            MsgBoxErr("建築基準法に基づいた必要耐力算定時にエラー発生。処理を中止します。エラー詳細：" & ex.Message)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Uses the table-based method: each Qr is area × (table coefficient × Z + snow) × Z × ground
    ''' factor × getKeijou × KonStc. A zero S1 throws on division and ends in the Catch with False.
    ''' </summary>
    Private Function CalcRyakuNeedT() As Boolean
        Dim T1 As Decimal
        Dim T1_2F As Decimal
        Dim Rt As Decimal
        Dim Ro As Decimal
        Dim Jiban As Decimal
        Dim KonStc As Decimal
        Dim Qr1 As Decimal
        Dim Qr2 As Decimal
        Dim teisuu1 As Decimal
        Dim teisuu2 As Decimal

        Dim S1 As Decimal = needTINFO.S1 + needTINFO.S1_ex
        Dim S2 As Decimal = needTINFO.S2 + needTINFO.S2_ex
        Dim yoZ As Decimal

        Try
            If tINFOS.Jiban = 2 Then
                Jiban = 1.5
            Else
                Jiban = 1
            End If

            If tINFOS.KonStc = 0 Then
                KonStc = 1.2
            Else
                KonStc = 1.0
            End If

            ' The S2/S1 ratio is floored at 0.1, so S1 = 100 and S2 = 5 give yoZ = 0.1, not 0.05.
            If (S2 / S1) >= 0.1 Then
                yoZ = (S2 / S1)
            Else
                yoZ = 0.1
            End If

            '1Fのみの場合---------------------------------
            If tINFOS.FlCnt = 0 Then
                ' A Siyou outside 0–2 matches no case, so Rt stays 0 and Qr1 comes only from
                ' SnowVal.
                Select Case tINFOS.Siyou
                    Case 0
                        Rt = 0.28 * tINFOS.TiikiZ
                        teisuu1 = 0.28
                    Case 1
                        Rt = 0.4 * tINFOS.TiikiZ
                        teisuu1 = 0.4
                    Case 2
                        Rt = 0.64 * tINFOS.TiikiZ
                        teisuu1 = 0.64
                End Select
                ' KonStc here is 1.2 when tINFOS.KonStc is 0 and 1.0 otherwise, and it multiplies
                ' the whole product. The K1 and Rf1 labels are blanked because they only apply
                ' with a 2F.
                Qr1 = (S1 * (Rt + tINFOS.SnowVal)) * tINFOS.TiikiZ * Jiban * getKeijou(1) * KonStc
                lblK1.Text = ""
                lblRf1.Text = ""
            ElseIf tINFOS.FlCnt > 0 Then

                Select Case tINFOS.Siyou
                    Case 0
                        ' For yoZ = 0.5 with Siyou 0, T1 = 0.4 + 0.3 = 0.7 and Ro = 1.3 + 0.14 =
                        ' 1.44. Ro grows as the 2F share shrinks and reaches 2.0 at the 0.1 floor.
                        T1 = 0.4 + 0.6 * yoZ
                        Ro = 1.3 + 0.07 / yoZ
                        T1_2F = 0.28 * Ro * tINFOS.TiikiZ
                        teisuu2 = 0.28
                        Rt = 0.72 * T1 * tINFOS.TiikiZ
                        teisuu1 = 0.72

                    Case 1
                        T1 = 0.4 + 0.6 * yoZ
                        Ro = 1.3 + 0.07 / yoZ
                        T1_2F = 0.4 * Ro * tINFOS.TiikiZ
                        teisuu2 = 0.4
                        Rt = 0.92 * T1 * tINFOS.TiikiZ
                        teisuu1 = 0.92

                    Case 2
                        T1 = 0.53 + 0.47 * yoZ
                        Ro = 1.06 + 0.15 / yoZ
                        T1_2F = 0.64 * Ro * tINFOS.TiikiZ
                        teisuu2 = 0.64
                        Rt = 1.22 * T1 * tINFOS.TiikiZ
                        teisuu1 = 1.22

                End Select

                '2Fの検討
                Qr2 = (S2 * (T1_2F + tINFOS.SnowVal)) * tINFOS.TiikiZ * Jiban * getKeijou(2) * KonStc
                '1Fの検討
                Qr1 = (S1 * (Rt + tINFOS.SnowVal)) * tINFOS.TiikiZ * Jiban * getKeijou(1) * KonStc

                lblS2.Text = ketaMake(S2, 2)
                lblSt2.Text = ketaMake(T1_2F, 2)
                lblKeijou2.Text = ketaMake(getKeijou(2), 2)
                lblQr2.Text = ketaMake(Qr2, 2)
                lblteisuu2.Text = teisuu2
                lblK1.Text = T1
                lblK2.Text = Ro
                lblRf1.Text = yoZ

            End If



            lblS1.Text = ketaMake(S1, 2)
            lblSt1.Text = ketaMake(Rt, 2)
            lblJiban.Text = ketaMake(Jiban, 1)
            lblKeijou1.Text = ketaMake(getKeijou(1), 2)
            lblSnowVal.Text = ketaMake(tINFOS.SnowVal, 2)

            lbltikei.Text = ketaMake(tINFOS.TiikiZ, 1)
            lblKonStc.Text = ketaMake(KonStc, 1)
            lblQr1.Text = ketaMake(Qr1, 2)
            lblteisuu1.Text = teisuu1

            ' SrepoDat is written only when this method is selected, matching the rule in
            ' CalcKijunNeedT.
            If tINFOS.NeedTHouhou = 2 Then
                SrepoDat.Qr2 = Qr2
                SrepoDat.Qr1 = Qr1
            End If


        Catch ex As Exception
            MsgBoxErr("略算法に基づいた必要耐力算定時にエラー発生。処理を中止します。エラー詳細：" & ex.Message)
            Return False
        End Try

        Return True
    End Function
End Class
