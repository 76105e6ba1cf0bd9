Module OP_Services

    ''' <summary>
    ''' Enables or disables the frame's panels and the optimizer's controls while an analyse,
    ''' optimize or restore runs, as CLSetEnabled does for the cleaner.
    ''' </summary>
    Sub OPSetEnabled(ByVal enabled As Boolean)
        If Not startPath Like "*Debug" Then On Error Resume Next
        P_Frame.pBottom.Enabled = enabled
        P_Frame.pModule.Enabled = enabled
        With OPW
            .tv.Enabled = enabled
            .tlv.Enabled = enabled
            .bAnalyse.Enabled = enabled
            .bOptimize.Enabled = enabled
            .bRestore.Enabled = enabled
            .llRecom.Enabled = enabled
            .llAll.Enabled = enabled
            .llNone.Enabled = enabled
            .llExport.Enabled = enabled
        End With
    End Sub

    ''' <summary>
    ''' Ends an analyse, optimize or restore started by b: clears its busy Tag, fills the progress,
    ''' enables the controls again, leaves Optimize enabled only while items stay checked (the
    ''' issues found), and plays the finish sound.
    ''' </summary>
    Sub OPDone(ByVal b As Button)
        If Not startPath Like "*Debug" Then On Error Resume Next
        b.Tag = "F"
        With OPW
            .lDescProg.Text = Nosa("done")
            .lProgText.Width = .pProgress.Width : .lProgText.Text = "100%"
            OPSetEnabled(True)
            .bOptimize.Enabled = .tlv.CheckedItems.Count > 0
            .tsmiOptimize.Enabled = .bOptimize.Enabled
        End With
        If FileIO.FileSystem.FileExists(My.Settings.play_sound) Then My.Computer.Audio.Play(My.Settings.play_sound)
    End Sub

End Module
