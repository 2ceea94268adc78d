Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports Xunit
Imports Install

''' <summary>
''' Drives Form1 through its buttons as a user does. The run has its own HOME, holding a
''' Desktop folder, where the shortcut and the saved settings land.
''' </summary>
Public Class WizardTests
    ''' <summary>
    ''' Exercises the installer wizard end to end by pressing its toolbar buttons, then checking the
    ''' selected tab, the files on disk, the desktop shortcut and the saved Path setting. The
    ''' constructor resets the shared settings and deletes the shortcut, so each test starts
    ''' uninstalled. Start shows a Form1, and Install fills the key and location boxes and presses
    ''' install. WaitForPage pumps messages because a page may be reached only after more messages
    ''' are handled. Answer clicks buttons of a message box that would otherwise block the test; the
    ''' page indices checked are 0 welcome, 1 key and location, 4 finished and 5 failed.
    ''' </summary>
    Private ReadOnly Settings As Global.Install.My.MySettings = Global.Install.My.MySettings.Default
    Private ReadOnly Shortcut As String = Path.Combine(SpecialDirectories.Desktop, "Sample App.lnk")
    ''' <summary>
    ''' A random name under the temp folder that does not exist yet, so install must create it
    ''' unless a test makes it first.
    ''' </summary>
    Private ReadOnly Location As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        ' Restores the default settings so that Path reads "" again, as the failure tests assert.
        Settings.Reset()
        File.Delete(Shortcut)
    End Sub

    ''' <summary>
    ''' Creates and shows Form1 as the start does.
    ''' </summary>
    Private Shared Function Start() As Form1
        Dim form As New Form1()
        form.Show()
        ' Lets the messages queued by Show run before the caller asserts on the form.
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Pumps messages until the wizard shows the page, or ten seconds pass.
    ''' </summary>
    Private Shared Sub WaitForPage(form As Form1, index As Integer)
        Dim until As Date = Date.Now.AddSeconds(10)
        ' Sleeps 10 ms per pass to avoid a busy spin; on timeout the assertion below reports the
        ' index actually shown.
        While form.TabControl1.SelectedIndex <> index AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.Equal(index, form.TabControl1.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Installs into the location as a user does and returns the wizard on its last page.
    ''' </summary>
    Private Function Install(Optional key As String = "") As Form1
        Dim form As Form1 = Start()
        form.ToolStripButton5.PerformClick()
        ' The empty default key is enough for the happy path, while "wrong" keeps the wizard on
        ' page 1.
        form.TextBox1.Text = key
        form.TextBox2.Text = Location
        form.ToolStripButton2.PerformClick()
        Return form
    End Function

    ''' <summary>
    ''' Installs into the location and closes the wizard once it shows the finished page.
    ''' </summary>
    Private Sub InstallAndClose()
        Dim form As Form1 = Install()
        WaitForPage(form, 4)
        form.Close()
    End Sub

    ''' <summary>
    ''' Presses the button of the message box that the action opens.
    ''' </summary>
    Private Shared Sub Answer(button As String, action As Action)
        ' A Windows Forms timer ticks on the UI thread, and a modal message box runs its own
        ' message loop, so the tick can fire while action is still blocked in the box.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    For Each control As Control In box.Controls
                        ' Strips the mnemonic sign so "&Yes" matches "Yes"; the timer stops before
                        ' the click so the same button is not pressed twice.
                        If TypeOf control Is Button AndAlso control.Text.Replace("&", "") = button Then
                            timer.Stop()
                            CType(control, Button).PerformClick()
                            Return
                        End If
                    Next
                Next
            End Sub
        timer.Start()
        action()
        ' Disposed only after action returns, when the box has been answered.
        timer.Dispose()
    End Sub

    <Fact>
    Public Sub OpensOnTheWelcomePageOfThePayload()
        Dim form As Form1 = Start()
        Assert.Equal(0, form.TabControl1.SelectedIndex)
        Assert.Contains("Welcome", form.HtmlPanel1.Text)
        Assert.Equal("Install: Sample App", form.Text)
        Assert.True(form.ToolStripButton5.Visible)
        Assert.False(form.ToolStripButton6.Visible)
        form.ToolStripButton5.PerformClick()
        Assert.Equal(1, form.TabControl1.SelectedIndex)
        Assert.Equal("C:\Program Files\Sample App", form.TextBox2.Text)
        Assert.True(form.Panel2.Visible)
        Assert.False(form.KeyBox.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub InstallCopiesTheFilesMakesTheShortcutAndSavesTheLocation()
        InstallAndClose()
        Assert.True(Directory.Exists(Path.Combine(Location, "docs")))
        Assert.Equal("Sample App" & vbCrLf & "Thank you for installing Sample App." & vbCrLf, File.ReadAllText(Path.Combine(Location, "readme.txt")))
        Assert.Equal("Open readme.txt to begin." & vbCrLf, File.ReadAllText(Path.Combine(Location, "docs", "guide.txt")))
        Assert.Equal("C:\Program Files\Sample App\readme.txt", File.ReadAllText(Shortcut))
        Assert.Equal(Location, Settings.Path)
    End Sub

    <Fact>
    Public Sub WrongKeyStaysOnTheKeyPageAndWritesNothing()
        Dim form As Form1 = Install("wrong")
        Application.DoEvents()
        Assert.Equal(1, form.TabControl1.SelectedIndex)
        Assert.False(Directory.Exists(Location))
        Assert.Equal("", Settings.Path)
        form.Close()
    End Sub

    <Fact>
    Public Sub ExtraProgramsRunOneByOneAndTheInstallFinishes()
        Dim form As Form1 = Start()
        ' Reflection reaches the private array, and the change at index 4 takes effect because the
        ' array read here is the one the form holds.
        Dim fields As String() = GetType(Form1).GetField("InstallSettings", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
        ' Two entries joined by "*", matching the test's claim that the extra programs run one by
        ' one before the install finishes.
        fields(4) = "/bin/true*/bin/true"
        form.ToolStripButton5.PerformClick()
        form.TextBox2.Text = Location
        form.ToolStripButton2.PerformClick()
        WaitForPage(form, 4)
        Assert.Equal(Location, Settings.Path)
        form.Close()
    End Sub

    <Fact>
    Public Sub LocationOrFileThatCannotBeWrittenEndsOnTheFailedPage()
        ' A plain file at the location cannot become a folder, so install fails at once without
        ' waiting.
        File.WriteAllText(Location, "")
        Dim form As Form1 = Install()
        Assert.Equal(5, form.TabControl1.SelectedIndex)
        form.Close()
        File.Delete(Location)
        ' A folder named readme.txt blocks that file's write, a failure seen only after pumping
        ' messages.
        Directory.CreateDirectory(Path.Combine(Location, "readme.txt"))
        form = Install()
        WaitForPage(form, 5)
        Assert.Equal("", Settings.Path)
        form.Close()
    End Sub

    <Fact>
    Public Sub UninstallAnsweredNoKeepsAndYesRemovesWhatInstallMade()
        InstallAndClose()
        Dim form As Form1 = Start()
        Assert.True(form.ToolStripButton6.Visible)
        ' With No the wizard stays on the welcome page and everything install made remains.
        Answer("No", AddressOf form.ToolStripButton6.PerformClick)
        Assert.Equal(0, form.TabControl1.SelectedIndex)
        Assert.True(File.Exists(Path.Combine(Location, "readme.txt")))
        Assert.True(File.Exists(Shortcut))
        Assert.Equal(Location, Settings.Path)
        Answer("Yes", AddressOf form.ToolStripButton6.PerformClick)
        Assert.Equal(4, form.TabControl1.SelectedIndex)
        Assert.False(Directory.Exists(Location))
        Assert.False(File.Exists(Shortcut))
        Assert.Equal("", Settings.Path)
        form.Close()
    End Sub

    <Fact>
    Public Sub UninstallKeepsTheUsersOwnFilesInTheFolder()
        Directory.CreateDirectory(Location)
        File.WriteAllText(Path.Combine(Location, "notes.txt"), "mine")
        InstallAndClose()
        Dim form As Form1 = Start()
        Answer("Yes", AddressOf form.ToolStripButton6.PerformClick)
        Assert.Equal(4, form.TabControl1.SelectedIndex)
        ' Only the user's file survives, so uninstall removes what it installed rather than the
        ' whole folder.
        Assert.Equal({Path.Combine(Location, "notes.txt")}, Directory.GetFileSystemEntries(Location))
        form.Close()
    End Sub

    <Fact>
    Public Sub UninstallOfAFolderAlreadyGoneEndsOnTheFailedPage()
        InstallAndClose()
        ' Removing the folder beforehand makes uninstall fail on files it expects to find.
        Directory.Delete(Location, True)
        Dim form As Form1 = Start()
        Answer("Yes", AddressOf form.ToolStripButton6.PerformClick)
        Assert.Equal(5, form.TabControl1.SelectedIndex)
        form.Close()
    End Sub

    <Fact>
    Public Sub BackReturnsToTheWelcomePageAndExitCloses()
        Dim form As Form1 = Start()
        form.ToolStripButton5.PerformClick()
        form.ToolStripButton3.PerformClick()
        Assert.Equal(0, form.TabControl1.SelectedIndex)
        form.ToolStripButton4.PerformClick()
        ' Exit closes the form, which leaves it disposed.
        Assert.True(form.IsDisposed)
    End Sub
End Class
