Namespace GridCombo.Forms
''' <summary>
''' A DataGrid column that draws each cell as the display text looked up in a DataView and edits any
''' row through one hidden combo box; Edit moves that combo over the cell, and Commit, Abort and
''' ConcedeFocus hide it again.
''' </summary>
Public Class DataGridComboBoxColumn
    Inherits DataGridColumnStyle

    Private WithEvents combo As New DataGridComboBox
    ''' <summary>
    ''' Row being edited, or -1 when none; Commit writes only when its row matches this value, so a
    ''' commit for any other row leaves the data unchanged.
    ''' </summary>
    Private editRow As Integer = -1

    Public Sub New(ByVal dv As DataView, ByVal display As String, ByVal value As String)
        ' The combo stays hidden until Edit shows it, and DropDownList limits the choice to items
        ' in the DataView.
        combo.Visible = False
        combo.DropDownStyle = ComboBoxStyle.DropDownList
        combo.DataSource = dv
        combo.DisplayMember = display
        combo.ValueMember = value
    End Sub

    ''' <summary>
    ''' The cell value converted to the type of the ValueMember column, so that a String cell "1"
    ''' matches the Integer 1 in FindDisplayMember. Blank cells give Nothing.
    ''' </summary>
    Private Function cellKey(ByVal source As CurrencyManager, ByVal rowNum As Integer) As Object
        Dim v As Object = GetColumnValueAtRow(source, rowNum)
        If IsDBNull(v) OrElse v Is Nothing OrElse CStr(v) = "" Then Return Nothing
        ' Convert.ChangeType throws when the text can't convert to the column type, such as "abc"
        ' for an Integer column.
        Return Convert.ChangeType(v, CType(combo.DataSource, DataView).Table.Columns(combo.ValueMember).DataType)
    End Function

    Private Function cellText(ByVal source As CurrencyManager, ByVal rowNum As Integer) As String
        Dim k As Object = cellKey(source, rowNum)
        If k Is Nothing Then Return ""
        ' Concatenating with "" turns a Nothing result into an empty string, so Paint always gets
        ' a String.
        Return combo.FindDisplayMember(k) & ""
    End Function

    Protected Overrides Sub SetDataGridInColumn(ByVal value As DataGrid)
        MyBase.SetDataGridInColumn(value)
        ' The combo must be a child control of the grid to appear over its cells; the Contains
        ' check stops it being added twice when the grid is set again.
        If Not value Is Nothing AndAlso Not value.Controls.Contains(combo) Then value.Controls.Add(combo)
    End Sub

    Protected Overloads Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, _
        ByVal [readOnly] As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        editRow = rowNum
        combo.Bounds = bounds
        Dim k As Object = cellKey(source, rowNum)
        ' A blank cell clears the selection rather than leaving the previous row's choice in
        ' place.
        If k Is Nothing Then combo.SelectedIndex = -1 Else combo.SelectedValue = k
        ' Shown only when the cell is visible and neither this call nor the column is read-only;
        ' editRow is still set when it stays hidden.
        combo.Visible = cellIsVisible AndAlso Not [readOnly] AndAlso Not Me.ReadOnly
        If combo.Visible Then combo.Focus()
    End Sub

    ' The chosen item's ValueMember is stored (a String column receives "1" for 1).
    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        ' With no selection (index -1) the cell keeps its old value; Abort then resets editRow and
        ' hides the combo, and True reports success to the grid.
        If editRow = rowNum AndAlso combo.SelectedIndex >= 0 Then SetColumnValueAtRow(dataSource, rowNum, combo.SelectedValue)
        Abort(rowNum)
        Return True
    End Function

    Protected Overrides Sub Abort(ByVal rowNum As Integer)
        editRow = -1
        combo.Visible = False
    End Sub

    Protected Overrides Sub ConcedeFocus()
        ' Only hides the combo; editRow is kept, so a later Commit for the same row still writes.
        combo.Visible = False
    End Sub

    Private Sub combo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles combo.SelectionChangeCommitted
        ' Editing is flagged only when the user commits a choice, so setting SelectedValue in Edit
        ' does not mark the row as changed.
        ColumnStartedEditing(combo)
    End Sub

    Protected Overrides Function GetPreferredSize(ByVal g As Graphics, ByVal value As Object) As Size
        ' Rows take the combo's height so the editor fits inside the cell.
        Return New Size(Width, combo.PreferredHeight)
    End Function

    Protected Overrides Function GetMinimumHeight() As Integer
        Return combo.PreferredHeight
    End Function

    Protected Overrides Function GetPreferredHeight(ByVal g As Graphics, ByVal value As Object) As Integer
        Return combo.PreferredHeight
    End Function

    Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer)
        Paint(g, bounds, source, rowNum, False)
    End Sub

    Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, _
        ByVal rowNum As Integer, ByVal alignToRight As Boolean)
        ' Fixed white background and black text are used here, not the grid's colors.
        Paint(g, bounds, source, rowNum, Brushes.White, Brushes.Black, alignToRight)
    End Sub

    Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, _
        ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
        g.FillRectangle(backBrush, bounds)
        ' The text is clipped to the cell rectangle after RectangleF.op_Implicit converts the
        ' integer bounds.
        g.DrawString(cellText(source, rowNum), DataGridTableStyle.DataGrid.Font, foreBrush, RectangleF.op_Implicit(bounds))
    End Sub
End Class
End Namespace
