Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports Microsoft.Win32
Imports BRIROVO.UIControl

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

#Region "  Designer Items  "

    ' RAR Section

#End Region

End Class
