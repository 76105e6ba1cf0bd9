' Stand-in for the Windows shell's explorer program, which is not on this machine. The app runs
' `explorer "<address>"` to open a web page, file or folder: this hands the address on to the
' desktop's opener (xdg-open, from xdg-utils), and returns its exit code.
Imports System.Diagnostics

Module Explorer
    Function Main(args As String()) As Integer
        ' A path written with backslashes is turned into this system's form; an address is left as it is.
        Dim target As String = If(args(0).Contains("://"), args(0), args(0).Replace("\", "/"))
        Using p As Process = Process.Start(New ProcessStartInfo("xdg-open", """" & target & """") With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function
End Module
