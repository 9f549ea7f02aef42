' Declares the project-information structure T_INFO_S and the five-value Decimal structure
' KAJUU_INFO, and sends the drawing data sheet to the printer or a print preview. preViewDrawData
' opens the drawTemplateS workbook in a hidden Excel instance and has outDrawData fill its
' DrawData sheet. It then previews or prints, and FinishProcesses releases the Excel objects
' whether or not output succeeded.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.OleDb

Partial Module M_Seimitsu

    ' 名前空間を分けたため Public にする
    Public Structure T_INFO_S
        Dim Name As String '物件名称
        Dim Place As String '物件地名１
        Dim Place2 As String '物件地名２
        Dim tYear As String
        Dim Wareki As String '和暦="H##/##/##"
        Dim Tiku As String '地区
        Dim tMonth As String
        Dim FlCnt As Integer '階数
        Dim Siyou As Integer     '使用書式
        Dim TiikiZ As Decimal '地域指数Z
        Dim Jiban As Integer '地盤の長期応力度 0-20, 1-30, 2-50, 3-70
        Dim Keijou1 As Integer '建設地形状１
        Dim Keijou2 As Integer '建設地形状２
        Dim Keijou3 As Integer '建設地形状３
        Dim SnowH As Decimal '積雪深さ
        Dim SnowVal As Decimal '積雪係数
        Dim KonStc As Integer '建物の構造
        Dim Kiso As Integer '基礎の形式　0:布基礎 1:ベタ基礎
        Dim Yuka As Integer '床組
        Dim Sindan As Integer
        Dim Keisan As Integer
        Dim Yane As Integer
        Dim Zoukai As Integer
        Dim ZoukaiYear As String
        Dim FlJudge As Boolean
        Dim KaiH1 As Decimal '基準階高１
        Dim KaiH2 As Decimal '基準階高２

        '基準法地震力仮定断面データ
        Dim YaneJ As Decimal
        Dim GaihekiJ As Decimal
        Dim NaihekiJ As Decimal
        Dim YukaJ As Decimal
        Dim SekisaiJ As Decimal
        '地震力計算チェック表での計算係数
        Dim NeedTHouhou As Integer
        Dim chkDirect As Boolean

        Dim YukaSita As String
        Dim YaneSita1 As String
        Dim YaneSita2 As String
        Dim Koumen1 As String
        Dim Koumen2 As String

        Dim YaneKoubai As Decimal

        Dim Joutai As String

        Dim strFlCnt As String
        Dim strSiyou As String
        Dim strKiso As String
        Dim strYuka As String
        Dim Bairitu As Integer
    End Structure

    Structure KAJUU_INFO
        Dim Yane As Decimal
        Dim Gaiheki As Decimal
        Dim Naiheki As Decimal
        Dim Yuka As Decimal
        Dim Sekisai As Decimal
    End Structure

    ''' <summary>
    ''' Returns True only when the sheet was filled and output and FinishProcesses then succeeds;
    ''' Return False in the Catch still runs the Finally block first.
    ''' </summary>
    Public Function preViewDrawData(Optional ByVal preView As Boolean = False) As Boolean
        Dim app As Excel.Application
        Dim wb As Object
        Dim ws As Object

        Dim obj As Object
        Dim objW As Object
        Dim strTkey As String

        Cursor.Current = Cursors.WaitCursor
        app = New Excel.Application
        obj = app.Workbooks
        Dim cnt As Integer = 1
        Try
            strTkey = drawTemplateS
            wb = obj.Open(drawTemplateS, 0)
            objW = wb.Worksheets
            app.Visible = False
            app.DisplayAlerts = False

            ws = objW.Item("DrawData")

            Call outDrawData(ws)
            cnt = cnt + 1

            ' The sheet reference can be released here because output works on the Worksheets
            ' collection alone.
            MRComObject(ws)
            ' Preview and print act on the whole Worksheets collection, so every sheet of the
            ' template is output, not only DrawData; Excel is made visible only while the preview
            ' is open.
            If preView Then
                app.Visible = True
                objW.PrintPreview(False)
                app.Visible = False
            Else
                objW.PrintOut()
            End If
            app.DisplayAlerts = True
            preViewDrawData = True

        Catch ex As Exception
            C_Trace.LogOut("ER", targetFileName + " 出力時にエラーが発生しました。詳細：" & ex.Message & vbCrLf & "ファイルを開いている場合は閉じてからやり直してください。", True)
            Return False
        Finally
            ' This runs on success and failure alike, and a failed cleanup turns even a completed
            ' print into a False result.
            If Not FinishProcesses(app, obj, wb, objW) Then
                preViewDrawData = False
            End If
            Cursor.Current = Cursors.Default
        End Try
        Return preViewDrawData
    End Function

End Module
