' Adds a combo box for grid cells that ignores key-up messages and maps between display and value
' columns by scanning its DataView source row by row.
Namespace GridCombo.Forms
Public Class DataGridComboBox
    Inherits System.Windows.Forms.ComboBox

    Private WM_KEYUP As Integer = &H101

    Protected Overrides Sub WndProc(ByRef theMessage As System.Windows.Forms.Message)
        If theMessage.Msg = WM_KEYUP Then
            '一文字が入力された時にFindStringと同様の動作をしてしまうため以下のように上書き
            Return
        End If
        MyBase.WndProc(theMessage)
    End Sub


    '''''FindItemと逆方向だが検索方法をおなじにするよるに調整
    Public Function FindValueMember(ByVal display As Object) As Object

        ' DataSource must be a DataView, or the cast throws. The scan returns the first matching
        ' row, and DBNull.Value when no row matches.
        Dim dv As DataView = CType(Me.DataSource, DataView)
        Dim iRow As Integer
        Dim tmpDisplay As Object

        With dv
            For iRow = 0 To .Count - 1
                tmpDisplay = .Item(iRow).Item(Me.DisplayMember)
                ' Equals is called on the argument, so a Nothing argument throws, and the boxed
                ' types must match: an Integer 1 does not equal a Long 1.
                If display.Equals(tmpDisplay) Then
                    Return .Item(iRow).Item(Me.ValueMember)
                End If
            Next iRow
        End With
        Return DBNull.Value
    End Function


    Public Function FindDisplayMember(ByVal value As Object) As Object

        Dim dv As DataView = CType(Me.DataSource, DataView)
        Dim iRow As Integer
        Dim tmpValue As Object
        With dv
            For iRow = 0 To .Count - 1
                tmpValue = .Item(iRow).Item(Me.ValueMember)
                ' This mirrors FindValueMember, matching on ValueMember and returning the first
                ' row's DisplayMember.
                If value.Equals(tmpValue) Then
                    Return .Item(iRow).Item(Me.DisplayMember)
                End If
            Next iRow
        End With
        Return DBNull.Value
    End Function
End Class
End Namespace
