Public Module CL_Declarer

    Public clCanceled As Boolean
    ''' <summary>
    ''' The bytes the current scan has found.
    ''' </summary>
    Public resSize As Long
    ''' <summary>
    ''' The folder of the registry backups (.reg) made before a clean.
    ''' </summary>
    Public clRegRestore As String = String.Empty

    ''' <summary>
    ''' The browser profiles: Chrome and Edge default profiles, the Firefox profile and the old Edge package.
    ''' </summary>
    Public gcDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Google\Chrome\User Data\Default"
    Public meDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Microsoft\Edge\User Data\Default"
    Public mfDataPath As String = String.Empty, meOldDataPath As String = String.Empty

End Module
