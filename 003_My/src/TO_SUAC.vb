''' <summary>
''' The list of trusted programs that the tray menu runs. Items show the product name; their
''' ToolTipText is the program's full path, which is what the list keeps.
''' </summary>
Public Class TO_SUAC

    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lAdd.MouseEnter, lRemove.MouseEnter, lClose.MouseEnter
        If Not startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = theme("banner")
    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lAdd.MouseLeave, lRemove.MouseLeave, lClose.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = Nothing
    End Sub

    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lAdd.Click, lRemove.Click, lClose.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        Select Case CType(sender, Control).Name
            Case "lAdd"
                Dim d As New OpenFileDialog
                d.Filter = Nosa("exe_others")
                d.Multiselect = True
                If d.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                For Each f As String In d.FileNames
                    LoadSUACApp(f)
                Next
                SaveSUACList()

            Case "lRemove"
                If tlv.SelectedItems.Count < 1 Then
                    MsgBox(Nosa("sel_item"), MsgBoxStyle.Information)
                    Exit Sub
                End If
                For Each lvi As ListViewItem In tlv.SelectedItems.Cast(Of ListViewItem).ToList
                    tlv.Items.Remove(lvi)
                Next
                SaveSUACList()

            Case "lClose"
                Close()
        End Select
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadLangText()
        SetTheme()
        LoadSUACList()
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Text = Nosa(AccessibleDescription)
        LoadControlsText(Me, tt)

        ' Each label fits its translated text; the height stays 27.
        Dim w As Integer
        For Each l As Label In {lAdd, lRemove, lClose}
            l.AutoSize = True
            w = l.Width
            l.AutoSize = False
            l.Size = New Size(w, 27)
        Next
        lRemove.Left = lAdd.Left + lAdd.Width + 9
        lClose.Left = ClientSize.Width - 9 - lClose.Width
    End Sub

    Private Sub SetTheme()
        If Not startPath Like "*Debug" Then On Error Resume Next
        BackColor = theme("main")
    End Sub

End Class
