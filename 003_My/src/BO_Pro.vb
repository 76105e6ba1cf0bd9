''' <summary>
''' Drives a dialog with archive, read-only, hidden and system checkboxes and created, modified and
''' accessed date/time pickers, applied through BOChangeProperties. On load, LoadLangText sets
''' captions via LoadControlsText and lays out the controls, then SetTheme applies the main color.
''' The labels lOK, lCancel and lReset act as buttons, taking the banner color on hover. lOK
''' forwards to bOK's click, which asks a Yes/No/Cancel question and only on Yes runs
''' BOChangeProperties between WaitPrompt and AfterPrompt on lProgress.
''' </summary>
Public Class BO_Pro
    Private Sub Buttons_MouseEnter(sender As Object, e As EventArgs) _
        Handles lReset.MouseEnter, lCancel.MouseEnter, lOK.MouseEnter

        ' Unless startPath ends in "Debug", errors in the handler are skipped and execution
        ' resumes at the next statement, so only Debug runs let exceptions surface; every handler
        ' repeats this.
        If Not startPath Like "*Debug" Then On Error Resume Next

        CType(sender, Control).BackColor = theme("banner")
    End Sub

    Private Sub Buttons_MouseLeave(sender As Object, e As EventArgs) _
        Handles lReset.MouseLeave, lCancel.MouseLeave, lOK.MouseLeave

        If Not startPath Like "*Debug" Then On Error Resume Next

        CType(sender, Control).BackColor = Nothing
    End Sub
    Private Sub lCancel_Click(sender As Object, e As EventArgs) Handles lCancel.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        Close()
    End Sub

    Private Sub lOK_Click(sender As Object, e As EventArgs) Handles lOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        bOK.PerformClick()
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next

        Text = Nosa(AccessibleDescription)

        LoadControlsText(Me, tt)

        ' Chains the checkboxes left to right with 2-pixel gaps, anchored on cbArchive, because
        ' localized text may have changed their widths.
        cbReadonly.Left = cbArchive.Left + cbArchive.Width + 2
        cbHidden.Left = cbReadonly.Left + cbReadonly.Width + 2
        cbSys.Left = cbHidden.Left + cbHidden.Width + 2

        Dim w As Integer

        ' Switching AutoSize on measures the width the text needs, then switching it off fixes
        ' that width at a height of 27.
        lCancel.AutoSize = True
        w = lCancel.Width
        lCancel.AutoSize = False
        lCancel.Size = New Size(w, 27)

        lOK.AutoSize = True
        w = lOK.Width
        lOK.AutoSize = False
        lOK.Size = New Size(w, 27)

        lReset.AutoSize = True
        w = lReset.Width
        lReset.AutoSize = False
        lReset.Size = New Size(w, 27)

        ' Right-aligns Cancel 9 pixels from the client edge and OK 9 pixels left of Cancel; lReset
        ' keeps its designer position.
        lCancel.Left = ClientSize.Width - 9 - lCancel.Width
        lOK.Left = lCancel.Left - 9 - lOK.Width
    End Sub
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next

        LoadLangText()
        SetTheme()
    End Sub
    Private Sub cbCDC_CheckedChanged(sender As Object, e As EventArgs) _
        Handles cbCDC.CheckedChanged, cbCDM.CheckedChanged, cbCDA.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Any of the three checkboxes runs this, so every date/time picker pair is resynced with
        ' its box.
        dtpDCD.Enabled = cbCDC.Checked
        dtpDCT.Enabled = dtpDCD.Enabled

        dtpDMD.Enabled = cbCDM.Checked
        dtpDMT.Enabled = dtpDMD.Enabled

        dtpDAD.Enabled = cbCDA.Checked
        dtpDAT.Enabled = dtpDAD.Enabled
    End Sub

    Private Sub Buttons_Click(sender As Object, e As EventArgs) Handles lReset.Click, bOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' lReset only unchecks the boxes, and that fires CheckedChanged, which disables the
        ' pickers.
        Select Case CType(sender, Control).Name
            Case "lReset"
                cbArchive.Checked = False
                cbReadonly.Checked = False
                cbHidden.Checked = False
                cbSys.Checked = False
                cbCDC.Checked = False
                cbCDM.Checked = False
                cbCDA.Checked = False
            Case "bOK"
                ' No and Cancel both leave the dialog open with nothing changed.
                If MsgBox(Nosa("cp_res"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    WaitPrompt(Nosa("chging_pro"), Me, lProgress)
                    BOChangeProperties()
                    AfterPrompt(Me, lProgress)
                End If
        End Select
    End Sub

#Region "Look and Feel"
    Private Sub SetTheme()
        If Not startPath Like "*Debug" Then On Error Resume Next

        BackColor = theme("main")
    End Sub
#End Region

End Class
