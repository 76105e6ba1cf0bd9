Module OP_Services

    Sub OPSetEnabled(ByVal enabled As Boolean)
    End Sub

    Sub OPDone(ByVal b As Button)
    End Sub

End Module
