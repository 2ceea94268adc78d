''' <summary>
''' Process-wide set-up that has to run before the first control is created.
''' </summary>
Module Core
    Private Initialized As Boolean

    ''' <summary>
    ''' Turns on visual styles once, however many forms call it.
    ''' </summary>
    Public Sub EnsureInitialized()
        If Not Initialized Then
            Application.EnableVisualStyles()
            Initialized = True
        End If
    End Sub
End Module
