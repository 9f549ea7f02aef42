' Main menu form that routes the user through the steps of a job: each button opens one modal
' dialog, then refreshes the window title. The shared targetFileName holds the file state. It is
' empty when nothing is loaded, "new" for data not yet saved, and otherwise the file name. Every
' data button except the info button checks that tINFOS.Name is not empty, so the info dialog has
' to be completed first. Saving writes the data to Excel and sets excelSaveFL.
Imports EPDWAP.M_Common
Imports EPDWAP.M_Seimitsu
Imports System.Xml.Serialization

Public Class FrmMenuMain

	Public Sub New()
		MyBase.New()

		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()

		'InitializeComponent() 呼び出しの後で初期化処理を追加します。

	End Sub

    ''' <summary>
    ''' Logs are rotated only when the form loads on a Monday. The lists are set up here so they
    ''' exist before any dialog opens.
    ''' </summary>
    Private Sub FrmMenuMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ログファイルを循環利用する
        If DateTime.Today.DayOfWeek = DayOfWeek.Monday Then
            LotateLogFile()
        End If
        '壁仕様（登録値）を初期化する
        setwallListP()
        setYukaList()
        setHashiraList()
        ReportType = 2
    End Sub

    Private Sub btnSaveExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExcel.Click
        ' An empty name means no data has been loaded or created, so there is nothing to save.
        If targetFileName = "" Then
            MsgBoxErr("データが存在しません。")
            Exit Sub
        End If
        If MsgBoxYN("Excelにデータを上書き保存します。よろしいでしょうか？", "Q") = DialogResult.No Then
            Exit Sub
        End If
        ' Data that has never been saved needs a real name from the save dialog first; if
        ' SaveDataAsNew returns False, nothing is written.
        If targetFileName = "new" Then
            '新規の場合はファイルダイアログ返す
            If Not SaveDataAsNew(SaveFileDialog) Then
                Exit Sub
            End If
        End If

        ' excelSaveFL is set only when the write succeeds.
        If saveSeiExcelFile() Then
            MsgBoxYN(targetFileName & "にデータを保存しました。", "INFO")
            excelSaveFL = True
        End If
    End Sub

    Private Sub btnSInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSInfo.Click
        ' With no file open, the load dialog runs first and may set targetFileName. That is why
        ' the next check is a separate If rather than an Else: the info dialog opens only if a
        ' name now exists.
        If targetFileName = "" Then
            Dim sfrmo As New FrmChkSaveData_Gen
            sfrmo.setLoadType(2)
            sfrmo.ShowDialog(Me)
            sfrmo.Dispose()
        End If
        If targetFileName <> "" Then
            Dim sfrmo As New SfrmInfo
            sfrmo.ShowDialog(Me)
            sfrmo.Dispose()
        End If
        setTitle()
    End Sub

    Private Sub btnSMenseki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMenseki.Click
        ' The same guard repeats in each data button below.
        If tINFOS.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If
        Dim sfrmo As New FrmNeedS
        sfrmo.ShowDialog(Me)
        sfrmo.Dispose()
        setTitle()
    End Sub

    Private Sub btnSKakubu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSKakubu.Click
        If tINFOS.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If
        Dim sfrmo As New SfrmKakubu
        sfrmo.ShowDialog(Me)
        sfrmo.Dispose()
        setTitle()
    End Sub

    Private Sub btnSKabe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSKabe.Click
        If tINFOS.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If
        Dim sfrmo As New SfrmWallT
        sfrmo.ShowDialog(Me)
        sfrmo.Dispose()
        setTitle()
    End Sub

    Private Sub btnSHashira_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSHashira.Click
        If tINFOS.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If
        ' Pillar settings are refused unless Sindan is 2, which the message ties to
        ' traditional-construction diagnosis.
        If tINFOS.Sindan <> 2 Then
            MsgBoxErr("柱耐力の設定は伝統工法での診断の場合のみです。")
            Exit Sub
        End If
        Dim sfrmo As New SfrmCT
        sfrmo.ShowDialog(Me)
        sfrmo.Dispose()
        setTitle()
    End Sub

    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        If tINFOS.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If
        Dim sfrmo As New SfrmReport
        sfrmo.ShowDialog(Me)
        sfrmo.Dispose()
        setTitle()
    End Sub

    Private Function setTitle()
        ' Both "" and "new" show as a new file; only a real name appears in the title.
        If targetFileName <> "new" And targetFileName <> "" Then
            Me.Text = "メニュー" & " ■" & targetFileName
        Else
            Me.Text = "メニュー ■新規ファイル"
        End If
    End Function

End Class
