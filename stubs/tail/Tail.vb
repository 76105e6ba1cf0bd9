' Stand-in for the tail program that the file tracer (TO_TFC) runs from the to-tfc folder beside
' the app, which is not in the repository. It hands its arguments on to the system's tail
' (coreutils), which writes to the same output and error output, and returns its exit code.
Imports System.Diagnostics

Module Tail
    Function Main(args As String()) As Integer
        Dim quoted As String = String.Join(" ", Array.ConvertAll(args, Function(a) """" & a.Replace("""", "\""") & """"))
        Dim psi As New ProcessStartInfo("tail", quoted)
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function
End Module
