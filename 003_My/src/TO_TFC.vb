' Polls a text file through an external tail program and shows its latest lines in a text box. The
' trace button toggles. When the file box is enabled, a click starts a loop that reruns tail every
' 400 ms on the UI thread and pumps events so the same button can reach RestoreStatus, which sets
' _stopped and ends the loop. Each file traced without error is added to a "|"-joined history
' setting, and LoadHistory reloads that setting at start, keeping only paths that still exist.
Option Strict On
Imports Microsoft.VisualBasic.FileIO
Imports BRIROVO.Utility

Public Class TO_TFC

    ''' <summary>
    ''' Set to False when a trace starts and to True by RestoreStatus; the polling loop in
    ''' bTrace_Click runs until it becomes True.
    ''' </summary>
    Private _stopped As Boolean

    Private Sub Me_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Every handler uses this switch: errors are skipped unless startPath ends with "Debug",
        ' so a run from a Debug folder stops on the first fault.
        If Not startPath Like "*Debug" Then On Error Resume Next

        LoadLangText()

        LoadHistory()

        SetTheme()

        ' Mono scales the controls after the form's own Resize, which leaves them wider than the form.
        Me_Resize(Me, EventArgs.Empty)

    End Sub

    Private Sub LoadHistory()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' An empty setting splits into one empty entry, which fails FileExists and is dropped.
        Dim hh() As String = My.Settings.to_tfc_his.Split("|"c)
        cbFile.Items.Clear()
        For Each s As String In hh
            If FileIO.FileSystem.FileExists(s) Then
                cbFile.Items.Add(s)
            End If
        Next
    End Sub

    Private Sub LoadLangText()

        If Not startPath Like "*Debug" Then On Error Resume Next

        Me.Text = Nosa(Me.AccessibleDescription)

        LoadControlsText(Me, tt)

        ' Places the file box 9 pixels right of its label and stretches it to 9 pixels short of
        ' the browse button, so it follows the label's width once the text is loaded.
        cbFile.Left = lFile.Left + lFile.Width + 9
        cbFile.Width = bSelFile.Left - 9 - cbFile.Left

    End Sub

    Private Sub bTrace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bTrace.Click

        If Not startPath Like "*Debug" Then On Error Resume Next

        If cbFile.Text.Trim.Length < 1 Then
            MsgBox(Nosa("specify_file"), MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The file box's Enabled state doubles as the running flag: enabled means idle, so this
        ' click starts a trace, while disabled means a trace is running, so this click stops it.
        If cbFile.Enabled Then
            bTrace.Image = My.Resources.stop16_2
            tt.SetToolTip(bTrace, Nosa("stop"))
            cbFile.Enabled = False
            bSelFile.Enabled = False

            _stopped = False
        Else
            RestoreStatus()
            Exit Sub
        End If

        Dim _EO As String = String.Empty
        Dim _TEXT As String = String.Empty

        Dim _ERROR As String = String.Empty
        TProcess.GetExternalOutput(startPath & "\to-tfc\tail", "-10 """ & cbFile.Text & """", _TEXT, _ERROR)
        ' Any error text replaces the output and cancels the trace before the file is added to
        ' history.
        If _ERROR.Length > 0 Then
            tbTrace.Text = _ERROR
            RestoreStatus()
            Exit Sub
        End If
        tbTrace.Text = _TEXT


        ' History is one "|"-joined string. The check is a case-insensitive comparison with each
        ' entry of that string.
        If (Not ("|" & My.Settings.to_tfc_his.ToLower & "|").Contains("|" & cbFile.Text.ToLower.Trim & "|")) Then
            My.Settings.to_tfc_his &= "|" & cbFile.Text.Trim
            My.Settings.Save()
            cbFile.Items.Add(cbFile.Text.Trim)
        End If


        ' The loop runs on the UI thread; Application.DoEvents lets stop clicks, resizing and
        ' closing run between polls.
        While (Not _stopped)

            _EO = _TEXT

            TProcess.GetExternalOutput(startPath & "\to-tfc\tail", "-10 """ & cbFile.Text & """", _TEXT, _ERROR)
            ' A change anywhere in the ten-line window triggers an append. For output
            ' "a\r\nb\r\nc\r\n", the trimmed text ends at c and its last LF is at index 5, so
            ' "c\r\n" from index 6 is appended. With no inner line break the index is -1, so the
            ' whole output is appended.
            If _TEXT <> _EO Then
                ' Only the final line of the new tail, with its line break, is appended: the text
                ' after the last CR or LF that comes before the tail's own closing line break.
                tbTrace.Text &= _TEXT.Substring(_TEXT.TrimEnd(ControlChars.Cr, ControlChars.Lf).LastIndexOfAny({ControlChars.Cr, ControlChars.Lf}) + 1)
                tbTrace.Select(tbTrace.Text.Length, 0)
                tbTrace.ScrollToCaret()
            End If

            System.Threading.Thread.Sleep(400)

            Application.DoEvents()
        End While

    End Sub

    Private Sub SetTheme()

        If Not startPath Like "*Debug" Then On Error Resume Next

        Me.BackColor = theme.Item("main")
        SetButtonsTheme(Me)

    End Sub

    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        If Not startPath Like "*Debug" Then On Error Resume Next

        p.Width = Me.ClientSize.Width - 18
        p.Height = Me.ClientSize.Height - 18

        llCLI.Width = p.ClientSize.Width
        llCLI.Top = p.ClientSize.Height - llCLI.Height

        tbTrace.Width = p.ClientSize.Width - 18
        tbTrace.Height = llCLI.Top - tbTrace.Top


        bTrace.Left = p.ClientSize.Width - 9 - bTrace.Width
        bSelFile.Left = bTrace.Left - 9 - bSelFile.Width

        cbFile.Width = bSelFile.Left - 9 - cbFile.Left

    End Sub

    Private Sub bSelFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSelFile.Click

        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim d As New OpenFileDialog()
        d.Filter = Nosa("all_files")
        d.Multiselect = False
        d.ShowDialog()

        ' A cancelled dialog leaves FileNames empty, so the file box keeps its text.
        If d.FileNames.Length < 1 Then Exit Sub

        cbFile.Text = d.FileName

    End Sub

    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' A running trace is stopped first through the button's stop path, then Close is requested
        ' again.
        If Not cbFile.Enabled Then
            bTrace.PerformClick()
            Me.Close()
        End If

    End Sub

    Private Sub RestoreStatus()

        If Not startPath Like "*Debug" Then On Error Resume Next

        bTrace.Image = My.Resources.tail16_0
        tt.SetToolTip(bTrace, Nosa("trace"))
        cbFile.Enabled = True
        bSelFile.Enabled = True

        _stopped = True

    End Sub

    Private Sub cbFile_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbFile.KeyUp

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Enter only starts a trace and never stops a running one.
        If (cbFile.Enabled AndAlso e.KeyCode = Keys.Enter) Then
            bTrace.PerformClick()
            tbTrace.Select()
        End If

    End Sub

    Private Sub llCLI_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llCLI.LinkClicked

        If Not startPath Like "*Debug" Then On Error Resume Next

        OpenRes(startPath & "\to-tfc")

    End Sub

    Private Sub cbFile_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFile.SelectedIndexChanged

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Picking a history entry toggles the trace as a button click would.
        bTrace.PerformClick()

    End Sub
End Class
