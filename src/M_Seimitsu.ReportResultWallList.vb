' Copies a diagnosis report form and shared module data onto the report worksheets. outResult_Data
' writes the wall-quantity labels, the overall result, the damage-condition marks and notes, and
' then reads column 28 back from the sheet to find the lowest ratio, so those cells must be
' written before the scan. The lowest ratio picks a band row to mark and supplies the values
' copied into the summary cells. outWallInfo_Data lists wall entries from M_List.wallListOrg, and
' getKeijou returns a coefficient from tINFOS.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module M_Seimitsu

    ''' <summary>
    ''' 精密診断結果書きのデータをEXCELファイルへ転送
    ''' </summary>
    ''' <param name="xlSheet">対象シート</param>
    ''' <param name="repFrm">対象フォーム（精密診断結果書）</param>
    ''' <param name="xlSheets">対象のエクセルブック</param>
    ''' <returns>結果</returns>
    Private Function outResult_Data(ByVal xlSheet As Excel.Worksheet, ByVal repFrm As SfrmReport, ByVal xlSheets As Object) As Object
        ' PWal is the first of two rows holding the form's first set of figures, and FWal is the
        ' first of two rows for the second set; each pair puts the x value on the upper row and
        ' the y value below it.
        Dim PWal, FWal As Integer
        Dim Row, Col As Integer

        Try
            ''最終ページ（様式４７参照）
            PWal = 10 '壁量
            FWal = 8  '必要壁量
            M_Common.setDatatoCell(xlSheet, PWal, 8, repFrm.lblJPx1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal + 1, 8, repFrm.lblJPy1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal, 12, repFrm.lblJFx1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal + 1, 12, repFrm.lblJFy1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal, 15, repFrm.lblJEx1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal + 1, 15, repFrm.lblJEy1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal, 18, repFrm.lblJPdx1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal + 1, 18, repFrm.lblJPdy1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal, 23, repFrm.lblJQrx1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal + 1, 23, repFrm.lblJQry1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal, 28, repFrm.lblJtx1.Text, False)
            M_Common.setDatatoCell(xlSheet, PWal + 1, 28, repFrm.lblJty1.Text, False)

            ' The second set is written only when tINFOS.FlCnt is positive, so rows 8 and 9
            ' otherwise keep whatever the template holds.
            If tINFOS.FlCnt > 0 Then
                M_Common.setDatatoCell(xlSheet, FWal, 8, repFrm.lblJPx2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal + 1, 8, repFrm.lblJPy2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal, 12, repFrm.lblJFx2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal + 1, 12, repFrm.lblJFy2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal, 15, repFrm.lblJEx2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal + 1, 15, repFrm.lblJEy2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal, 18, repFrm.lblJPdx2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal + 1, 18, repFrm.lblJPdy2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal, 23, repFrm.lblJQrx2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal + 1, 23, repFrm.lblJQry2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal, 28, repFrm.lblJtx2.Text, False)
                M_Common.setDatatoCell(xlSheet, FWal + 1, 28, repFrm.lblJty2.Text, False)

            End If
            ' The overall result text goes to row 18, column 3.
            M_Common.setDatatoCell(xlSheet, 18, 3, repFrm.lblAllResult.Text, False)
            '地盤の状況および不同沈下、構造耐力上主要な部分と仕上げ材等に生じている通り
            Dim kakubuRowData(5) As Integer
            ' Each entry of sonoName is expected to end in a digit from 1 to 6 that picks a row in
            ' kakubuRowData.
            Dim conditionArr() As String
            kakubuRowData(0) = 26 '⑦地盤及び基礎
            kakubuRowData(1) = 28 '⑧構造耐力上主要な部分の損傷等
            kakubuRowData(2) = 30  '⑨構造耐力上軽微な部分の損傷等
            kakubuRowData(3) = 32  '⑩雨漏れ
            kakubuRowData(4) = 34 '⑪蟻害
            kakubuRowData(5) = 36 '⑫腐食、腐朽及び摩損
            Dim conditionRow As Integer
            conditionRow = 26
            Col = 4
            If M_Common.kakubuINFO.sonoName Is Nothing = False Then
                conditionArr = M_Common.kakubuINFO.sonoName.Split(",")
                ' Splitting an empty string gives one empty element, so an empty list skips both
                ' the marks and the six note texts.
                If conditionArr(0) = "" Or conditionArr(0) Is Nothing Then
                Else
                    For i As Integer = 0 To conditionArr.Length - 1
                        ' Val reads the last character, and one is subtracted to get an index; an
                        ' entry ending in "3" gives index 2 and row 30.
                        conditionRow = kakubuRowData(CInt(Val(VB.Right(conditionArr(i), 1)) - 1))
                        M_Common.setDatatoCell(xlSheet, conditionRow, Col, "●", False)
                    Next

                    ' The notes go to column 15 on all six rows, whichever conditions were marked.
                    M_Common.setDatatoCell(xlSheet, kakubuRowData(0), 15, M_Common.kakubuINFO.sonoTxt1, False)
                    M_Common.setDatatoCell(xlSheet, kakubuRowData(1), 15, M_Common.kakubuINFO.sonoTxt2, False)
                    M_Common.setDatatoCell(xlSheet, kakubuRowData(2), 15, M_Common.kakubuINFO.sonoTxt3, False)
                    M_Common.setDatatoCell(xlSheet, kakubuRowData(3), 15, M_Common.kakubuINFO.sonoTxt4, False)
                    M_Common.setDatatoCell(xlSheet, kakubuRowData(4), 15, M_Common.kakubuINFO.sonoTxt5, False)
                    M_Common.setDatatoCell(xlSheet, kakubuRowData(5), 15, M_Common.kakubuINFO.sonoTxt6, False)
                End If
            End If

            Dim rowStart As Integer

            ' Rows 8 and 9 join the minimum scan only when there are floors and FlJudge is True;
            ' otherwise the scan covers rows 10 and 11.
            If tINFOS.FlCnt > 0 And tINFOS.FlJudge = True Then
                rowStart = 8
            Else
                rowStart = 10
            End If
            '先ず最小割合取得
            Dim minWal As Decimal
            ' The scan reads back the column 28 values written above, so the sheet must already
            ' hold them when this runs.
            minWal = M_Common.getDatatoCell(xlSheet, rowStart, 28)
            Dim minrow As Integer
            minrow = rowStart
            For i As Integer = rowStart To 11
                ' A strict less-than keeps the first row on ties; if rows 10 and 11 both hold 0.8,
                ' row 10 is kept.
                If M_Common.getDatatoCell(xlSheet, i, 28) < minWal Then
                    minWal = M_Common.getDatatoCell(xlSheet, i, 28)
                    minrow = i
                End If
            Next
            ' Column 33 of the row with the lowest ratio gets the mark.
            M_Common.setDatatoCell(xlSheet, minrow, 33, "●", False)
            '建物の状況により記入
            Dim ws As Decimal
            ws = minWal
            ' The bands are 1.5 and above, 1.0 to below 1.5, 0.7 to below 1.0, and below 0.7,
            ' marked on rows 18 to 21; a ratio of 1.2 marks row 19.
            If ws >= 1.5 Then
                Row = 18
            ElseIf ws >= 1.0 And ws < 1.5 Then
                Row = 19
            ElseIf ws >= 0.7 And ws < 1.0 Then
                Row = 20
            ElseIf ws < 0.7 Then
                Row = 21
            End If

            M_Common.setDatatoCell(xlSheet, Row, 11, "●", False)
            ''鉛直チェック

            Dim value As Decimal

            '垂直方向
            value = M_Common.getDatatoCell(xlSheet, minrow, 15)
            ' Column 15 of the lowest-ratio row is copied to row 42, column 11.
            M_Common.setDatatoCell(xlSheet, 42, 11, value, False)
            '最終確認
            value = M_Common.getDatatoCell(xlSheet, minrow, 28)
            ' The lowest ratio itself is repeated at row 44, column 11.
            M_Common.setDatatoCell(xlSheet, 44, 11, value, False)

            '建物の不具合などを記入
            M_Common.setDatatoCell(xlSheet, 50, 3, M_Common.sindanINFO.sindanSonota, False)
        Catch ex As Exception
            ' Any error is logged and False is returned, so later cells stay unwritten.
            C_Trace.LogOut("ER", "評価情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False

        End Try
        Return True
    End Function

    ''' <summary>
    '''  壁リスト情報書き込み
    ''' </summary>
    ''' <param name="xlSheet">対象のシート</param>
    ''' <param name="xlSheets">対象のエクセルブック</param>
    ''' <returns>結果</returns>
    Private Function outWallInfo_Data(ByVal xlSheet As Excel.Worksheet, _
                                      ByVal xlSheets As Object) As Object
        '対象シート名、行数、列数
        Dim startRow, row, col, arrIndex As Integer

        Try
            ' Entries fill rows 5 to 24 in list order, so at most 20 are written.
            startRow = 5 '始まり行
            col = 2      '対象列
            ' The category value indexes this array from 0 to 3.
            Dim arrJyou() As String = {"土塗壁", "軸組", "外壁", "内壁"}
            For row = startRow To startRow + 20 - 1
                ' The first entry with an empty code ends the list, and later entries are not
                ' written.
                If M_List.wallListOrg.Item(arrIndex).code = "" Then Exit For
                '壁コード
                M_Common.setDatatoCell(xlSheet, row, 2, M_List.wallListOrg.Item(arrIndex).code, False)
                '種別(壁)
                M_Common.setDatatoCell(xlSheet, row, 4, arrJyou(M_List.wallListOrg.Item(arrIndex).category), False)
                '箇所名/仕様
                M_Common.setDatatoCell(xlSheet, row, 8, M_List.wallListOrg.Item(arrIndex).name, False)
                '基準倍率
                M_Common.setDatatoCell(xlSheet, row, 25, M_List.wallListOrg.Item(arrIndex).kijunT, False)
                '倍率
                M_Common.setDatatoCell(xlSheet, row, 28, M_List.wallListOrg.Item(arrIndex).gousei, False)

                ' arrIndex starts at 0 and moves forward one entry per row.
                arrIndex += 1

            Next

        Catch ex As Exception
            ' The error is logged and False is returned; rows already written stay on the sheet.
            C_Trace.LogOut("ER", "壁リスト情報出力時にエラーが発生しました。詳細：" & ex.Message, True)
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' 係数を取得する
    ''' </summary>
    Public Function getKeijou(ByVal targetF As Integer) As Decimal
        ' Only targetF 1 reads the table, and only when FlCnt is not zero; every other case
        ' returns 1.
        If targetF = 1 Then
            If tINFOS.FlCnt = 0 Then
                getKeijou = 1
            Else
                Dim Index As Integer
                ' tINFOS.Keijou2 is used directly as the index into M_Common.tInfo_Keijou.
                Index = tINFOS.Keijou2
                getKeijou = M_Common.tInfo_Keijou(Index)
            End If
        Else
            getKeijou = 1
        End If

    End Function
End Module
