Public Class KLW
    ''' <summary>
    ''' Only closes started by the user are cancelled, so the window stays open for them while
    ''' application exit or system shutdown still proceed.
    ''' </summary>
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    Public Sub LoadLangText()
        ' Errors are ignored unless startPath ends in "Debug", so tooltip failures stop execution
        ' only in that case.
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Only direct children of pKL and one level inside each Panel get tooltips.
        For Each ctl As Control In Me.pKL.Controls
            If TypeOf ctl Is PictureBox Then tt.SetToolTip(ctl, Nosa("new_res"))
            If TypeOf ctl Is Panel Then
                For Each child As Control In ctl.Controls
                    If child.Text = "x" Then tt.SetToolTip(child, Nosa("remove1"))
                    If TypeOf child Is PictureBox Then tt.SetToolTip(child, Nosa("change_res"))
                    If TypeOf child Is TextBox Then tt.SetToolTip(child, Nosa("set_keys"))
                Next
            End If
        Next
    End Sub
End Class
