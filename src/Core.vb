''' <summary>
''' Process-wide set-up that has to run before the first control is created.
''' </summary>
Module Core

    ''' <summary>
    ''' Turns on visual styles; a second call changes nothing.
    ''' </summary>
    Public Sub EnsureInitialized()
        Application.EnableVisualStyles()
    End Sub
End Module
