' Loads and stores seismic-diagnosis data through a hidden Excel instance that opens the workbook
' named by targetFileName and works only on its "DataSheet" worksheet. On read, the text in cell
' (1,1) decides the format: "DETAIL_2012" and "GEN_2012" are read into module state such as
' tINFOS, and any other value is rejected with a message. On save, the same sheet is overwritten
' from that state and the book is saved in place. Both functions return True or False, and both
' release the sheet themselves while FinishProcesses closes the rest in Finally.
Option Strict Off
Option Explicit On

Partial Module M_Seimitsu

    ' 2012/10/15 木造住宅_耐震診断総合評価ソフト Ver1.0.0 追加

	Public targetFileName_S As String = ""	'出力するEXCELファイル名

    Public excelSaveFL_S As Boolean   'EXCELファイルに保存された場合にTrue

    ''' <summary>
    ''' Callers must set this pillar output count back to 0 before an export run, because this
    ''' module never resets it.
    ''' </summary>
    Public outHashiraCnt As Integer  '柱Excel出力数（0リセットは呼び出し元）

    Public tINFOS As T_INFO_S   '診断共通情報

    ''' <summary>
    ''' The load information is cached here at import time so that later code does not re-read the
    ''' workbook each time it needs it.
    ''' </summary>
    Public kajuuList As KAJUU_INFO   '荷重情報（何度も参照されるため、ImportExcelFile時に取得して持っておく）

    ''' <summary>
    ''' An upper bound of 4 gives each array five elements, indexed 0 to 4.
    ''' </summary>
    Public gousin(4) As Decimal   '剛性
	Public jusin(4) As Decimal   '重心

    '----------------------------------------------------------------------------------
    ' Excelファイルを読み込んで表示
    '
    '
    '   戻り値  True:正常終了、False:エラー終了
    '----------------------------------------------------------------------------------
    Public Function readSeiExcelFile() As Boolean

        Dim ext_ As String      '拡張子

        Dim excelApp As Excel.Application           'Excel.Application
        Dim excelBooks As Object                    'Excel.Workbooks
        Dim excelBook As Object                     'Excel.Workbook
        Dim excelSheets As Object                   'Excel.Worksheets
        Dim excelSheet As Object                    'Excel.Worksheet
        Dim sindanName As String                    '診断タイトル

        Dim myErr1 As Exception                     'データエラー

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' A new Excel process is started on every call, and the Finally block is what shuts it
        ' down, even when the function exits early.
        excelApp = New Excel.ApplicationClass()
        excelBooks = excelApp.Workbooks

        Try
            excelBook = excelBooks.Open(targetFileName)
            excelSheets = excelBook.Worksheets
            excelApp.Visible = False   '表示しない
            ' If the workbook has no "DataSheet", this throws, and the Catch block sees excelSheet
            ' still as Nothing.
            excelSheet = excelSheets.Item("DataSheet")

            '-------------------------------------------------------------------
            'シートタイプを取得
            '-------------------------------------------------------------------
            sindanName = getDatatoCell(excelSheet, 1, 1)
            ' "DETAIL" and "GEN" mark older-format workbooks and are refused. Only the "_2012"
            ' tags are accepted.
            If sindanName = "DETAIL" Then
                'EXCELの型式が異なる場合は、エラー処理する。
                MsgBoxErr("指定されたExcelファイルは、2012年度版の木造住宅耐震診断・精密診断用のExcelファイルではありません。" & vbCrLf & _
                    "ファイルを確認し、再度指定して下さい。")
                MRComObject(excelSheet)
                ' Exit Function inside Try still runs Finally, so the workbook and the Excel
                ' process are released on this early exit too.
                readSeiExcelFile = False
                Exit Function
            ElseIf sindanName = "GEN" Then
                'GENのファイルの場合、エラーメッセージを表示
                MsgBoxErr("指定されたExcelファイルは、2012年度版の木造住宅耐震診断・一般診断用のExcelファイルではありません。" & vbCrLf & _
                    "ファイルを確認し、再度指定して下さい。")
                MRComObject(excelSheet)
                readSeiExcelFile = False
                Exit Function
            ElseIf sindanName = "DETAIL_2012" Then
                '精密診断
                '基本情報を取得
                getInfoSei_Data(excelSheet, 2)

                '面積算定表情報を取得（診断種別を渡して柱の平均長さを算出してもらう）
                getMenseki_Data(excelSheet, 2)

                '各部分情報（診断フォーマットが必要）
                getKabe_Data(excelSheet)
                ' Pillar data is read only when tINFOS.Sindan is 2, and only after the info and
                ' area readers have run on the same sheet.
                getKakubu_Data(excelSheet)
                If tINFOS.Sindan = 2 Then
                    getHashira_Data(excelSheet)
                End If

                MRComObject(excelSheet)
            ElseIf sindanName = "GEN_2012" Then

                ' The general-diagnosis path reads only the basic info and area tables. Wall,
                ' parts and pillar sheets are skipped.
                getInfoSei_Data(excelSheet, 1)
                getMenseki_Data(excelSheet, 1)

                If tINFOS.Sindan = 2 Then
                    '一般診断の柱データは読み込まない
                End If

                MRComObject(excelSheet)

            Else
                MsgBoxErr("指定されたExcelファイルは、木造住宅耐震診断・精密診断用のExcelファイルではありません。" & vbCrLf & _
                    "ファイルを確認し、再度指定して下さい。")
                MRComObject(excelSheet)
                readSeiExcelFile = False
                Exit Function
            End If
            '-------------------------------------------------------------------

            readSeiExcelFile = True

        Catch myErr1
            ' excelSheet is Nothing when Open or the "DataSheet" lookup failed, so a wrong or
            ' unreadable file gets the format message instead of a log entry.
            If excelSheet Is Nothing Then
                MsgBoxErr("指定されたExcelファイルは、木造住宅耐震診断・精密診断用のExcelファイルではありません。" & vbCrLf & _
                    "ファイルを確認し、再度指定して下さい。")
                readSeiExcelFile = False
                Exit Function
            End If
            MRComObject(excelSheet)
            ' The True argument is passed to C_Trace.LogOut along with the error text and a hint
            ' to close the file.
            C_Trace.LogOut("ER", targetFileName & " 出力時にエラーが発生しました。詳細：" & myErr1.Message & vbCrLf & _
                   "ファイルを開いている場合は閉じてからやり直してください。", True)
            readSeiExcelFile = False
            Exit Function
        Finally
            ' A failed cleanup turns an otherwise successful read into False, because this runs
            ' after the return value was set.
            If FinishProcesses(excelApp, excelBooks, excelBook, excelSheets) = False Then
                readSeiExcelFile = False
            End If
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Function


    '----------------------------------------------------------------------------------
    ' Excelファイル保存時実行処理
    '
    '
    '   戻り値  True:正常終了、False:エラー終了
    '----------------------------------------------------------------------------------
    Public Function saveSeiExcelFile() As Boolean

        Dim ext_ As String      '拡張子
        Dim excelApp As Excel.Application           'Excel.Application
        Dim excelBooks As Object                    'Excel.Workbooks
        Dim excelBook As Object                     'Excel.Workbook
        Dim excelSheets As Object                   'Excel.Worksheets
        Dim excelSheet As Object                    'Excel.Worksheet
        Dim sindanName As String                    '診断タイトル

        Dim myErr1 As Exception                     'データエラー

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        excelApp = New Excel.ApplicationClass()
        excelBooks = excelApp.Workbooks

        Try

            excelBook = excelBooks.Open(targetFileName)
            excelSheets = excelBook.Worksheets
            excelApp.Visible = False   '表示しない
            ' The save targets the same file and sheet layout that readSeiExcelFile accepts.
            excelSheet = excelSheets.Item("DataSheet")

            '基本情報を保存
            saveInfoDet_Data(excelSheet)

            'Excelシートに面積情報を転送
            saveMenseki_Data(excelSheet)

            '壁、柱、床、小屋組みに保存
            saveKabe_Data(excelSheet)
            ' Pillar rows are written only for Sindan 2, matching the condition used on read.
            ' Walls are written before pillars, and parts after them.
            If tINFOS.Sindan = 2 Then
                saveHashira_Data(excelSheet)
            End If
            saveKakubu_Data(excelSheet)

            MRComObject(excelSheet)
            ' Clearing the reference keeps the Catch block from releasing this sheet a second time
            ' if SaveAs fails.
            excelSheet = Nothing

            '保存時に警告メッセージを表示する設定を解除
            excelApp.DisplayAlerts = False

            'EXCEL保存
            excelBook.SaveAs(targetFileName, Excel.XlFileFormat.xlWorkbookNormal)

            '保存時に警告メッセージを表示する設定を戻す
            excelApp.DisplayAlerts = True

            ' Alerts are turned off around SaveAs so that overwriting the existing file does not
            ' raise a confirmation prompt in the hidden instance.
            saveSeiExcelFile = True

        Catch myErr1
            If Not excelSheet Is Nothing Then MRComObject(excelSheet)
            C_Trace.LogOut("ER", targetFileName & " 出力時にエラーが発生しました。詳細：" & myErr1.Message & vbCrLf & _
                   "ファイルを開いている場合は閉じてからやり直してください。", True)
            saveSeiExcelFile = False
            Exit Function
        Finally
            ' As in the read path, a cleanup failure changes the result to False after a
            ' successful save.
            If FinishProcesses(excelApp, excelBooks, excelBook, excelSheets) = False Then
                saveSeiExcelFile = False
            End If
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

        ' This line is reached only when the Catch block did not run, because Catch always leaves
        ' through Exit Function.
        excelSaveFL = True

    End Function

End Module
