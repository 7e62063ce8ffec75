''' <summary>
''' Tests the update feature against files kept under Program.Stubs. Offer writes version.txt and a
''' matching setup, and each test that raises the offer to 242 restores 241 in Finally so later
''' tests see no newer version. The tests cover a menu-driven download and its failure, the no-newer
''' and unreachable-server messages, the silent timed check, the -u process run, and opening the
''' updates folder. Values changed through MySettings.Default are shared by every test, so each is
''' put back in Finally.
''' </summary>
Public Class UpdateTests

    Private Shared ReadOnly Server As String = Path.Combine(Program.Stubs, "www", "projects", "BRAVATRA-2a")

    ' The update server stand-in (HTTPS only) offers this version, with a setup for it.
    Private Shared Sub Offer(version As Integer)
        File.WriteAllText(Path.Combine(Server, "version.txt"), version & vbLf)
        ' New Byte(199999) holds 200000 zero bytes, the exact length the download test checks.
        File.WriteAllBytes(Path.Combine(Server, "updates", "Setup" & version & ".exe"), New Byte(199999) {})
    End Sub

    <Fact>
    Public Sub SearchForUpdates_NewerVersion_DownloadsTheSetupWithProgress()
        Offer(242)
        Try
            Using p As New Program()
                p.Ui(Sub() p.Form1.SearchForUpdatesToolStripMenuItem.PerformClick())
                p.WaitFor(Function() Forms.FormUpdate.Visible AndAlso Forms.FormUpdate.Label1.Text = "Download complete", 20)
                Assert.Equal(200000, New FileInfo(Path.Combine(p.LocalPath, "updates", "Setup242.exe")).Length)
            End Using
            ' version.txt still names 242 after this delete, so the second click must end on
            ' Download failed rather than Download complete.
            File.Delete(Path.Combine(Server, "updates", "Setup242.exe"))       ' version offered, its setup not there
            Using p As New Program()
                p.Ui(Sub() p.Form1.SearchForUpdatesToolStripMenuItem.PerformClick())
                p.WaitFor(Function() Forms.FormUpdate.Visible AndAlso Forms.FormUpdate.Label1.Text = "Download failed", 20)
            End Using
        Finally
            Offer(241)
        End Try
    End Sub

    <Fact>
    Public Sub SearchForUpdates_SameVersionOrNoServer_TellsTheUser()
        Using p As New Program()
            p.Ui(Sub() p.Form1.SearchForUpdatesToolStripMenuItem.PerformClick())
            Assert.Equal("Update: No newer version available.", p.Dialog())
        End Using
        Dim url = MySettings.Default.UpdateURL
        ' This loopback URL on port 9 is expected to refuse connections, which drives the
        ' unreachable-server branch; StartsWith allows for text added after the message.
        MySettings.Default("UpdateURL") = "http://127.0.0.1:9/version.txt"
        Try
            Using p As New Program()
                p.Ui(Sub() p.Form1.SearchForUpdatesToolStripMenuItem.PerformClick())
                Assert.StartsWith("Update: The update server cannot be reached.", p.Dialog())
            End Using
        Finally
            MySettings.Default("UpdateURL") = url
        End Try
    End Sub

    <Fact>
    Public Sub AutoUpdate_TimedCheckWithNothingNew_IsSilent()
        Dim log = Path.Combine(Program.Stubs, "https.log")
        ' Counts version.txt requests in the HTTPS log, so a count above the one taken beforehand
        ' proves the timed check ran; the one second sleep then gives any dialog time to appear
        ' before the check that none did.
        Dim checks = Function() File.ReadAllLines(log).Count(Function(line) line.Contains("version.txt"))
        Dim before = checks()
        MySettings.Default.UpdateDelay = 100
        Try
            Using p As New Program(autoUpdate:=True)
                p.WaitFor(Function() checks() > before)
                Threading.Thread.Sleep(1000)
                Assert.False(p.Ui(Function() System.Windows.Forms.Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType().Name = "MessageBoxForm")))
            End Using
        Finally
            MySettings.Default.UpdateDelay = 5000
        End Try
    End Sub

    <Fact>
    Public Sub UpdateOnly_EndsByItself_AfterDownloadingANewerVersion()
        Dim config = Program.NewConfig()
        Dim updates = Directory.CreateDirectory(Path.Combine(config, "meltavan", "BRAVATRA Configurator", "updates")).FullName
        ' The first -u run finds nothing newer and must still exit within 30 seconds; the second,
        ' after Offer(242), must exit too and leave Setup242.exe in that config's updates folder.
        Using run = StartTests.Start("-u", config)
            Assert.True(run.WaitForExit(30000))
        End Using
        Offer(242)
        Try
            Using run = StartTests.Start("-u", config)
                Assert.True(run.WaitForExit(30000))
            End Using
            Assert.True(File.Exists(Path.Combine(updates, "Setup242.exe")))
        Finally
            Offer(241)
        End Try
    End Sub

    <Fact>
    Public Sub OpenUpdateFolder_ShowsTheUpdatesFolderInExplorer()
        Using p As New Program()
            Dim updates = Path.Combine(p.LocalPath, "updates")
            File.WriteAllText(Path.Combine(updates, "Setup240.exe"), "")
            p.Ui(Sub() p.Form1.OpenUpdateFolderToolStripMenuItem.PerformClick())
            Dim log = Path.Combine(Program.Stubs, "explorer.log")
            p.WaitFor(Function() File.Exists(log) AndAlso File.ReadAllText(log).Contains("explorer: " & updates) AndAlso
                                 File.ReadAllText(log).Contains("Setup240.exe"))
        End Using
    End Sub
End Class
