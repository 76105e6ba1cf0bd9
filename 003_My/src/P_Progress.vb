''' <summary>
''' A form that ReloadInterfacesWithLang disposes on a language change; nothing shows it.
''' </summary>
Public Class P_Progress
    Inherits System.Windows.Forms.Form
End Class
