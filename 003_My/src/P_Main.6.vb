' Handles the main form's close request and keeps its filter options consistent. Size and type
' check boxes are tied to an "all" box in each group, the exclusion boxes switch to the exception
' radio button, a reset button restores a default selection, and the checked resource radio button
' is painted green. Setting a box in code raises its CheckedChanged event, so one click can
' cascade through several handlers. Each handler suppresses runtime errors unless startPath ends
' in "Debug".
Imports BRIROVO.Utility

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

#Region "Form"
    ''' <summary>
    ''' Only the first matching Case runs, so a running find outranks cleaning and optimizing, which
    ''' outrank the plain exit prompt. No or Cancel keeps the form open. A busy operation prompts
    ''' whatever the close reason, but with nothing running only a user close is questioned.
    ''' </summary>
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Outside a "Debug" path, On Error Resume Next skips any failing statement; under Debug
        ' errors surface normally.
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        Select Case True
            Case InStrings(bD2FFind.Tag.ToString, "F", "P")
                If MsgBox(Nosa(("finding")), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
                    e.Cancel = True
                Else
                    ' e.Cancel stays False, so the close proceeds with the find Tag now "S".
                    bD2FFind.Tag = "S"
                End If
            Case bCLScan.Tag.ToString = "S", bCLClean.Tag.ToString = "C", bCLRegRestore.Tag.ToString = "R"
                If MsgBox(Nosa(("clean_working")), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then e.Cancel = True
            Case bOPAnalyse.Tag.ToString = "A", bOPOptimize.Tag.ToString = "O", bOPRestore.Tag.ToString = "R"
                If MsgBox(Nosa(("optimize_working")), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then e.Cancel = True
            Case e.CloseReason = CloseReason.UserClosing
                If MsgBox(Nosa(("ask_exit")), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then e.Cancel = True
        End Select
    End Sub

#End Region

#Region "Checked"
    ''' <summary>
    ''' cbSA is synced only at the extremes: all seven cleared makes it False, all set makes it
    ''' True, and a mix leaves it unchanged. Setting cbSA raises cbAll_CheckedChanged, which writes
    ''' values the boxes already hold, so no further events fire.
    ''' </summary>
    Private Sub cbSizes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSE.CheckedChanged, cbST.CheckedChanged, cbSS.CheckedChanged, cbSM.CheckedChanged, cbSL.CheckedChanged, cbSG.CheckedChanged, cbSH.CheckedChanged
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        If Not cbSG.Checked AndAlso Not cbSH.Checked AndAlso Not cbSL.Checked AndAlso Not cbSM.Checked AndAlso Not cbSS.Checked AndAlso Not cbST.Checked AndAlso Not cbSE.Checked Then
            cbSA.Checked = False
        ElseIf cbSG.Checked AndAlso cbSH.Checked AndAlso cbSL.Checked AndAlso cbSM.Checked AndAlso cbSS.Checked AndAlso cbST.Checked AndAlso cbSE.Checked Then
            cbSA.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The same extremes rule applies to cbTA over the ten type boxes.
    ''' </summary>
    Private Sub cbTypes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTS.CheckedChanged, cbTNoExt.CheckedChanged, cbTExt.CheckedChanged, cbTC.CheckedChanged, cbTAp.CheckedChanged, cbTI.CheckedChanged, cbTD.CheckedChanged, cbTAu.CheckedChanged, cbTV.CheckedChanged, cbTE.CheckedChanged
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        If Not cbTAu.Checked AndAlso Not cbTV.Checked AndAlso Not cbTD.Checked AndAlso Not cbTI.Checked AndAlso Not cbTAp.Checked AndAlso Not cbTC.Checked AndAlso Not cbTExt.Checked AndAlso Not cbTNoExt.Checked AndAlso Not cbTS.Checked AndAlso Not cbTE.Checked Then
            cbTA.Checked = False
        ElseIf cbTAu.Checked AndAlso cbTV.Checked AndAlso cbTD.Checked AndAlso cbTI.Checked AndAlso cbTAp.Checked AndAlso cbTC.Checked AndAlso cbTExt.Checked AndAlso cbTNoExt.Checked AndAlso cbTS.Checked AndAlso cbTE.Checked Then
            cbTA.Checked = True
        End If

        ' Checking cbTA checks cbTS and then cbTE through cbAll_CheckedChanged, so the last focus
        ' request goes to tbTE.
        Dim c As Control = CType(sender, Control)
        If c.Name = "cbTS" AndAlso cbTS.Checked Then
            tbTS.Select()
        ElseIf c.Name = "cbTE" AndAlso cbTE.Checked Then
            tbTE.Select()
        End If
    End Sub

    Private Sub cbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTA.CheckedChanged, cbSA.CheckedChanged
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        ' Any sender other than cbTA is treated as cbSA. Each box that changes re-enters its group
        ' handler above.
        If CType(sender, Control).Name = "cbTA" Then
            cbTAu.Checked = cbTA.Checked
            cbTV.Checked = cbTA.Checked
            cbTD.Checked = cbTA.Checked
            cbTI.Checked = cbTA.Checked
            cbTAp.Checked = cbTA.Checked
            cbTC.Checked = cbTA.Checked
            cbTExt.Checked = cbTA.Checked
            cbTNoExt.Checked = cbTA.Checked
            cbTS.Checked = cbTA.Checked
            cbTE.Checked = cbTA.Checked
        Else
            cbSG.Checked = cbSA.Checked
            cbSH.Checked = cbSA.Checked
            cbSL.Checked = cbSA.Checked
            cbSM.Checked = cbSA.Checked
            cbSS.Checked = cbSA.Checked
            cbST.Checked = cbSA.Checked
            cbSE.Checked = cbSA.Checked
        End If
    End Sub

    ''' <summary>
    ''' Runs on both checking and clearing.
    ''' </summary>
    Private Sub cbExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNetwork.CheckedChanged, cbSystem.CheckedChanged, cbCD.CheckedChanged
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        rbExcept.Checked = True
    End Sub
