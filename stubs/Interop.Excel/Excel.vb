' Stands in for Microsoft Excel's interop assembly (Microsoft.Office.Interop.Excel): workbooks are read and written
' as .xls by NPOI (HSSF); printing writes every sheet to <temp>/<workbook name>.print.txt.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        ''' <summary>
        ''' Quit does nothing here, while Excel's Quit closes the application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing) As Workbook
            Using f As New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Return New Workbook(New HSSFWorkbook(f), Filename)
            End Using
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly B As HSSFWorkbook
        Friend F As String
        Public ReadOnly Property Worksheets As Sheets
        Friend Sub New(b As HSSFWorkbook, f As String)
            Me.B = b
            Me.F = f
            Worksheets = New Sheets(Me)
        End Sub
        Public Sub SaveAs(Filename As Object, Optional FileFormat As Object = Nothing)
            ' FileFormat is ignored and the workbook is always written as .xls, while Excel saves
            ' in the requested format.
            Using s As New FileStream(CStr(Filename), FileMode.Create)
                B.Write(s)
            End Using
            F = CStr(Filename)
        End Sub
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            ' With SaveChanges omitted this stub simply does nothing, where Excel may ask about
            ' unsaved changes.
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then SaveAs(F)
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly Wb As Workbook
        Private ReadOnly M As New Dictionary(Of ISheet, Worksheet)
        Friend Sub New(wb As Workbook)
            Me.Wb = wb
        End Sub
        Friend Function W(s As ISheet) As Worksheet
            If Not M.ContainsKey(s) Then M(s) = New Worksheet(s, Wb.B)
            Return M(s)
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return Wb.B.NumberOfSheets
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                Dim s As ISheet = Nothing
                If TypeOf Index Is String Then
                    s = Wb.B.GetSheet(CStr(Index))
                ElseIf CInt(Index) >= 1 AndAlso CInt(Index) <= Count Then
                    s = Wb.B.GetSheetAt(CInt(Index) - 1)
                End If
                If s Is Nothing Then Throw New COMException("Invalid index: " & CStr(Index), &H8002000B)
                Return W(s)
            End Get
        End Property
        Public Function Add() As Object
            Dim n = Count + 1
            While Wb.B.GetSheet("Sheet" & n) IsNot Nothing
                n += 1
            End While
            Dim s = Wb.B.CreateSheet("Sheet" & n)
            Wb.B.SetSheetOrder(s.SheetName, Wb.B.ActiveSheetIndex)
            Wb.B.SetActiveSheet(Wb.B.GetSheetIndex(s))
            Return W(s)
        End Function
        Public Sub PrintPreview(Optional EnableChanges As Object = Nothing)
            ' No preview is shown: the call writes the same text file as PrintOut, and
            ' EnableChanges is ignored.
            PrintOut()
        End Sub
        Public Sub PrintOut()
            Dim t As New StringBuilder
            For i = 0 To Count - 1
                Dim ws = W(Wb.B.GetSheetAt(i)), p = ws.PageSetup
                t.Append(J("Sheet", ws.S.SheetName))
                Dim hf = {"CenterHeader", p.CenterHeader, "RightHeader", p.RightHeader, "RightFooter", p.RightFooter, "FirstPageNumber", p.FirstPageNumber}
                For k = 0 To hf.Length - 1 Step 2
                    If hf(k + 1) IsNot Nothing AndAlso hf(k + 1).ToString() <> "" Then t.Append(J(hf(k), hf(k + 1)))
                Next
                For r = 0 To ws.S.LastRowNum
                    Dim row = ws.S.GetRow(r)
                    If row Is Nothing Then Continue For
                    For Each c In row.Cells
                        Dim v = Range.V(c, c.CellType)
                        If v IsNot Nothing AndAlso v.ToString() <> "" Then t.Append(J(CellReference.ConvertNumToColString(c.ColumnIndex) & (r + 1), v))
                    Next
                Next
                For Each s In ws.Shapes.L
                    t.Append(J("Shape", s.K, s.X, s.Y, s.W, s.H, s.TextFrame.Characters().Text))
                Next
            Next
            File.WriteAllText(Path.Combine(Path.GetTempPath(), Path.GetFileNameWithoutExtension(Wb.F.Replace("\"c, "/"c)) & ".print.txt"), t.ToString())
        End Sub
        Private Shared Function J(ParamArray a() As Object) As String
            Return String.Join(vbTab, a.Select(Function(x) Convert.ToString(x, CultureInfo.InvariantCulture).Replace(vbCr, "").Replace(vbLf, "\n"))) & vbLf
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly S As ISheet, B As HSSFWorkbook
        Public ReadOnly Cells, Rows, Columns As Range
        Public ReadOnly Property Shapes As New Shapes
        Public ReadOnly Property PageSetup As New PageSetup
        Public ReadOnly Property Outline As New Outline
        Friend Sub New(s As ISheet, b As HSSFWorkbook)
            Me.S = s
            Me.B = b
            ' Rows and Columns are this same range, so a lone number such as Columns(3) picks row
            ' 3 here, whereas Excel picks column C. Letter addresses such as Columns("C:E") behave
            ' as in Excel.
            Cells = New Range(Me, 1, 1, 65536, 256)
            Rows = Cells
            Columns = Cells
        End Sub
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Return Cells(If(Cell2 Is Nothing, Cell1, Cell1 & ":" & Cell2))
            End Get
        End Property
        Public Sub Delete()
            B.RemoveSheetAt(B.GetSheetIndex(S))
        End Sub
        Public Sub [Select]()
            B.SetActiveSheet(B.GetSheetIndex(S))
        End Sub
        Public Sub Move(Optional Before As Object = Nothing, Optional After As Object = Nothing)
            Dim cur = B.GetSheetIndex(S), t = If(After IsNot Nothing, B.GetSheetIndex(CType(After, Worksheet).S) + 1, B.GetSheetIndex(CType(Before, Worksheet).S))
            B.SetSheetOrder(S.SheetName, If(cur < t, t - 1, t))
        End Sub
    End Class

    Public Class PageSetup
        Public Property CenterHeader As String
        Public Property RightHeader As String
        Public Property RightFooter As String
        Public Property FirstPageNumber As Object
    End Class

    Public Class Outline
        ''' <summary>
        ''' ShowLevels does nothing here, while Excel expands or collapses the outline.
        ''' </summary>
        Public Sub ShowLevels(Optional RowLevels As Object = Nothing, Optional ColumnLevels As Object = Nothing)
        End Sub
    End Class

    ' Rows r1..r2 and columns c1..c2, 1-based, of a sheet.
    Public Class Range
        Private ReadOnly W As Worksheet, r1, c1, r2, c2 As Integer
        Private Shared Clip As Range
        ''' <summary>
        ''' Borders, Font and the alignments are only stored on this Range object and never reach
        ''' the sheet or the saved file, while Excel formats the cells.
        ''' </summary>
        Public ReadOnly Property Borders As New Borders
        Public ReadOnly Property Font As New Font
        Public Property HorizontalAlignment As Object
        Public Property VerticalAlignment As Object
        Friend Sub New(w As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.W = w
            Me.r1 = r1
            Me.c1 = c1
            Me.r2 = r2
            Me.c2 = c2
        End Sub

        ' (row, column) relative to the range, or an A1-style address such as "G5:L29", "56:285" or "C:E".
        Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Range
            Get
                If ColumnIndex IsNot Nothing Then Return New Range(W, r1 + CInt(RowIndex) - 1, c1 + CInt(ColumnIndex) - 1, r1 + CInt(RowIndex) - 1, c1 + CInt(ColumnIndex) - 1)
                Dim p = CStr(RowIndex).ToUpper().Replace("$", "").Split(":"c), a(3) As Integer
                For k = 0 To 1
                    Dim m = Regex.Match(p(Math.Min(k, p.Length - 1)), "^([A-Z]*)(\d*)$")
                    If Not m.Success OrElse m.Value = "" OrElse p.Length > 2 Then Throw New COMException("Invalid address: " & CStr(RowIndex))
                    a(k * 2) = If(m.Groups(2).Value = "", If(k = 0, 1, 65536), CInt(m.Groups(2).Value))
                    a(k * 2 + 1) = If(m.Groups(1).Value = "", If(k = 0, 1, 256), CellReference.ConvertColStringToIndex(m.Groups(1).Value) + 1)
                    If a(k * 2) < 1 Then Throw New COMException("Invalid address: " & CStr(RowIndex))
                Next
                Return New Range(W, r1 + a(0) - 1, c1 + a(1) - 1, r1 + a(2) - 1, c1 + a(3) - 1)
            End Get
        End Property

        ' Nothing for a blank cell, else String, Double, Boolean or, for a date-formatted number, Date.
        Friend Shared Function V(c As ICell, t As CellType) As Object
            Select Case t
                Case CellType.String
                    Return c.StringCellValue
                Case CellType.Boolean
                    Return c.BooleanCellValue
                Case CellType.Formula
                    Return V(c, c.CachedFormulaResultType)
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(c) Then Return c.DateCellValue Else Return c.NumericCellValue
            End Select
            Return Nothing
        End Function

        ' Get reads the first cell; set writes every cell: a String as text, a Boolean, any other value as a number, Nothing or "" blanks.
        Public Property Value As Object
            Get
                ' For a multi-cell range Excel returns a two-dimensional array, but this stub
                ' returns only the first cell.
                Dim c = W.S.GetRow(r1 - 1)?.GetCell(c1 - 1)
                Return If(c Is Nothing, Nothing, V(c, c.CellType))
            End Get
            Set(v As Object)
                For r = r1 - 1 To r2 - 1
                    For k = c1 - 1 To c2 - 1
                        If v Is Nothing OrElse v.Equals("") Then
                            W.S.GetRow(r)?.GetCell(k)?.SetCellType(CellType.Blank)
                            Continue For
                        End If
                        Dim row = If(W.S.GetRow(r), W.S.CreateRow(r)), c = If(row.GetCell(k), row.CreateCell(k))
                        If TypeOf v Is String Then
                            c.SetCellValue(CStr(v))
                        ElseIf TypeOf v Is Boolean Then
                            c.SetCellValue(CBool(v))
                        Else
                            c.SetCellValue(CDbl(v))
                        End If
                    Next
                Next
            End Set
        End Property

        ' Points from the column widths and row heights before the range.
        Public ReadOnly Property Left As Double
            Get
                Dim x As Double
                For k = 0 To c1 - 2
                    If Not W.S.IsColumnHidden(k) Then x += W.S.GetColumnWidthInPixels(k) * 0.75
                Next
                Return x
            End Get
        End Property
        Public ReadOnly Property Top As Double
            Get
                Dim y As Double
                For r = 0 To r1 - 2
                    Dim row = W.S.GetRow(r)
                    y += If(row Is Nothing, W.S.DefaultRowHeightInPoints, If(row.ZeroHeight, 0, row.HeightInPoints))
                Next
                Return y
            End Get
        End Property

        Public Sub ClearContents()
            Value = Nothing
        End Sub
        ' Deletes the range's rows; the rows below move up.
        Public Sub Delete()
            ' Whole sheet rows are removed even when the range covers only some columns, whereas
            ' Excel shifts up only the range's cells.
            For r = r1 - 1 To Math.Min(r2 - 1, W.S.LastRowNum)
                Dim row = W.S.GetRow(r)
                If row IsNot Nothing Then W.S.RemoveRow(row)
            Next
            If r2 <= W.S.LastRowNum Then W.S.ShiftRows(r2, W.S.LastRowNum, r1 - r2 - 1)
        End Sub
        Public Sub Merge()
            W.S.AddMergedRegion(New CellRangeAddress(r1 - 1, r2 - 1, c1 - 1, c2 - 1))
        End Sub
        Public Sub Group()
            ' Always groups the range's columns. Excel groups rows for a whole-row range such as
            ' Rows("5:10"), which here groups all 256 columns.
            W.S.GroupColumn(c1 - 1, c2 - 1)
        End Sub
        Public Sub Copy()
            Clip = Me
        End Sub
        Public Sub PasteSpecial(Optional Paste As Object = Nothing, Optional Operation As Object = Nothing)
            ' Only values are pasted, and they are read from the copied range at paste time. Paste
            ' and Operation are ignored, so formats are not copied as they are with Excel's
            ' xlPasteAll.
            For r = 0 To Clip.r2 - Clip.r1
                For k = 0 To Clip.c2 - Clip.c1
                    Item(r + 1, k + 1).Value = Clip.Item(r + 1, k + 1).Value
                Next
            Next
        End Sub
    End Class

    Public Class Border
        Public Property LineStyle As Object
        Public Property Weight As Object
    End Class

    Public Class Borders
        Inherits Border
        Private ReadOnly D As New Dictionary(Of Integer, Border)
        Default Public ReadOnly Property Item(Index As Integer) As Border
            Get
                If Not D.ContainsKey(Index) Then D(Index) = New Border
                Return D(Index)
            End Get
        End Property
    End Class
End Namespace
