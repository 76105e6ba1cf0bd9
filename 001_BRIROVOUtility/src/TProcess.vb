Imports System
Imports System.Diagnostics

Public Class TProcess
    ''' <summary>
    ''' Runs a program hidden and waits for it to end, capturing its output and error output.
    ''' A program that can't be started gives its message in stdErr.
    ''' </summary>
    Public Shared Sub GetExternalOutput(ByVal fileName As String, ByVal arguments As String, ByRef stdOut As String, ByRef stdErr As String)
        Dim psi As New ProcessStartInfo(fileName, arguments)
        psi.UseShellExecute = False
        psi.CreateNoWindow = True
        psi.WindowStyle = ProcessWindowStyle.Hidden
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        Try
            Using p As Process = Process.Start(psi)
                Dim errTask = p.StandardError.ReadToEndAsync()
                stdOut = p.StandardOutput.ReadToEnd()
                stdErr = errTask.Result
                p.WaitForExit()
            End Using
        Catch ex As Exception
            stdOut = ""
            stdErr = ex.Message
        End Try
    End Sub
End Class
