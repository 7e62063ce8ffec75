''' <summary>
''' Launches the built assembly as a separate process under mono, with XDG_CONFIG_HOME pointed at a
''' fresh config root, and checks that a run without arguments writes its working files there.
''' UpdateTests also calls Start, passing -u, and whoever calls Start owns the returned Process and
''' must kill it or wait for it to exit.
''' </summary>
Public Class StartTests

    ' Runs ObmeVia.exe through its real start (MyApplication, Form1) until its working files stand.
    Public Shared Function Start(arguments As String, config As String) As Process
        Dim info As New ProcessStartInfo("mono", """" & GetType(Form1).Assembly.Location & """ " & arguments) With {.UseShellExecute = False}
        info.EnvironmentVariables("XDG_CONFIG_HOME") = config
        Return Process.Start(info)
    End Function

    <Fact>
    Public Sub Start_ViewerMode_CreatesWorkingFiles()
        Dim config = Program.NewConfig()
        Dim local = Path.Combine(config, "meltavan", "BRAVATRA Configurator")
        Using program = Start("", config)
            Dim deadline = DateTime.Now.AddSeconds(30)
            ' bdrate.mg is polled as the sign that start-up has written its files; the 30 second
            ' deadline bounds the wait, and HasExited then shows the program was still running.
            Do Until File.Exists(Path.Combine(local, "bdrate.mg")) OrElse DateTime.Now > deadline
                Threading.Thread.Sleep(200)
            Loop
            Assert.False(program.HasExited)
            program.Kill()
        End Using
        Assert.True(Directory.Exists(Path.Combine(local, "updates")))
        Assert.Equal("0", File.ReadAllText(Path.Combine(local, "port.mg")))
        Assert.Equal("0", File.ReadAllText(Path.Combine(local, "bdrate.mg")))
    End Sub
End Class
