' Upgrade dialog that localizes and lays out its controls on load, then sends clicks to purchase,
' key entry, lost-key help, comparison pages or closing. Hover highlighting and the background
' both use the shared theme colors. Each handler suppresses errors only when startPath does not
' end in "Debug", so debug runs still raise exceptions.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles


Public Class P_Upgrade

    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lCancel.MouseEnter, lInput.MouseEnter, lLost.MouseEnter, lUpgrade.MouseEnter
        If Not startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = theme.Item("banner")
    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles lCancel.MouseLeave, lInput.MouseLeave, lLost.MouseLeave, lUpgrade.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Nothing becomes Color.Empty, which makes the label take its parent's background again.
        CType(sender, Control).BackColor = Nothing
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Me.Text = Nosa(Me.AccessibleDescription)
        LoadControlsText(Me, tt)
        ' Each item's Tag holds the lookup key for its second column's translated text.
        For Each i As ListViewItem In tlvFeatures.Items
            i.SubItems.Item(1).Text = Nosa(i.Tag.ToString)
        Next
        ' The panel is 18 px wider than the title and the form 18 px wider than the panel; a 300
        ' px title gives 318 and 336.
        p.Size = New Size(lTitle.Width + 18, p.Size.Height)
        Me.ClientSize = New Size(p.Width + 18, Me.ClientSize.Height)
        ' synchro width
        Dim w As Integer
        ' Turning AutoSize on measures the translated text, and turning it off again keeps that
        ' width fixed for the layout below.
        lUpgrade.AutoSize = True : w = lUpgrade.Width : lUpgrade.AutoSize = False : lUpgrade.Width = w
        lInput.AutoSize = True : w = lInput.Width : lInput.AutoSize = False : lInput.Width = w
        lLost.AutoSize = True : w = lLost.Width : lLost.AutoSize = False : lLost.Width = w
        lCancel.AutoSize = True : w = lCancel.Width : lCancel.AutoSize = False : lCancel.Width = w
        ' The labels run left to right with 9 px gaps, e.g. lUpgrade at 9 with width 80 puts
        ' lInput at 98; lCancel is right-aligned instead.
        lInput.Left = lUpgrade.Left + lUpgrade.Width + 9
        lLost.Left = lInput.Left + lInput.Width + 9
        lCancel.Left = Me.ClientSize.Width - 9 - lCancel.Width
        llCompare.Width = p.Width + 1
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadLangText()
        SetTheme()
    End Sub

    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bUpgrade.Click, lCancel.Click, lInput.Click, lLost.Click, lUpgrade.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Routing matches control names, so renaming a control silently drops its action.
        Select Case (CType(sender, Control)).Name
            Case "bUpgrade", "lUpgrade" : Purchase(False)
            Case "lInput" : InputKey(P_Frame, P_Frame.lProgress)
            ' Languages other than de, fr, sc and tc use the default resource.
            Case "lLost" : Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_key_de)
                    Case "fr" : OpenRes(My.Settings.u_key_fr)
                    Case "sc" : OpenRes(My.Settings.u_key_sc)
                    Case "tc" : OpenRes(My.Settings.u_key_tc)
                    Case Else : OpenRes(My.Settings.u_key)
                End Select
            Case "lCancel" : Me.Close()
        End Select
    End Sub

    Private Sub llCompare_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llCompare.LinkClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case My.Settings.lang
            Case "de" : OpenRes(My.Settings.u_compare_de)
            Case "fr" : OpenRes(My.Settings.u_compare_fr)
            Case "sc" : OpenRes(My.Settings.u_compare_sc)
            Case "tc" : OpenRes(My.Settings.u_compare_tc)
            Case Else : OpenRes(My.Settings.u_compare)
        End Select
    End Sub

    Private Sub SetTheme()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Me.BackColor = theme.Item("main")
    End Sub

End Class
