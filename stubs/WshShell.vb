' Stand-in for the Windows shell's scripting object (ProgId "WScript.Shell"), which is not on
' this machine. CreateObject finds it by its ProgId; a shortcut it saves is a plain file that
' holds its target path.
Imports System.Runtime.InteropServices

Namespace WScript

    ''' <summary>
    ''' Makes shortcuts, the one thing the installer asks of the shell.
    ''' </summary>
    <ProgId("WScript.Shell")>
    Public Class Shell
        Public Function CreateShortcut(location As String) As Shortcut
            Return New Shortcut(location)
        End Function
    End Class

    ''' <summary>
    ''' A shortcut that is written to its location only when saved.
    ''' </summary>
    Public Class Shortcut
        Private ReadOnly Location As String

        Public Property TargetPath As String
        Public Property WindowStyle As Integer

        Public Sub New(location As String)
            Me.Location = location
        End Sub

        Public Sub Save()
            IO.File.WriteAllText(Location, TargetPath)
        End Sub
    End Class
End Namespace
