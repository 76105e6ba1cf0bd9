''' <summary>
''' A form that cancels user-initiated closing, fills its control text through LoadControlsText when
''' loaded, and opens one of three dialogs modally, chosen by the name of the clicked button or link
''' label.
''' </summary>
Public Class TOW

    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyClass.FormClosing

        ' Only closes with reason UserClosing are cancelled, so closes started by code or by
        ' shutdown still go ahead.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True

    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyClass.Load
        ' Unless startPath ends in "Debug", runtime errors here are skipped rather than raised.
        If Not startPath Like "*Debug" Then On Error Resume Next

        LoadLangText()

    End Sub

    Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next

        LoadControlsText(Me, tt)
        ' P_Frame's resize handler is run directly once the new text has been set.
        P_Frame.Me_Resize(P_Frame, New EventArgs)
    End Sub

    Private Sub Tools_Click(sender As Object, e As EventArgs) Handles bCMM.Click, llCMM.Click, llSUAC.Click, bSUAC.Click, bTFC.Click, llTFC.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Each button and its matching link label open the same dialog, with this form as the
        ' owner.
        Select Case DirectCast(sender, Control).Name

            Case "bCMM", "llCMM"
                TO_CMM.ShowDialog(Me)

            Case "bSUAC", "llSUAC"
                TO_SUAC.ShowDialog(Me)

            Case "bTFC", "llTFC"
                TO_TFC.ShowDialog(Me)

        End Select

    End Sub

End Class
