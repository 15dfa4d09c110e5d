Imports System.IO
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each case works in a temporary folder, with the stub update server running (see README).
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' The stubs folder is resolved four levels above the test binaries' folder. versionFile holds
    ''' what the stub update server answers, so cases rewrite or delete it to steer the editor's
    ''' update check.
    ''' </summary>
    Private Shared ReadOnly stubs As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs")
    Private Shared ReadOnly versionFile As String = Path.Combine(stubs, "update-server", "version")
    ''' <summary>
    ''' This is read when each test instance is built, before a case changes the file, so Dispose
    ''' can write the served version back.
    ''' </summary>
    Private ReadOnly served As String = File.ReadAllText(versionFile)
    ''' <summary>
    ''' This is captured before the constructor moves the current directory, so Dispose can return
    ''' to it.
    ''' </summary>
    Private ReadOnly home As String = Environment.CurrentDirectory
    Private ReadOnly work As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        ' The editor and these helpers use relative paths such as alike.dll, Changelog.txt and
        ' new.dll, so switching to a fresh random folder keeps each case's files apart.
        Environment.CurrentDirectory = work
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' WriteAllText also recreates the file after the case that deletes it.
        File.WriteAllText(versionFile, served)
        Environment.CurrentDirectory = home
    End Sub

    Private Shared ReadOnly otherLines As String() = Enumerable.Range(1, 100).Select(Function(n) "line " & n).ToArray()

    ' alike.dll with "line N" on the other lines and the twelve settings on lines 101-112.
    Private Shared Sub WriteSettings(ParamArray settings() As String)
        ' Encoding.Default matches the encoding the tests use when they read alike.dll and new.dll
        ' back.
        File.WriteAllLines("alike.dll", otherLines.Concat(settings), System.Text.Encoding.Default)
    End Sub

    Private Shared Function Open() As Editor
        Dim f As New Editor()
        f.Show()
        ' Processes the messages queued by showing the form, so assertions see its state after
        ' start-up.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Fields(f As Editor) As String()
        ' The order follows the twelve settings lines, so a settings array can be compared with
        ' Assert.Equal directly.
        Return {f.Name6.Text, f.Company6.Text, f.Site6.Text, f.Path6.Text, f.PathFrom6.Text, f.PathB6.Text,
                f.PathBFrom6.Text, f.PathP6.Text, f.PathPFrom6.Text, f.StartFile6.Text, f.RenameFile6.Text, f.RenameFileNew6.Text}
    End Function

    <Fact>
    Public Sub Start_LoadsTheSettingsAndShowsTheWindow()
        ' PathB's two entries are empty and PathP's are filled, and the assertions below expect
        ' PathB7 off and PathP7 on. An empty Changelog.txt is written so that Change7 is expected
        ' checked.
        Dim settings = {"App", "Team", "site", "App Dir", "files", "", "", "Data Dir", "data", "app.exe", "old.txt", "new.txt"}
        WriteSettings(settings)
        File.WriteAllText("Changelog.txt", "")
        Using f = Open()
            Assert.Equal(settings, Fields(f))
            Assert.True(f.Change7.Checked)
            Assert.False(f.Title7.Checked)
            Assert.False(f.PathB7.Checked)
            Assert.True(f.PathP7.Checked)
            Assert.True(f.StartFile7.Checked)
            Assert.Equal("v" & f.ProductVersion.Substring(0, f.ProductVersion.Length - 2), f.Version1.Text)
            Assert.Equal(1.0, f.Opacity)
        End Using
    End Sub

    <Fact>
    Public Sub Start_WritesTheTemplateWhereAlikeDllIsMissing()
        Using f = Open()
            ' 100 other lines plus 12 settings give 112 lines.
            Assert.Equal(112, File.ReadAllLines("alike.dll").Length)
            Assert.All(Fields(f), Sub(text) Assert.Equal("", text))
            Assert.False(f.Change7.Checked Or f.Title7.Checked Or f.PathB7.Checked Or f.PathP7.Checked Or f.StartFile7.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Start_ShowsTheWindowWhenTheServerAnswersErrorOrHasNoVersion()
        ' An "Error" answer, and then no version file at all, must each leave the window fully
        ' opaque without writing new.dll.
        File.WriteAllText(versionFile, "Error")
        Using f = Open()
            Assert.Equal(1.0, f.Opacity)
            Assert.False(File.Exists("new.dll"))
        End Using
        File.Delete(versionFile)
        Using f = Open()
            Assert.Equal(1.0, f.Opacity)
            Assert.False(File.Exists("new.dll"))
        End Using
    End Sub

    <Fact>
    Public Sub OptionalSections_EnableAndDisableTheirFields()
        ' The empty PathB and StartFile entries should leave those fields disabled until their
        ' boxes are checked.
        WriteSettings("App", "Team", "site", "App Dir", "files", "", "", "Data Dir", "data", "", "", "")
        Using f = Open()
            Assert.False(f.PathB6.Enabled Or f.PathBFrom6.Enabled Or f.StartFile6.Enabled)
            Assert.True(f.PathP6.Enabled And f.PathPFrom6.Enabled)
            f.PathB7.Checked = True
            f.PathP7.Checked = False
            f.StartFile7.Checked = True
            Assert.True(f.PathB6.Enabled And f.PathBFrom6.Enabled And f.StartFile6.Enabled)
            Assert.False(f.PathP6.Enabled Or f.PathPFrom6.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Changelog_CreatesTheFileAndOpensItInNotepad()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Directory.CreateDirectory("bin")
        ' A shell script named Notepad.exe writes its arguments to notepad.args, showing what the
        ' editor launched. It needs chmod so it can be executed.
        File.WriteAllText("bin/Notepad.exe", "#!/bin/sh" & vbLf & "echo ""$@"" > notepad.args" & vbLf)
        Process.Start("chmod", "+x bin/Notepad.exe").WaitForExit()
        ' Putting work/bin first on PATH makes the script win the lookup. The Finally block
        ' restores PATH.
        Environment.SetEnvironmentVariable("PATH", work & "/bin:" & path)
        Try
            Using f = Open()
                Assert.False(f.Change6.Enabled)
                f.Change7.Checked = True
                Assert.True(File.Exists("Changelog.txt"))
                Assert.True(f.Change6.Enabled)
                f.Change6.PerformClick()
            End Using
            Dim waited = Stopwatch.StartNew()
            ' The launch runs on its own, so this polls for up to 10 seconds. If the file never
            ' appears, ReadAllText throws and the case fails.
            While Not File.Exists("notepad.args") And waited.Elapsed.TotalSeconds < 10
                Threading.Thread.Sleep(100)
            End While
            Assert.Equal("Changelog.txt", File.ReadAllText("notepad.args").Trim())
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

    <Fact>
    Public Sub Save_WritesTheSettingsAndTheOptionalFiles()
        WriteSettings("App", "Team", "site", "App Dir", "files", "Docs", "docs", "Data Dir", "data", "app.exe", "", "")
        File.WriteAllText("Changelog.txt", "")
        Using f = Open()
            f.Name6.Text = "New App"
            f.PathP7.Checked = False
            f.Title7.Checked = True
            f.Change7.Checked = False
            Save(f)
            Dim lines = File.ReadAllLines("alike.dll", System.Text.Encoding.Default)
            Assert.Equal(otherLines, lines.Take(100))
            ' Unchecking PathP7 blanks entries 8 and 9 in the saved file, while the rest keep
            ' their values and the new name.
            Assert.Equal({"New App", "Team", "site", "App Dir", "files", "Docs", "docs", "", "", "app.exe", "", ""}, lines.Skip(100))
            ' Checking Title7 makes saving create arabolical.dll, and unchecking Change7 removes
            ' Changelog.txt.
            Assert.True(File.Exists("arabolical.dll"))
            Assert.False(File.Exists("Changelog.txt"))
            f.Title7.Checked = False
            Save(f)
            Assert.False(File.Exists("arabolical.dll"))
        End Using
    End Sub

    ' Clicks Kaydet, and closes its modal "Kaydedildi" message box.
    Private Shared Sub Save(f As Editor)
        ' A Forms timer ticks on the UI thread. The modal box's own message loop dispatches those
        ' ticks while PerformClick is still blocked inside it.
        Using closer As New Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub()
                                        ' ToArray takes a snapshot first because closing forms
                                        ' changes OpenForms. Excluding f leaves the editor open,
                                        ' and the timer keeps ticking every 300 ms until Using
                                        ' disposes it.
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(open) open IsNot f).ToArray()
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            f.Button1.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub Update_DownloadsAndStartsTheUpdaterWhenTheServerIsNewer()
        File.WriteAllText(versionFile, "1.9.6")
        ' The built editor runs under mono as a separate process in the work folder, with standard
        ' output redirected so the stub updater's report line can be searched.
        Dim info As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "alikeSETUP.exe")) With
            {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = work}
        Using editor = Process.Start(info)
            ' A hung editor is killed after 60 seconds, so ReadToEnd cannot wait forever.
            If Not editor.WaitForExit(60000) Then editor.Kill()
            Dim report = editor.StandardOutput.ReadToEnd()
            Assert.True(File.Exists("alikeUpdater.exe"))
            Dim handed = File.ReadAllLines("new.dll", System.Text.Encoding.Default).Skip(100).Take(3).ToArray()
            Assert.EndsWith("alikeSETUP", handed(0))
            Assert.Equal({"1.9.6", "http://setup-updates.example/alike/other/alikeSETUP/1.9.6"}, handed.Skip(1))
            ' This rebuilds the stub's line by joining with spaces and inserting "from" before the
            ' address.
            Assert.Contains("alikeUpdater: " & String.Join(" ", handed).Replace(" http", " from http"), report)
        End Using
    End Sub

    <Fact>
    Public Sub Update_ShowsTheWindowWhenTheUpdaterDownloadFails()
        Dim updater = Path.Combine(stubs, "alikeUpdater", "bin", "Debug", "net48", "alikeUpdater.exe")
        File.WriteAllText(versionFile, "1.9.6")
        ' Moving the built stub updater aside makes its download fail. The Finally block moves it
        ' back even if an assertion fails.
        File.Move(updater, updater & ".kept")
        Try
            Using f = Open()
                Dim waited = Stopwatch.StartNew()
                ' Messages are pumped for up to 10 seconds while waiting for the window to reach
                ' full opacity after the failure.
                While f.Opacity < 1 And waited.Elapsed.TotalSeconds < 10
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
                Assert.Equal(1.0, f.Opacity)
            End Using
        Finally
            File.Move(updater & ".kept", updater)
        End Try
    End Sub
End Class
