' Runs a wizard-style installer whose text, settings and file bytes come from one embedded
' resource. The resource holds text lines (the line count, the file and folder entries, six HTML
' page texts and a "|"-separated settings line) followed by the raw bytes of every file. Toolbar
' buttons move between tab pages; the install step copies the bytes on a BackgroundWorker, which
' queues status text in LabelMsgList for a UI timer and reports the outcome by progress value. The
' install path saved in My.Settings marks a finished install and enables uninstalling.
Imports System.Text
Imports System.Threading
Public Class Form1
    ''' <summary>
    ''' Filled from the settings line in Form1_Load; element 2 is then kept equal to TextBox2 and is
    ''' read by the worker as the install folder.
    ''' </summary>
    Dim InstallSettings As String()
    ''' <summary>
    ''' Status messages of the form "TARGET`text", added by the worker thread and drained by the
    ''' timer; every access holds a lock on this list.
    ''' </summary>
    Dim LabelMsgList As New List(Of String)
    Public Sub New()

        Core.EnsureInitialized()

        InitializeComponent()
    End Sub
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Shrinks the tab headers so pages are changed through the toolbar buttons.
        TabControl1.ItemSize = New Size(1, 1)
        ' The first line holds the number of text lines. With a limit of that count plus one,
        ' Split leaves the rest of the resource, the file bytes, in the last element, which is not
        ' added to TextLines.
        Dim LineCount As Integer = CInt(Split(Encoding.ASCII.GetString(My.Resources.Install), vbNewLine, 2, CompareMethod.Binary)(0))
        Dim Parts As String() = Split(Encoding.ASCII.GetString(My.Resources.Install), vbNewLine, LineCount + 1, CompareMethod.Binary)
        Dim TextLines As New List(Of String)
        For i As Integer = 0 To Parts.Length - 2
            TextLines.Add(Parts(i))
        Next
        HtmlPanel1.Text = TextLines(2)
        HtmlPanel2.Text = TextLines(3)
        HtmlPanel3.Text = TextLines(4)
        HtmlPanel4.Text = TextLines(5)
        HtmlPanel5.Text = TextLines(6)
        HtmlPanel6.Text = TextLines(7)

        ' Fields are 0 the product name, 1 the install key, 2 the default path, 3 the shortcut
        ' target and name joined by "*", and 4 the extra programs, also joined by "*".
        InstallSettings = TextLines(8).Split("|"c)
        ' With no key the box is hidden, and an empty TextBox1 then matches the empty key in
        ' ToolStripButton2_Click.
        If InstallSettings(1) = "" Then
            KeyBox.Visible = False
        Else
            KeyBox.Visible = True
        End If

        Text = Text & InstallSettings(0)

        TextBox2.Text = InstallSettings(2)

        ' Path is set only after a successful install and cleared by uninstall, so the uninstall
        ' button appears only once an install has finished.
        If My.Settings.Path = "" Then
            ToolStripButton6.Visible = False
        Else
            ToolStripButton6.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Follows ActiveControl down through nested containers and returns the innermost focused
    ''' control.
    ''' </summary>
    Public Function FindFocussedControl(ByVal ctr As Control) As Control
        Dim ctrContainer As ContainerControl = TryCast(ctr, ContainerControl)
        While ctrContainer IsNot Nothing
            ctr = ctrContainer.ActiveControl
            ctrContainer = TryCast(ctr, ContainerControl)
        End While
        Return ctr
    End Function

    ''' <summary>
    ''' Returns False on any failure; the install goes on either way, since the caller ignores the
    ''' result.
    ''' </summary>
    Private Function CreateShortCut(TargetName As String, ShortCutLocation As String) As Boolean
        Dim ShortCutObj As Object
        Try
            ' Create the shell object through late binding.
            Dim wshShell As Object = CreateObject("WScript.Shell")

            ShortCutObj = wshShell.CreateShortcut(ShortCutLocation)
            ShortCutObj.TargetPath = TargetName
            ' In WScript.Shell, 1 is a normal window.
            ShortCutObj.WindowStyle = 1
            ShortCutObj.Save()

            ' Return successful.
            Return True
        Catch objException As Exception
            ' The routine couldn't create the shortcut. Return false.
            Return False
        End Try
    End Function

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        TabControl1.SelectedIndex += 1
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        ' Any other text leaves the user on the current page.
        If TextBox1.Text = InstallSettings(1) Then
            TabControl1.SelectedIndex += 1
            Try
                ' The folder is made here, before the worker starts, so that a failure is caught
                ' on the UI thread.
                If Not IO.Directory.Exists(TextBox2.Text) Then
                    IO.Directory.CreateDirectory(TextBox2.Text)
                End If
                BackgroundWorker1.RunWorkerAsync()
            Catch ex As Exception
                ' A location that can't be made ends on the failed page, as a failed copy does.
                TabControl1.SelectedIndex += 3
            End Try
        End If
    End Sub

    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton8.Click
        Close()
    End Sub

    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton7.Click
        Close()
    End Sub

    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton6.Click
        If MsgBox("Are you sure you want to uninstall " & InstallSettings(0) & "?", MsgBoxStyle.YesNo, "Install: " & InstallSettings(0)) = MsgBoxResult.Yes Then
            ' Moves three pages ahead; success then goes one page further and failure two.
            TabControl1.SelectedIndex += 3
            Try
                ' Only what the payload's entries made goes, last first, so files inside a folder
                ' go before it. A folder, and the install folder, go only once they are empty, so
                ' the user's own files stay.
                Dim Entries As String() = Split(Encoding.ASCII.GetString(My.Resources.Install), vbNewLine, 3, CompareMethod.Binary)(1).Split(","c)
                Array.Reverse(Entries)
                For Each Entry In Entries
                    Dim Commands As String() = Entry.Split("|"c)
                    If Commands(0).ToUpper = "FILE" Then
                        IO.File.Delete(My.Settings.Path & "\" & Commands(2))
                    ElseIf Commands(0).ToUpper = "FOLDER" AndAlso IO.Directory.GetFileSystemEntries(My.Settings.Path & "\" & Commands(1)).Length = 0 Then
                        IO.Directory.Delete(My.Settings.Path & "\" & Commands(1))
                    End If
                Next
                If IO.Directory.GetFileSystemEntries(My.Settings.Path).Length = 0 Then
                    IO.Directory.Delete(My.Settings.Path)
                End If
                IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop & "/" & Split(InstallSettings(3), "*")(1))
                ' Clears Path, which hides the uninstall button on the next start.
                My.Settings.Reset()
                TabControl1.SelectedIndex += 1
            Catch ex As Exception
                TabControl1.SelectedIndex += 2
            End Try
        End If

    End Sub

    Private Sub TabControl1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TabControl1.KeyDown
        ' Left and Right are swallowed so they don't change pages, except inside a TextBox, where
        ' they still move the caret.
        If Not TypeOf FindFocussedControl(Me) Is TextBox Then
            If e.KeyCode = Keys.Left Then
                e.Handled = True
            End If
            If e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        Close()
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Close()
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        TabControl1.SelectedIndex -= 1
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim Commands As String() = {}
            Dim BytesUsed As Integer = 0
            Dim ba As Byte() = My.Resources.Install
            ' Parsed the same way as in Form1_Load; the lines are needed again here to find where
            ' the file bytes begin.
            Dim LineCount As Integer = CInt(Split(Encoding.ASCII.GetString(ba), vbNewLine, 2, CompareMethod.Binary)(0))
            Dim Parts As String() = Split(Encoding.ASCII.GetString(ba), vbNewLine, LineCount + 1, CompareMethod.Binary)
            Dim TextLines As New List(Of String)
            For i As Integer = 0 To Parts.Length - 2
                TextLines.Add(Parts(i))
            Next
            ' Each text line takes its ASCII length plus 2 for its CRLF. For example, lines of 1,
            ' 20 and 10 characters give 31 + 6 = 37, so the first file byte is ba(37). ASCII
            ' decoding maps each byte to one character, so character counts match byte offsets.
            Dim TotalLength As Integer = TextLines.Count * 2
            For Each item In TextLines
                TotalLength += Encoding.ASCII.GetBytes(item).Length
            Next
            ' TextLines(1) holds comma-separated "FILE|size|name" and "FOLDER|name" entries. FILE
            ' entries read the payload one after another, so their order and sizes must match the
            ' bytes exactly.
            For Each Entry In TextLines(1).Split(","c)
                Commands = Entry.Split("|"c)
                If Commands(0).ToUpper = "FILE" Then
                    Dim BytesHolder As New List(Of Byte)()
                    For i As Integer = 0 To CInt(Commands(1)) - 1
                        ' The byte's position is the payload start plus the sizes of the earlier
                        ' files plus i.
                        BytesHolder.Add(ba(i + BytesUsed + TotalLength))
                        SyncLock LabelMsgList
                            ' Shows whole KB of the payload copied so far; with 3071 bytes done,
                            ' 3071 \ 1024 gives 2.
                            LabelMsgList.Add("LABEL3`Copied (" & ((i + BytesUsed) \ 1024).ToString() & " / " & ((ba.Length - TotalLength) \ 1024).ToString() & " KB)...")
                        End SyncLock
                        Thread.Sleep(0)
                    Next
                    BytesUsed += Commands(1)
                    ' Each file is written only after all its bytes are gathered, into the folder
                    ' currently in InstallSettings(2).
                    IO.File.WriteAllBytes(InstallSettings(2) & "\" & Commands(2), BytesHolder.ToArray)
                ElseIf Commands(0).ToUpper = "FOLDER" Then
                    IO.Directory.CreateDirectory(InstallSettings(2) & "\" & Commands(1))
                End If
            Next
            SyncLock LabelMsgList
                LabelMsgList.Add("LABEL3`Creating shortcut...")
            End SyncLock
            CreateShortCut(Split(InstallSettings(3), "*")(0), My.Computer.FileSystem.SpecialDirectories.Desktop & "/" & Split(InstallSettings(3), "*")(1))
            SyncLock LabelMsgList
                LabelMsgList.Add("LABEL3`Installing other requirements...")
            End SyncLock
            ' Empty pieces are dropped, so an empty field starts nothing; each program is waited
            ' on before the next one starts.
            For Each item In InstallSettings(4).Split({"*"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim ExtraProgram As Process = Process.Start(item)
                ExtraProgram.WaitForExit()
            Next
            ' Saved only after every step has succeeded, so a failed install leaves no path and no
            ' uninstall button.
            My.Settings.Path = InstallSettings(2)
            My.Settings.Save()
            ' Reporting progress makes the page change happen in ProgressChanged on the UI thread;
            ' 0 means success and 1 failure.
            BackgroundWorker1.ReportProgress(0)
        Catch ex As Exception
            BackgroundWorker1.ReportProgress(1)
        End Try
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        If e.ProgressPercentage = 0 Then
            ' Skips past the next page to the success page; failure moves one page further.
            TabControl1.SelectedIndex += 2
        Else
            TabControl1.SelectedIndex += 3
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox2.TextChanged
        ' Keeps the worker's target folder in step with the edited path.
        InstallSettings(2) = TextBox2.Text
    End Sub

    Private Sub LabelMsgListQueue_Tick(sender As System.Object, e As System.EventArgs) Handles LabelMsgListQueue.Tick
        SyncLock LabelMsgList
            ' Messages are applied in order, so the last LABEL3 message wins, and messages for any
            ' other target are dropped; clearing under the same lock loses nothing added in
            ' between.
            For i As Integer = 0 To LabelMsgList.Count - 1
                Dim Message As String = LabelMsgList(i)
                Dim Commands As String() = Split(Message, "`")
                If Commands(0).ToUpper = "LABEL3" Then
                    Label3.Text = Commands(1)
                End If
            Next
            LabelMsgList.Clear()
        End SyncLock
    End Sub

End Class
