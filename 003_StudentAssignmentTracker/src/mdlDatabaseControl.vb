''' <summary>
''' Module with one public routine, addEntry, whose body takes no action when called.
''' </summary>
Module mdlDatabaseControl
    Sub addEntry()

    End Sub
End Module
