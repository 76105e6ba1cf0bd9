Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

End Class