#End Region

#Region "Default"
    ''' <summary>
    ''' cbSA and cbTA are cleared first so their cascades finish before the individual values
    ''' override them. For example, with every size checked, cbSA=False clears all seven, then four
    ''' are set back, leaving a mix that keeps cbSA False.
    ''' </summary>
    Private Sub bReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bReset.Click
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        rbExcept.Checked = True
        cbSystem.Checked = True
        cbCD.Checked = True
        cbNetwork.Checked = True
        cbSA.Checked = False
        cbSS.Checked = False
        cbST.Checked = False
        cbSE.Checked = False
        cbSG.Checked = True
        cbSH.Checked = True
        cbSL.Checked = True
        cbSM.Checked = True
        cbTA.Checked = False
        cbTExt.Checked = False
        cbTNoExt.Checked = False
        cbTS.Checked = False
        cbTE.Checked = False
        cbTAu.Checked = True
        cbTV.Checked = True
        cbTD.Checked = True
        cbTI.Checked = True
        cbTAp.Checked = True
        cbTC.Checked = True
    End Sub

    Private Sub Editor_GotFocus(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbTS.GotFocus, tbTE.GotFocus
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        ' Typed input then replaces the whole old value.
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub Resources_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbExcept.CheckedChanged, rbSpecify.CheckedChanged, rbAll.CheckedChanged
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        ' All four buttons are reset before only the checked one turns green. rbFF is not in the
        ' Handles list, so it is repainted only when a handled button changes.
        rbAll.ForeColor = SystemColors.ControlText
        rbExcept.ForeColor = rbAll.ForeColor
        rbSpecify.ForeColor = rbAll.ForeColor
        rbFF.ForeColor = rbAll.ForeColor
        Select Case True
            Case rbAll.Checked
                rbAll.ForeColor = Color.FromArgb(0, 174, 29)
            Case rbExcept.Checked
                rbExcept.ForeColor = Color.FromArgb(0, 174, 29)
            Case rbSpecify.Checked
                rbSpecify.ForeColor = Color.FromArgb(0, 174, 29)
            Case rbFF.Checked
                rbFF.ForeColor = Color.FromArgb(0, 174, 29)
        End Select
    End Sub
#End Region

End Class
