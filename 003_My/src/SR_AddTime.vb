''' <summary>
''' Lets the user pick a daily time or a weekday-and-time and append it as a text entry to
''' SRW.lbTimes. On load, the form fills the weekday list, sets its own text, lays itself out beside
''' that list and applies its theme colour. Its label buttons forward to the hidden actions. In each
''' handler, errors are silently skipped unless startPath ends in "Debug".
''' </summary>
Public Class SR_AddTime

#Region "Helper"

    Private Sub Buttons_MouseLeave(sender As Object, e As EventArgs) Handles lClose.MouseLeave, lAdd.MouseLeave
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        DirectCast(sender, Control).BackColor = Color.Empty
    End Sub

    Private Sub Buttons_MouseEnter(sender As Object, e As EventArgs) Handles lClose.MouseEnter, lAdd.MouseEnter
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        DirectCast(sender, Control).BackColor = theme("banner")
    End Sub

    Private Sub lClose_Click(sender As Object, e As EventArgs) Handles lClose.Click
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Me.Close()
    End Sub

    Private Sub lAdd_Click(sender As Object, e As EventArgs) Handles lAdd.Click
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' The visible label only triggers bAdd, so the add logic lives in one place.
        Me.bAdd.PerformClick()
    End Sub

#End Region

#Region "Actions"

    Private Sub bAdd_Click(sender As Object, e As EventArgs) Handles bAdd.Click
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim item As String = String.Empty
        If Me.rbDaily.Checked Then
            item = (Format(Me.dtpD.Value, "HH:mm") & " (" & Nosa("daily2") & ")")
        Else
            ' Entries come out as, for example, "08:30 (Monday)", with the weekday text taken as
            ' typed or selected.
            item = (Format(Me.dtpW.Value, "HH:mm") & " (" & Me.cbWeekday.Text & ")")
        End If
        ' Matches the whole entry text, so adding the same time and day twice leaves a single
        ' entry.
        If SRW.lbTimes.FindStringExact(item) = ListBox.NoMatches Then
            SRW.lbTimes.Items.Add(item)
        End If
    End Sub

    Private Sub rbDaily_CheckedChanged(sender As Object, e As EventArgs) Handles rbDaily.CheckedChanged
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' One handler covers both radio buttons: only the chosen mode's pickers stay enabled.
        Me.dtpD.Enabled = Me.rbDaily.Checked
        Me.cbWeekday.Enabled = Me.rbWeekly.Checked
        Me.dtpW.Enabled = Me.rbWeekly.Checked
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next

        LoadLangText()

        Me.cbWeekday.Items.Clear()
        ' April 3 to 9, 2011 is Sunday to Saturday, so this adds the seven weekday names in the
        ' current culture, starting with Sunday.
        For d As Integer = 3 To 9
            Me.cbWeekday.Items.Add(Format(New Date(2011, 4, d), "dddd"))
        Next
        Me.cbWeekday.Text = Format(Now, "dddd")

        Me.Left = P_Frame.Left + SRW.Left + SRW.lbTimes.Left + 16
        ' Subtracting the form height puts its bottom edge 16 pixels below the list's top edge.
        Me.Top = P_Frame.Top + SRW.Top + SRW.lbTimes.Top + 16 - Me.Height

        ' Autosize measures the text width, then the height is fixed at 27 while that width is
        ' kept.
        Me.lClose.AutoSize = True : Dim w As Integer = Me.lClose.Width : Me.lClose.AutoSize = False : Me.lClose.Size = New Size(w, 27)
        Me.lAdd.AutoSize = True : w = Me.lAdd.Width : Me.lAdd.AutoSize = False : Me.lAdd.Size = New Size(w, 27)
        Me.lClose.Left = Me.ClientSize.Width - 9 - Me.lClose.Width
        Me.lAdd.Left = Me.lClose.Left - 9 - Me.lAdd.Width

        SetTheme()
    End Sub

#End Region

#Region "Design"

    Private Sub LoadLangText()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Me.Text = Nosa(Me.AccessibleDescription)

        LoadControlsText(Me, Me.tt)

        'adjust
        Dim w As Integer = Me.rbDaily.Width : If Me.rbWeekly.Width > Me.rbDaily.Width Then w = Me.rbWeekly.Width
        w += 9
        Me.rbDaily.Left = w - Me.rbDaily.Width
        Me.rbWeekly.Left = w - Me.rbWeekly.Width

        Me.dtpD.Left = Me.rbDaily.Left + Me.rbDaily.Width + 9
        Me.dtpD.Width = Me.p.Width - 9 - Me.dtpD.Left
        Me.cbWeekday.Left = Me.rbWeekly.Left + Me.rbWeekly.Width + 9
        ' Both rows start at the same left, so this width makes dtpW end exactly where dtpD ends.
        Me.cbWeekday.Width = Me.dtpD.Width - 9 - Me.dtpW.Width
        Me.dtpW.Left = Me.cbWeekday.Left + Me.cbWeekday.Width + 9
    End Sub

    Private Sub SetTheme()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Me.BackColor = theme("main")
    End Sub

#End Region


End Class
