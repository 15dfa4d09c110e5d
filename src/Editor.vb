Imports System.Net
Imports System.IO

Public Class Editor
    Dim config() As String
    Dim Client7 As New WebClient()
    ''' <summary>
    ''' The version request runs in the field initializer, so it happens while the form is
    ''' constructed, before Load. A WebException produces the sentinel "Error", which Update1 checks
    ''' before comparing versions.
    ''' </summary>
    Public actVersion As String = ActualVersion()
    Public usedVersion As String
    Public WithEvents download As New WebClient()

    Private Function ActualVersion() As String
        Try
            Return Client7.DownloadString("http://setup-updates.example/alike/other/alikeSETUP/version")
        Catch ex As WebException
            Return "Error"
        End Try
    End Function

    Private Sub Update1()
        usedVersion = Me.ProductVersion & "sonu"
        usedVersion = usedVersion.Replace(".0sonu", "")
        Version1.Text = "v" & usedVersion
        ' For example, a used version of 1.2.0 against a published 1.3 starts the update. A reply
        ' that is not "Error" and not a valid version string makes New Version throw, and the
        ' catch in FirstStep absorbs it.
        If Not actVersion = "Error" AndAlso New Version(usedVersion) < New Version(actVersion) Then
            download = New WebClient()
            ' The download runs asynchronously. Completion is handled in
            ' download_DownloadFileCompleted.
            download.DownloadFileAsync(New Uri("http://setup-updates.example/alike/other/alikeUpdater"), "alikeUpdater.exe")
            Dim vFile As String = Application.ExecutablePath
            ' vFile becomes the executable's file name without extension when it lies in the
            ' current directory. For example, C:\app\Setup.exe with current directory C:\app gives
            ' Setup.
            vFile = vFile.Replace(FileSystem.CurDir() & "\", "")
            vFile = vFile.Replace(".EXE", "")
            vFile = vFile.Replace(".exe", "")
            File.WriteAllBytes("new.dll", My.Resources.alike)
            ' This local config shadows the field, so the editor's own settings are not touched.
            ' Entries 100 to 102 of new.dll receive the name, version and download location.
            Dim config() As String = System.IO.File.ReadAllLines("new.dll", System.Text.Encoding.Default)
            config(100) = vFile
            config(101) = actVersion
            config(102) = "http://setup-updates.example/alike/other/alikeSETUP/" & actVersion
            File.WriteAllLines("new.dll", config, System.Text.Encoding.Default)
        Else
            ' The form is made opaque here only when no update is started. On the update path,
            ' opacity changes only if the download fails.
            Me.Opacity = 100
        End If
    End Sub

    Private Sub download_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles download.DownloadFileCompleted
        If e.Error Is Nothing Then
            ' On success the updater is started and this process is killed at once, which bypasses
            ' the FormClosing handler.
            Process.Start("alikeUpdater.exe")
            Process.GetCurrentProcess.Kill()
        Else
            Me.Opacity = 100
        End If
    End Sub

    Private Sub Editor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the editor ends the whole application.
        Application.Exit()
    End Sub

    Private Sub FirstStep(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Ping throws when the host is unreachable, which skips the update check. The same
            ' catch covers failures inside Update1. In both cases the form becomes opaque.
            My.Computer.Network.Ping("www.setup-updates.example")
            Update1()
        Catch ex As Exception
            Me.Opacity = 100
        End Try
        ' The settings file is created from the resource only when it is missing, so saved edits
        ' survive restarts. The Default encoding matches the write in Button1_Click.
        If Not My.Computer.FileSystem.FileExists("alike.dll") Then
            File.WriteAllBytes("alike.dll", My.Resources.alike)
        End If
        config = System.IO.File.ReadAllLines("alike.dll", System.Text.Encoding.Default)
        Name6.Text = config(100)
        Company6.Text = config(101)
        Site6.Text = config(102)
        Path6.Text = config(103)
        PathFrom6.Text = config(104)
        PathB6.Text = config(105)
        PathBFrom6.Text = config(106)
        PathP6.Text = config(107)
        PathPFrom6.Text = config(108)
        StartFile6.Text = config(109)
        RenameFile6.Text = config(110)
        RenameFileNew6.Text = config(111)

        ' The changelog and title options reflect whether their files exist, not anything stored
        ' in config.
        If My.Computer.FileSystem.FileExists("Changelog.txt") Then
            Change7.Checked = True
        Else
            Change7.Checked = False
        End If
        If My.Computer.FileSystem.FileExists("arabolical.dll") Then
            Title7.Checked = True
        Else
            Title7.Checked = False
        End If

        ' An optional section starts checked when its stored value is non-empty. Comparison with
        ' vbNullString treats an empty string as equal.
        If PathB6.Text = vbNullString Then
            PathB7.Checked = False
        Else
            PathB7.Checked = True
        End If
        If PathP6.Text = vbNullString Then
            PathP7.Checked = False
        Else
            PathP7.Checked = True
        End If
        If StartFile6.Text = vbNullString Then
            StartFile7.Checked = False
        Else
            StartFile7.Checked = True
        End If
    End Sub

    Private Sub Change6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change6.Click
        Process.Start("Notepad.exe", "Changelog.txt")
    End Sub
    ''' <summary>
    ''' This also runs on Shown, so the enabled state matches the checkbox values set during Load.
    ''' </summary>
    Private Sub PathB7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PathB7.CheckedChanged, Me.Shown
        If PathB7.Checked Then
            PathB6.Enabled = True
            PathBFrom6.Enabled = True
        Else
            PathB6.Enabled = False
            PathBFrom6.Enabled = False
        End If
    End Sub

    Private Sub PathP7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PathP7.CheckedChanged, Me.Shown
        If PathP7.Checked Then
            PathP6.Enabled = True
            PathPFrom6.Enabled = True
        Else
            PathP6.Enabled = False
            PathPFrom6.Enabled = False
        End If
    End Sub

    Private Sub StartFile7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartFile7.CheckedChanged, Me.Shown
        If StartFile7.Checked Then
            StartFile6.Enabled = True
        Else
            StartFile6.Enabled = False
        End If
    End Sub

    Private Sub Change7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change7.CheckedChanged, Me.Shown
        If Change7.Checked Then
            ' Checking the option creates an empty Changelog.txt, so Notepad has a file to open.
            If Not My.Computer.FileSystem.FileExists("Changelog.txt") Then
                Dim sw As New System.IO.StreamWriter("Changelog.txt")
                sw.Close()
            End If
            Change6.Enabled = True
        Else
            Change6.Enabled = False
        End If
    End Sub

    Private Sub RenameFile6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameFile6.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Unchecked sections are blanked before saving, so the next Load reads them as empty and
        ' leaves them unchecked.
        If PathB7.Checked = False Then
            PathB6.Text = vbNullString
            PathBFrom6.Text = vbNullString
        End If
        If PathP7.Checked = False Then
            PathP6.Text = vbNullString
            PathPFrom6.Text = vbNullString
        End If
        If StartFile7.Checked = False Then
            StartFile6.Text = vbNullString
        End If
        config(100) = Name6.Text
        config(101) = Company6.Text
        config(102) = Site6.Text
        config(103) = Path6.Text
        config(104) = PathFrom6.Text
        config(105) = PathB6.Text
        config(106) = PathBFrom6.Text
        config(107) = PathP6.Text
        config(108) = PathPFrom6.Text
        config(109) = StartFile6.Text
        config(110) = RenameFile6.Text
        config(111) = RenameFileNew6.Text

        System.IO.File.WriteAllLines("alike.dll", config, System.Text.Encoding.Default)

        ' Saving also applies the file options. An unchecked changelog is deleted, and the title
        ' file is written from the resource or removed.
        If Change7.Checked = False Then
            If My.Computer.FileSystem.FileExists("Changelog.txt") Then
                My.Computer.FileSystem.DeleteFile("Changelog.txt")
            End If
        End If

        If Title7.Checked = True Then
            If Not My.Computer.FileSystem.FileExists("arabolical.dll") Then
                File.WriteAllBytes("arabolical.dll", My.Resources.arabolical)
            End If
        Else
            If My.Computer.FileSystem.FileExists("arabolical.dll") Then
                My.Computer.FileSystem.DeleteFile("arabolical.dll")
            End If
        End If
        MsgBox("Kaydedildi")
    End Sub
End Class
