''' <summary>
''' Checks the small windows opened from Form1's menu. These are About for each mode, the system
''' information before and after a connection, and feedback, both sent to the local FTP server and
''' refused when empty or unreachable. It also checks that a colour is applied to every window and
''' kept for the next start.
''' </summary>
Public Class FormsTests

    <Fact>
    Public Sub About_NamesTheProgramForTheModeAndItsVersion()
        ' Nothing runs the viewer mode and "-c" runs the configurator; both modes expect version
        ' 2.41.
        For Each mode In {Nothing, "-c"}
            Using p As New Program(mode)
                p.Ui(Sub() p.Form1.AboutToolStripMenuItem.PerformClick())
                p.Ui(Sub()
                         Dim about = Forms.FormAbout
                         Assert.True(about.Visible)
                         Assert.Equal(If(mode Is Nothing, "BRAVATRA-1a/BRAVATRA-2b Viewer", "BRAVATRA-2b Configurator"), about.LabelName.Text)
                         Assert.Equal("Version 2.41", about.LabelVersion.Text)
                         about.ButtonClose.PerformClick()
                         ' Close disposes a form that was shown modelessly.
                         Assert.True(about.IsDisposed)
                     End Sub)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Systeminfo_EmptyBeforeAConnection_ThenShowsItAndTheMemory()
        Using p As New Program()
            p.Ui(Sub() p.Form1.ToolStripMenuItem1.PerformClick())
            Assert.Equal("", p.Ui(Function() Forms.FormInfo.LabelPortName.Text))
            p.Ui(Sub() Forms.FormInfo.Close())
            p.Connect()
            ' Form1.BID is set from the board's answer, so this wait marks the connection as
            ' ready.
            p.WaitFor(Function() p.Form1.BID = "BRAVATRA-2a")
            p.Ui(Sub() p.Form1.ToolStripMenuItem1.PerformClick())
            p.Ui(Sub()
                     Dim info = Forms.FormInfo
                     Assert.Equal({Program.Port, "115200", "8", "1", "None", "BRAVATRA-2a"},
                                  {info.LabelPortName.Text, info.LabelBaudrate.Text, info.LabelDataBits.Text, info.LabelStoppBits.Text,
                                   info.LabelParity.Text, info.LabelBID.Text})
                     ' The decimal separator follows the culture, hence [.,].
                     Assert.Matches("^\d+[.,]\d\d GB$", info.LabelTotalRAM.Text)
                     Assert.Matches("^\d+[.,]\d\d GB$", info.LabelAvailableRAM.Text)
                     Assert.NotEqual("0.00 GB", info.LabelTotalRAM.Text)
                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Feedback_AppendsEachTextToTheFileOnTheFtpServer()
        ' A local FTP server on port 2121 serves the feedback file during the test.
        MySettings.Default("FtpURL") = "ftp://127.0.0.1:2121/BRAVATRA.txt"
        Using p As New Program()
            ' There are two rounds, so the second upload must keep the first entry.
            For Each feedback In {"first feedback", "second feedback"}
                p.Ui(Sub()
                         p.Form1.FeedbackToolStripMenuItem.PerformClick()
                         Forms.FormFeedback.TextBox1.Text = feedback
                     End Sub)
                p.Post(Sub() Forms.FormFeedback.ButtonSend.PerformClick())
                Assert.Equal("Feedback: Thank you for your feedback", p.Dialog())
                ' The box is cleared only after a successful upload, so the next round starts from
                ' a file that holds the first entry.
                p.WaitFor(Function() Forms.FormFeedback.TextBox1.Text = "")
            Next
        End Using
        Dim sent = File.ReadAllText(Path.Combine(Program.Stubs, "ftp", "BRAVATRA.txt"))
        ' Entries are joined by vbCrLf, so the second follows the first on the next line.
        Assert.Matches("Version: 2\.41 StartUp@ .* Feedback: first feedback\r\nVersion: 2\.41 StartUp@ .* Feedback: second feedback", sent)
    End Sub

    <Fact>
    Public Sub Feedback_EmptyTextOrUnreachableServer_SaysSo()
        Using p As New Program()
            p.Ui(Sub() p.Form1.FeedbackToolStripMenuItem.PerformClick())
            p.Post(Sub() Forms.FormFeedback.ButtonSend.PerformClick())
            Assert.Equal("Feedback: Please enter your feedback", p.Dialog())
            ' No server is expected at port 9, so the download fails and the send reports it.
            MySettings.Default("FtpURL") = "ftp://127.0.0.1:9/BRAVATRA.txt"
            p.Post(Sub()
                       Forms.FormFeedback.TextBox1.Text = "lost"
                       Forms.FormFeedback.ButtonSend.PerformClick()
                   End Sub)
            Assert.StartsWith("Feedback: Feedback could not be sent", p.Dialog())
        End Using
    End Sub

    <Fact>
    Public Sub Color_AppliedToAllWindows_StoredAndAppliedAtTheNextStart()
        ' The colour is compared as an ARGB integer, as ToArgb gives it.
        Dim teal = Color.FromArgb(255, 0, 128, 128).ToArgb()
        Dim config As String
        Using p As New Program()
            p.Ui(Sub() p.Form1.ColorDialog1.Color = Color.FromArgb(teal))
            ' This is posted because the colour dialog is modal; the wait below clicks its OK
            ' button.
            p.Post(Sub() p.Form1.ColorToolStripMenuItem.PerformClick())
            p.WaitFor(Function()                                        ' the colour dialog: OK
                          For Each f As Form In System.Windows.Forms.Application.OpenForms
                              For Each ok In f.Controls.OfType(Of Button)().Where(Function(b) b.Text = "OK")
                                  ok.PerformClick()
                                  Return True
                              Next
                          Next
                          Return False
                      End Function)
            p.WaitFor(Function() p.Form1.BackColor.ToArgb() = teal)
            p.Ui(Sub()
                     ' Each of these default instances must carry the colour.
                     For Each f As Form In {Forms.Form2, Forms.Form3, Forms.Form5, Forms.FormAbout, Forms.FormFeedback, Forms.FormInfo}
                         Assert.Equal(teal, f.BackColor.ToArgb())
                     Next
                 End Sub)
            ' colour.mg holds the colour as the decimal text of its ARGB value.
            Assert.Equal(CStr(teal), File.ReadAllText(Path.Combine(p.LocalPath, "colour.mg")))
            config = p.Config
        End Using
        Using p As New Program(config:=config)
            Assert.Equal(teal, p.Ui(Function() p.Form1.BackColor.ToArgb()))
            ' Form5 is created anew in the second run, so its colour comes from the stored file.
            Assert.Equal(teal, p.Ui(Function() Forms.Form5.BackColor.ToArgb()))
        End Using
    End Sub
End Class
