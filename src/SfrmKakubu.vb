' A settings form where labels spread over three tabs act as check marks, each showing "●" when
' picked and blank otherwise. Labels form groups by the first five characters of their names.
' Clicking a lblki label picks one choice only. Labels in the other groups toggle, so several can
' be picked. On load, setJibanInfo re-marks labels and refills text boxes from kakubuINFO. Save
' writes every group back into kakubuINFO as comma-joined label names, plus the text box contents,
' then closes; Close leaves kakubuINFO as it was.
Partial Public Class SfrmKakubu
    Inherits System.Windows.Forms.Form

    '項目選択処理
    Private Function setCheckData(ByVal target As Label, Optional ByVal Fuku As Boolean = False)

        ' The group prefix is the first five characters of the label name, e.g. "lblki03" gives
        ' "lblki".
        Dim interText As String = Mid(target.Name, 1, 5)

        ' Single-choice mode first blanks every control on the selected tab whose name contains
        ' the prefix anywhere, not only at the start, and then marks the clicked label. This
        ' relies on the clicked label sitting on the tab that is currently selected.
        If Fuku = False Then
            For Each temp As Control In TabC.SelectedTab.Controls
                If temp.Name.IndexOf(interText) >= 0 Then
                    temp.Text = ""
                End If
            Next
            target.Text = "●"
        Else


            ' Toggle mode changes only the clicked label, so any number of labels in the group can
            ' stay marked.
            If target.Text = "●" Then
                target.Text = ""
            Else
                target.Text = "●"
            End If
        End If
    End Function
    '登録前選択状態を構造体に登録
    Private Function setDataToStructure()
        ' Each group is read from the tab that holds it. The text boxes are copied as typed,
        ' whether or not any label in their group is marked.
        kakubuINFO.jibanName = getLblInfo("lblji", TabP1)
        kakubuINFO.jibanTxt = txtjiban.Text

        kakubuINFO.kisoName = getLblInfo("lblki", TabP1)

        kakubuINFO.suiName = getLblInfo("lblsu", TabP2)
        kakubuINFO.suiTxt = txtsuihei.Text

        kakubuINFO.yokoName = getLblInfo("lblyo", TabP2)
        kakubuINFO.yokoTxt = txtyoko.Text

        kakubuINFO.yaneName = getLblInfo("lblya", TabP2)

        kakubuINFO.sonoName = getLblInfo("lblso", TabP3)
        kakubuINFO.sonoTxt1 = txtSonoTxt1.Text
        kakubuINFO.sonoTxt2 = txtSonoTxt2.Text
        kakubuINFO.sonoTxt3 = txtSonoTxt3.Text
        kakubuINFO.sonoTxt4 = txtSonoTxt4.Text
        kakubuINFO.sonoTxt5 = txtSonoTxt5.Text
        kakubuINFO.sonoTxt6 = txtSonoTxt6.Text

    End Function
    '各選択されている項目を取得しカンマ区切りの文字列に
    Private Function getLblInfo(ByVal target As String, ByVal targetTab As Control) As String
        ' Collects the names of controls whose name starts with exactly the five-character prefix
        ' and whose text is "●". Names are joined with commas in the order of the tab's Controls
        ' collection, e.g. lblji02 and lblji05 marked gives "lblji02,lblji05". With nothing
        ' marked, the result is an empty string.
        getLblInfo = ""
        Dim tempText As String = ""
        For Each temp As Control In targetTab.Controls
            If Mid(temp.Name, 1, 5) = target And temp.Text = "●" Then
                If tempText = "" Then
                    tempText = temp.Name
                Else
                    tempText = tempText & "," & temp.Name
                End If
            End If
        Next
        getLblInfo = tempText
    End Function

    '構造体からテキスト欄に情報を取得
    Private Function setJibanInfo()
        '地盤欄＆基礎欄
        If Not kakubuINFO.jibanName = "" Then
            getSelectedLbl(kakubuINFO.jibanName, TabP1)
            ' The text is restored only when some lblji label was saved as marked, so text saved
            ' with no label marked does not come back when the form reopens.
            txtjiban.Text = kakubuINFO.jibanTxt
        End If

        If Not kakubuINFO.kisoName = "" Then
            ' The lblki group has no text box, so only its mark is restored.
            getSelectedLbl(kakubuINFO.kisoName, TabP1)
        End If

        '水平構面＆横架材
        If Not kakubuINFO.suiName = "" Then
            getSelectedLbl(kakubuINFO.suiName, TabP2)
            txtsuihei.Text = kakubuINFO.suiTxt
        End If
        If Not kakubuINFO.yokoName = "" Then
            getSelectedLbl(kakubuINFO.yokoName, TabP2)
            txtyoko.Text = kakubuINFO.yokoTxt
        End If

        ' The lblya group likewise restores marks only.
        If Not kakubuINFO.yaneName = "" Then
            getSelectedLbl(kakubuINFO.yaneName, TabP2)
        End If


        If Not kakubuINFO.sonoName = "" Then
            ' All six text boxes of this tab come back together, and only when some lblso label
            ' was stored.
            getSelectedLbl(kakubuINFO.sonoName, TabP3)
            txtSonoTxt1.Text = kakubuINFO.sonoTxt1
            txtSonoTxt2.Text = kakubuINFO.sonoTxt2
            txtSonoTxt3.Text = kakubuINFO.sonoTxt3
            txtSonoTxt4.Text = kakubuINFO.sonoTxt4
            txtSonoTxt5.Text = kakubuINFO.sonoTxt5
            txtSonoTxt6.Text = kakubuINFO.sonoTxt6
        End If
    End Function
    '取得情報を記名している文字列を元に該当ラベルを●として入力
    Private Function getSelectedLbl(ByVal targetName As String, ByVal targetTab As Control)
        ' The stored value is one label name or several joined by commas, as built by getLblInfo.
        ' Each name marks the first control on the tab with exactly that name. Names that match no
        ' control are ignored. Labels not named are left untouched rather than cleared.
        If InStr(targetName, ",") > 0 Then
            Dim targetNames() As String = targetName.Split(",")
            For i = 0 To targetNames.Length - 1
                For Each temp As Control In targetTab.Controls
                    If temp.Name = targetNames(i) Then
                        temp.Text = "●"
                        Exit For
                    End If
                Next
            Next
        Else
            For Each temp As Control In targetTab.Controls
                If temp.Name = targetName Then
                    temp.Text = "●"
                    Exit For
                End If
            Next
        End If
    End Function


    ''' <summary>
    ''' Each lblji label toggles on its own, so several can be picked at once.
    ''' </summary>
    Private Sub lblji01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblji01.Click
        setCheckData(CType(sender, Label), True)

    End Sub

    Private Sub lblji02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblji02.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblji03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblji03.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblji04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblji04.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblji05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblji05.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblji06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblji06.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblji07_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblji07.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    ''' <summary>
    ''' Each lblki label uses single-choice mode: clicking one clears the other lblki labels on the
    ''' tab.
    ''' </summary>
    Private Sub lblki01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblki01.Click
        setCheckData(CType(sender, Label), False)
    End Sub

    Private Sub lblki02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblki02.Click
        setCheckData(CType(sender, Label), False)
    End Sub

    Private Sub lblki03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblki03.Click
        setCheckData(CType(sender, Label), False)
    End Sub

    Private Sub lblki04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblki04.Click
        setCheckData(CType(sender, Label), False)
    End Sub

    Private Sub lblki05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblki05.Click
        setCheckData(CType(sender, Label), False)
    End Sub

    Private Sub lblki06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblki06.Click
        setCheckData(CType(sender, Label), False)
    End Sub

    Private Sub lblki07_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblki07.Click
        setCheckData(CType(sender, Label), False)
    End Sub

    Private Sub lblki08_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblki08.Click
        setCheckData(CType(sender, Label), False)
    End Sub

    Private Sub lblki09_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblki09.Click
        setCheckData(CType(sender, Label), False)
    End Sub

    ''' <summary>
    ''' Each lblsu label toggles independently.
    ''' </summary>
    Private Sub lblsu01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblsu01.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblsu02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblsu02.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblsu03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblsu03.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblsu04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblsu04.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblsu05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblsu05.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblsu06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblsu06.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    ''' <summary>
    ''' Each lblya label toggles independently.
    ''' </summary>
    Private Sub lblya01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblya01.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblya02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblya02.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblya03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblya03.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblya04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblya04.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblya05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblya05.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblya06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblya06.Click
        setCheckData(CType(sender, Label), True)
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The form's state must be copied into kakubuINFO before closing, because the form's
        ' controls are not read again after that.
        setDataToStructure()
        Me.Close()
    End Sub

    Private Sub SfrmKakubu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Marks and text are restored before the form is shown, so it opens with the last saved
        ' choices.
        setJibanInfo()
        'タイトルに対象ファイルを記載
        If Not targetFileName = "new" And Not targetFileName = "" Then
            ' Shows the file name after " ■" unless targetFileName is "new" or empty. In those
            ' cases the title gets " ■新規ファイル" instead.
            Me.Text = Me.Text & " ■" & targetFileName
        Else
            Me.Text = Me.Text & " ■新規ファイル"
        End If
    End Sub

    ''' <summary>
    ''' Each lblso label toggles independently.
    ''' </summary>
    Private Sub lblso01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblso01.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblso02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblso02.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblso03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblso03.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblso04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblso04.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblso05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblso05.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblso06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblso06.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closes without calling setDataToStructure, so changes made on the form are dropped and
        ' kakubuINFO keeps its earlier values.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each lblyo label toggles independently.
    ''' </summary>
    Private Sub lblyo01_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblyo01.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblyo02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblyo02.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblyo03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblyo03.Click
        setCheckData(CType(sender, Label), True)
    End Sub

    Private Sub lblyo04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblyo04.Click
        setCheckData(CType(sender, Label), True)
    End Sub

End Class
