' Fills a workbook opened from the report template with the diagnosis results, one worksheet at a
' time, then prints it or shows a print preview. printSeiExcelFile walks the template's sheets in
' print order and calls an out…Data routine for each one. It stamps headers and footers using a
' running page counter, pageNo, and deletes the sheets that do not apply to the current case so
' they neither print nor use up page numbers. Sheets whose row count decides how many pages they
' take move pageNo forward by the number of pages they need. Page numbers are also written into
' the table-of-contents sheet, which stays open until every page total it needs is known. Each
' sheet's COM reference is released before the next sheet is taken, and FinishProcesses closes
' Excel in Finally.
Option Strict Off
Option Explicit On

Partial Module M_Seimitsu

    ''' <summary>
    ''' Returns True when the print or preview completes and FinishProcesses succeeds. Returns False
    ''' if any step throws or if cleanup fails. When preView is True, Excel is made visible for the
    ''' preview and hidden again afterwards.
    ''' </summary>
    Public Function printSeiExcelFile(ByVal repFrm As SfrmReport, Optional ByVal preView As Boolean = False) As Boolean
        ' The wait cursor is put back to the default in Finally, so it is reset whether the method
        ' succeeds or fails.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim Header As String
        Dim NeedT As String
        Dim pageNo As Integer
        Dim wkstr As String
        ' exApp, Books, Book and ws are all passed to FinishProcesses in Finally, so they must
        ' stay declared outside the Try block.
        Dim exApp As Excel.Application
        Dim Books As Object
        Dim Book As Object
        Dim ws As Object
        Dim wsObj As Object
        Dim wsMokuzi As Object

        ' Starts a separate Excel instance owned by this method and closed by FinishProcesses.
        exApp = New Excel.ApplicationClass

        Books = exApp.Workbooks
        pageNo = 1
        'ヘッダー&フッター
        Header = "&9" + tINFOS.Name + vbLf + Format(Date.Now, "yyyy/MM/dd HH") + " Page-"
        ' The "&9" prefix is Excel's header code for 9-point text. wkstr becomes the centre header
        ' of every numbered sheet.
        wkstr = "&9" + sindanINFO.sindanName & " シリアルNo." & sindanINFO.sindanNo & " ＜" & tINFOS.Joutai & "＞"
        Try
            'テンプレートファイルを開く
            NeedT = printTemplateS

            ' Passing 0 as UpdateLinks opens the template without refreshing external links.
            Book = Books.Open(printTemplateS, 0)
            ' ws holds the Worksheets collection rather than one sheet. Sheets are taken from it
            ' by name, and the final print or preview covers every sheet still in it.
            ws = Book.Worksheets()
            exApp.Visible = False
            ' Worksheet.Delete asks the user for confirmation unless alerts are off, so this must
            ' be set before any sheet is deleted below.
            exApp.DisplayAlerts = False
            '方式ごとのワークシートを設定

            If tINFOS.Sindan = 1 Or tINFOS.Sindan = 3 Then
                ' wsMokuzi is held until every page total is known. Sindan 2 keeps MokuziC and
                ' deletes Mokuzi further down; other values delete MokuziC.
                wsMokuzi = ws.Item("Mokuzi")
            Else
                wsMokuzi = ws.Item("MokuziC")
            End If

            wsObj = ws.Item("Surface")

            ' Surface gets no header and no page number, so pageNo is still 1 when Gaiyou is
            ' stamped.
            outSurface_Data(wsObj, tINFOS.Sindan)
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            wsObj = ws.Item("Gaiyou")

            outGaiyo_Data(wsObj)
            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            ' Serial numbers starting with "G" get a fixed "$" footer. Otherwise the 4th character
            ' goes through Val into sindanOut. A non-digit or missing character gives Val 0. For
            ' example, "ABC2…" passes 2.
            If Mid(sindanINFO.sindanNo, 1, 1) = "G" Then
                wsObj.PageSetup.RightFooter = "$"
            Else
                wsObj.PageSetup.RightFooter = sindanOut(Val(Mid(sindanINFO.sindanNo, 4, 1)))
            End If

            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            ' Only one of the two required-strength sheets is filled. The other is deleted further
            ' down, once the table of contents has its method label.
            If tINFOS.NeedTHouhou = 1 Then
                wsObj = ws.Item("NeedT-Ken")
                outNeedT_Ken_Data(wsObj, repFrm)
            Else
                wsObj = ws.Item("NeedT-Ryaku")
                outNeedT_Ryaku_Data(wsObj, repFrm)
            End If
            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            ' Same footer rule as Gaiyou, but using the 5th character of the serial number without
            ' the "G" check. Hensin1 uses the 6th character.
            wsObj.PageSetup.RightFooter = sindanOut(Val(Mid(sindanINFO.sindanNo, 5, 1)))
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            wsObj = ws.Item("Hensin1")

            outHensin1_Data(wsObj, repFrm)

            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            wsObj.PageSetup.RightFooter = sindanOut(Val(Mid(sindanINFO.sindanNo, 6, 1)))
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)
            wsObj = ws.Item("Hensin2")

            outHensin2_Data(wsObj, repFrm)

            ' Hensin2 gets a header but no right footer.
            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)


            wsObj = ws.Item("WallTX1")

            outWall_Data_Detail(wsObj, SWdt_X1)
            ' The header uses Excel's &P code because this sheet can run to several pages.
            ' FirstPageNumber makes its first page print as the current pageNo.
            wsObj.PageSetup.FirstPageNumber = pageNo
            wsObj.PageSetup.RightHeader = Header & "&P"
            wsObj.PageSetup.CenterHeader = wkstr
            ' Advances pageNo by max(1, ceil(rows/23)). For example, 10 rows adds 0 here and 1
            ' below; 23 rows gives 1−1+1 = 1 page; 24 rows gives 1+1 = 2 pages; 46 rows gives
            ' 2−1+1 = 2 pages. The same block repeats for every row-based sheet below.
            If SWdt_X1.Rows.Count \ 23 > 0 Then
                If SWdt_X1.Rows.Count Mod 23 > 0 Then
                    pageNo = pageNo + (SWdt_X1.Rows.Count \ 23)
                ElseIf SWdt_X1.Rows.Count Mod 23 = 0 Then
                    pageNo = pageNo + (SWdt_X1.Rows.Count \ 23) - 1
                End If
            End If
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)
            wsObj = ws.Item("WallTY1")

            outWall_Data_Detail(wsObj, SWdt_Y1)
            wsObj.PageSetup.RightHeader = Header & "&P"
            wsObj.PageSetup.CenterHeader = wkstr
            If SWdt_Y1.Rows.Count \ 23 > 0 Then
                If SWdt_Y1.Rows.Count Mod 23 > 0 Then
                    pageNo = pageNo + (SWdt_Y1.Rows.Count \ 23)
                ElseIf SWdt_Y1.Rows.Count Mod 23 = 0 Then
                    pageNo = pageNo + (SWdt_Y1.Rows.Count \ 23) - 1
                End If
            End If
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            ' The X2/Y2 wall sheets are filled only when FlCnt is positive and FlJudge is True.
            ' Otherwise they are deleted, so no pages are counted for them.
            If tINFOS.FlCnt > 0 And tINFOS.FlJudge = True Then
                wsObj = ws.Item("WallTX2")

                outWall_Data_Detail(wsObj, SWdt_X2)
                wsObj.PageSetup.RightHeader = Header & "&P"
                wsObj.PageSetup.CenterHeader = wkstr
                If SWdt_X2.Rows.Count \ 23 > 0 Then
                    If SWdt_X2.Rows.Count Mod 23 > 0 Then
                        pageNo = pageNo + (SWdt_X2.Rows.Count \ 23)
                    ElseIf SWdt_X2.Rows.Count Mod 23 = 0 Then
                        pageNo = pageNo + (SWdt_X2.Rows.Count \ 23) - 1
                    End If
                End If
                pageNo = pageNo + 1
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)

                wsObj = ws.Item("WallTY2")

                outWall_Data_Detail(wsObj, SWdt_Y2)
                wsObj.PageSetup.RightHeader = Header & "&P"
                wsObj.PageSetup.CenterHeader = wkstr
                If SWdt_Y2.Rows.Count \ 23 > 0 Then
                    If SWdt_Y2.Rows.Count Mod 23 > 0 Then
                        pageNo = pageNo + (SWdt_Y2.Rows.Count \ 23)
                    ElseIf SWdt_Y2.Rows.Count Mod 23 = 0 Then
                        pageNo = pageNo + (SWdt_Y2.Rows.Count \ 23) - 1
                    End If
                End If
                pageNo = pageNo + 1
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
            Else
                wsObj = ws.Item("WallTX2")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
                wsObj = ws.Item("WallTY2")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
            End If

            ' outHashiraCnt is reset here, before the column sheets below are filled.
            outHashiraCnt = 0
            If tINFOS.Sindan = 2 Then
                wsObj = ws.Item("Mokuzi")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
                ' Writes to the contents sheet the page on which CTX1 will start. The unused
                ' Mokuzi sheet is deleted just before this.
                setDatatoCell(wsMokuzi, 33, 28, CStr(pageNo), False)

                wsObj = ws.Item("CTX1")

                ' The column sheets use the same 23-row page arithmetic and &P numbering as the
                ' wall sheets.
                outHashira_Data_Detail(wsObj, SCdt_X1)
                wsObj.PageSetup.FirstPageNumber = pageNo
                wsObj.PageSetup.RightHeader = Header & "&P"
                wsObj.PageSetup.CenterHeader = wkstr
                If SCdt_X1.Rows.Count \ 23 > 0 Then
                    If SCdt_X1.Rows.Count Mod 23 > 0 Then
                        pageNo = pageNo + (SCdt_X1.Rows.Count \ 23)
                    ElseIf SCdt_X1.Rows.Count Mod 23 = 0 Then
                        pageNo = pageNo + (SCdt_X1.Rows.Count \ 23) - 1
                    End If
                End If
                pageNo = pageNo + 1
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)

                wsObj = ws.Item("CTY1")

                outHashira_Data_Detail(wsObj, SCdt_Y1)
                wsObj.PageSetup.RightHeader = Header & "&P"
                wsObj.PageSetup.CenterHeader = wkstr
                If SCdt_Y1.Rows.Count \ 23 > 0 Then
                    If SCdt_Y1.Rows.Count Mod 23 > 0 Then
                        pageNo = pageNo + (SCdt_Y1.Rows.Count \ 23)
                    ElseIf SCdt_Y1.Rows.Count Mod 23 = 0 Then
                        pageNo = pageNo + (SCdt_Y1.Rows.Count \ 23) - 1
                    End If
                End If
                pageNo = pageNo + 1
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
                ' The second pair of column sheets follows the same FlCnt/FlJudge condition as
                ' WallTX2/WallTY2.
                If tINFOS.FlCnt > 0 And tINFOS.FlJudge = True Then
                    wsObj = ws.Item("CTX2")

                    outHashira_Data_Detail(wsObj, SCdt_X2)
                    wsObj.PageSetup.RightHeader = Header & "&P"
                    wsObj.PageSetup.CenterHeader = wkstr
                    If SCdt_X2.Rows.Count \ 23 > 0 Then
                        If SCdt_X2.Rows.Count Mod 23 > 0 Then
                            pageNo = pageNo + (SCdt_X2.Rows.Count \ 23)
                        ElseIf SCdt_X2.Rows.Count Mod 23 = 0 Then
                            pageNo = pageNo + (SCdt_X2.Rows.Count \ 23) - 1
                        End If
                    End If
                    pageNo = pageNo + 1
                    'テンプレートのワークシートオブジェクトを開放する
                    MRComObject(wsObj)

                    wsObj = ws.Item("CTY2")

                    outHashira_Data_Detail(wsObj, SCdt_Y2)
                    wsObj.PageSetup.RightHeader = Header & "&P"
                    wsObj.PageSetup.CenterHeader = wkstr
                    If SCdt_Y2.Rows.Count \ 23 > 0 Then
                        If SCdt_Y2.Rows.Count Mod 23 > 0 Then
                            pageNo = pageNo + (SCdt_Y2.Rows.Count \ 23)
                        ElseIf SCdt_Y2.Rows.Count Mod 23 = 0 Then
                            pageNo = pageNo + (SCdt_Y2.Rows.Count \ 23) - 1
                        End If
                    End If
                    pageNo = pageNo + 1
                    'テンプレートのワークシートオブジェクトを開放する
                    MRComObject(wsObj)
                Else
                    wsObj = ws.Item("CTX2")
                    wsObj.Delete()
                    'テンプレートのワークシートオブジェクトを開放する
                    MRComObject(wsObj)
                    wsObj = ws.Item("CTY2")
                    wsObj.Delete()
                    'テンプレートのワークシートオブジェクトを開放する
                    MRComObject(wsObj)
                End If
                ' Writes the page that follows the last column sheet, which is where Hyouka1
                ' starts.
                setDatatoCell(wsMokuzi, 36, 28, CStr(pageNo), False)
            Else
                ' For any Sindan other than 2, the column-table sheets and MokuziC are all
                ' removed. Cell 33,28 then records the start page of Hyouka1 instead.
                wsObj = ws.Item("MokuziC")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
                wsObj = ws.Item("CTX1")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
                wsObj = ws.Item("CTY1")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
                wsObj = ws.Item("CTX2")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
                wsObj = ws.Item("CTY2")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)

                setDatatoCell(wsMokuzi, 33, 28, CStr(pageNo), False)

            End If

            If tINFOS.NeedTHouhou = 1 Then
                ' Records in the contents sheet which method was used, then deletes the sheet for
                ' the other method.
                setDatatoCell(wsMokuzi, 21, 5, "(1)　建築基準法施行令に準じて求める方法", False)
                wsObj = ws.Item("NeedT-Ryaku")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
            Else
                setDatatoCell(wsMokuzi, 21, 5, "(2)　略算による必要耐力表を用いる方法", False)
                wsObj = ws.Item("NeedT-Ken")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
            End If
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsMokuzi)

            wsObj = ws.Item("Hyouka1")

            outKakubu1_Data(wsObj, repFrm)
            ' Hyouka1 and Hyouka2 each fix FirstPageNumber to the running count, so &P restarts
            ' correctly after the variable-length sheets.
            wsObj.PageSetup.FirstPageNumber = pageNo
            wsObj.PageSetup.RightHeader = Header & "&P"
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            wsObj = ws.Item("Hyouka2")

            outKakubu2_Data(wsObj, repFrm)
            wsObj.PageSetup.FirstPageNumber = pageNo
            wsObj.PageSetup.RightHeader = Header & "&P"
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            wsObj = ws.Item("Result")

            ' Receives the whole Worksheets collection in addition to its own sheet.
            outResult_Data(wsObj, repFrm, ws)
            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            wsObj = ws.Item("DrawData")

            outDrawData(wsObj)
            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            ' Wall1–Wall3 and CData1–CData2 keep the template's content and get only a header and
            ' a page number here.
            wsObj = ws.Item("Wall1")

            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            wsObj = ws.Item("Wall2")

            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            wsObj = ws.Item("Wall3")

            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            ' An empty code in the first wallListOrg entry means there is nothing to list. In that
            ' case Wall4 is deleted and no page is counted for it.
            If wallListOrg(0).code <> "" Then
                wsObj = ws.Item("Wall4")

                outWallInfo_Data(wsObj, ws)
                wsObj.PageSetup.RightHeader = Header & pageNo
                wsObj.PageSetup.CenterHeader = wkstr
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
                pageNo = pageNo + 1
            Else
                wsObj = ws.Item("Wall4")
                wsObj.Delete()
                'テンプレートのワークシートオブジェクトを開放する
                MRComObject(wsObj)
            End If

            wsObj = ws.Item("CData1")

            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            wsObj = ws.Item("CData2")

            wsObj.PageSetup.RightHeader = Header & pageNo
            wsObj.PageSetup.CenterHeader = wkstr
            pageNo = pageNo + 1
            'テンプレートのワークシートオブジェクトを開放する
            MRComObject(wsObj)

            ' Excel is shown only while the preview is open. PrintPreview(True) lets the user
            ' change page setup from the preview. Both branches act on every sheet left in the
            ' workbook, including the unnumbered ones.
            If preView = True Then
                exApp.Visible = True
                ws.PrintPreview(True)
                exApp.Visible = False
            Else
                ws.PrintOut()
            End If
            ' Alerts are restored only when printing succeeds; the Catch path leaves them off.
            exApp.DisplayAlerts = True
            printSeiExcelFile = True
        Catch ex As Exception
            ' The log message tells the user to close the file if it is open and try again. The
            ' Finally block still runs after Return False.
            C_Trace.LogOut("ER", targetFileName & " 出力時にエラーが発生しました。詳細：" & ex.Message & vbCrLf & "ファイルを開いている場合は閉じてからやり直してください。", True)
            Return False
        Finally
            ' A cleanup failure turns the result to False even after a successful print.
            If FinishProcesses(exApp, Books, Book, ws) = False Then
                printSeiExcelFile = False
            End If

            ' Runs on both the success and failure paths.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

        Return printSeiExcelFile

    End Function

End Module
