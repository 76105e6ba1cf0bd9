' Dialog for ticking entries in the checked list box, either all at once through cbAll or by a
' case-insensitive substring search, then handing off to D2F_Result.CheckItemsByPaths on OK before
' closing. The constructor loads language text before laying out the bottom row, and the theme is
' applied once the form is shown. Most handlers ignore errors unless startPath ends in Debug.
#Region " Imports "
Imports System.Windows.Forms
#End Region

Public Class D2F_CheckByPaths

#Region " Standard Form Cosmetics & Language "
    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lCancel.MouseEnter, lFind.MouseEnter, lOK.MouseEnter
        ' Outside a Debug path a failing theme lookup is skipped and the color stays as it was.
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = theme("banner")
    End Sub
    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lCancel.MouseLeave, lFind.MouseLeave, lOK.MouseLeave
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Setting Nothing gives the control back its parent's background.
        CType(sender, Control).BackColor = Nothing
    End Sub

    ''' <summary>
    ''' cbAll's CheckedChanged is routed here too; the branch is chosen by the sender's Name.
    ''' </summary>
    Private Sub Buttons_Click(sender As Object, e As EventArgs) Handles lOK.Click, lCancel.Click, lFind.Click, cbAll.CheckedChanged
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next

        Select Case CType(sender, Control).Name
            Case "lOK"
                D2F_Result.CheckItemsByPaths()
                Close()

            Case "lCancel"
                Close()

            Case "lFind"
                ' Whitespace-only input does nothing, but the untrimmed text is what gets matched;
                ' ?, *, # and [ in it act as Like wildcards; a [ with no closing ] is matched as itself.
                If tbFind.Text.Trim.Length() < 1 Then Exit Sub
                For i = 0 To clb.Items.Count - 1
                    ' Both sides are lower-cased, so "abc" ticks "X_ABC_1"; matches only add ticks
                    ' and never clear existing ones.
                    If clb.Items(i).ToString.ToLower Like FindPattern(tbFind.Text.ToLower) Then clb.SetItemChecked(i, True)
                Next i

            Case "cbAll"
                For i = 0 To clb.Items.Count - 1
                    ' This overwrites any ticks made by a search.
                    clb.SetItemChecked(i, cbAll.Checked)
                Next i
        End Select
    End Sub

    ''' <summary>
    ''' Like throws on a malformed pattern, so a trial match detects it and then each [ is escaped;
    ''' "a[b" becomes "*a[[]b*".
    ''' </summary>
    Private Function FindPattern(ByVal text As String) As String
        Dim pattern = "*" & text & "*"
        Try
            Dim unused = "a" Like pattern
        Catch ex As Exception
            pattern = "*" & text.Replace("[", "[[]") & "*"
        End Try
        Return pattern
    End Function

    Sub New()
        InitializeComponent()

        ' Cosmetics
        LoadLangText()
        ' LoadLangText runs first so the AutoSize measurements below reflect the translated text.
        lOK.Top = clb.Top + clb.Height + 9
        lCancel.Top = lOK.Top
        lFind.Top = lOK.Top
        cbAll.Top = lOK.Top + (lOK.Height - cbAll.Height) / 2
        tbFind.Top = lOK.Top + (lOK.Height - tbFind.Height) / 2
        tbFind.Left = cbAll.Left + cbAll.Width + 9
        ClientSize = New Size(ClientSize.Width, lOK.Top + lOK.Height + 9)
        ' Toggling AutoSize on captures the text width, then the height is fixed at 27.
        lCancel.AutoSize = True
        Dim buttonWidth = lCancel.Width
        lCancel.AutoSize = False
        lCancel.Size = New Size(buttonWidth, 27)
        lOK.AutoSize = True
        buttonWidth = lOK.Width
        lOK.AutoSize = False
        lOK.Size = New Size(buttonWidth, 27)
        ' Buttons are packed right to left with 9-pixel gaps, and tbFind fills what remains after
        ' cbAll.
        lCancel.Left = ClientSize.Width - 9 - lCancel.Width
        lOK.Left = lCancel.Left - 9 - lOK.Width
        lFind.Left = lOK.Left - 9 - lFind.Width
        tbFind.Width = lFind.Left - 9 - tbFind.Left
    End Sub
    Private Sub LoadLangText()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Text = Nosa(AccessibleDescription)
        P_Services.LoadControlsText(Me, Me.tt)
    End Sub

    Private Sub SetTheme()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        BackColor = theme("main")
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        SetTheme()
    End Sub
#End Region

    Private Sub Find_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp, tbFind.KeyUp
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Enter or F3 reuses the lFind branch by passing lFind as the sender.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.F3 Then Buttons_Click(lFind, New EventArgs())
    End Sub

End Class
