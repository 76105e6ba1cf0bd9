Partial Public Class P_Frame
    Inherits Form

    ''' <summary>
    ''' At start the tray menu gets the trusted programs, and the launcher's hotkeys are hooked.
    ''' </summary>
    Private Sub ToolsAndLauncher_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadSUACList()
        InstallKeyboardHook()
    End Sub

    ' The hook is installed again every 30 s, in case the system has dropped it.
    Private Sub tResetKH_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tResetKH.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        InstallKeyboardHook()
    End Sub
End Class
