''' <summary>
''' Tests first-start registration. Start arranges for FrmEntry to be filled, checked and
''' registered, then creates and shows a StartParent. A second Start without arguments expects the
''' saved registration to open FrmMenuMain directly. Cleanup closes the parents and removes the
''' registration file, and HasMenu looks for the menu among the MDI children.
''' </summary>
Public Class EntryTests
    ''' <summary>
    ''' Registration file that every test deletes before it starts and again in its Finally block.
    ''' </summary>
    Private ReadOnly reg As String = Application.StartupPath & "/regWhite.dat"

    ' StartParent as the program starts it; with no, the first-start FrmEntry is filled (after a wrong surname if wrong), checked and registered.
    Private Function Start(Optional ByVal no As String = Nothing, Optional ByVal sei As String = "", Optional ByVal mei As String = "", Optional ByVal wrong As Boolean = False) As StartParent
        If no IsNot Nothing Then
            UI.OnDialog(Sub(f)
                            Dim e = DirectCast(f, FrmEntry)
                            ' With wrong, "誤" is tried first as the surname, which should be
                            ' refused; then the correct surname is checked.
                            For Each s In If(wrong, {"誤", sei}, {sei})
                                e.txtEntryNo.Text = no
                                e.txtEntryName.Text = s
                                e.txtEntryName2.Text = mei
                                e.btnCheck.PerformClick()
                            Next
                            ' Registration is confirmed with Yes only when btnEntry is shown;
                            ' otherwise the form is closed without registering.
                            If e.btnEntry.Visible Then
                                UI.Answer(DialogResult.Yes)
                                e.btnEntry.PerformClick()
                            Else
                                e.btnClose.PerformClick()
                            End If
                        End Sub)
        End If
        ' Cleared so the later assertions on sindanINFO show only what this start loaded.
        sindanINFO = Nothing
        Dim p As New StartParent
        p.Show()
        Return p
    End Function

    Private Sub Cleanup(ParamArray ps() As StartParent)
        For Each p In ps
            If Not p.IsDisposed Then
                p.Close()
                p.Dispose()
            End If
        Next
        If File.Exists(reg) Then
            ' Attributes are reset first because File.Delete throws on a read-only file.
            File.SetAttributes(reg, FileAttributes.Normal)
            File.Delete(reg)
        End If
    End Sub

    Private Function HasMenu(ByVal p As StartParent) As Boolean
        ' A disposed parent counts as having no menu, and MdiChildren is not read on it.
        Return Not p.IsDisposed AndAlso p.MdiChildren.OfType(Of FrmMenuMain).Any()
    End Function

    <Fact>
    Public Sub RegistersRefusesOtherNameAndStartsMenuNextTime()
        UI.Run(Sub()
                   ' Called without forms, it only removes a leftover registration so that the
                   ' first Start shows FrmEntry.
                   Cleanup()
                   UI.Messages.Clear()
                   Dim p1 = Start("1012001", "姓1", "名1", True)
                   ' No entry handler is arranged here, so the menu can come only from the
                   ' registration that p1 wrote.
                   Dim p2 = Start()
                   Try
                       Assert.Contains(UI.Messages, Function(m) m.Contains("入力された情報が正しくありません"))
                       Assert.True(HasMenu(p1))
                       Assert.True(HasMenu(p2))
                       Assert.Equal("1012001", sindanINFO.sindanNo)
                       ' The stored name is the surname and given name joined by a full-width
                       ' space.
                       Assert.Equal("姓1　名1", sindanINFO.sindanName)
                   Finally
                       Cleanup(p1, p2)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub MunicipalityRegistersWithSurnameOnly()
        UI.Run(Sub()
                   Cleanup()
                   ' a 名 typed for a municipality would not match at the next start: refused
                   Dim e As New FrmEntry
                   setEntryList()
                   e.txtEntryNo.Text = "101S002"
                   e.txtEntryName.Text = "下田市"
                   e.txtEntryName2.Text = "名"
                   ' The test expects a municipality number with a given name filled in to fail
                   ' the check.
                   Assert.False(e.checkEntryData())
                   ' The same number with the surname alone is expected to register.
                   Dim p1 = Start("101S002", "下田市")
                   Dim p2 = Start()
                   Try
                       Assert.True(HasMenu(p2))
                       Assert.Equal("101S002", sindanINFO.sindanNo)
                   Finally
                       Cleanup(p1, p2)
                   End Try
               End Sub)
    End Sub
End Class
