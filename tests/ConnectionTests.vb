' Drives the viewer through the connection path as a user would: search the ports, open one, read
' the board's data into Form2, refresh it, move between Form1, Form2 and the tray, and end the
' program. Failures to open a port, a board of the older type and the picture show timer are
' checked too.
Imports System.Reflection

Public Class ConnectionTests

    <Fact>
    Public Sub OpenConnection_ShowsBoardDataInForm2_GetDataFollowsTheBoard_ClosingEnds()
        Using p As New Program()
            ' The search must list the pty end that the board program listens on.
            p.Ui(Sub() p.Form1.Button3.PerformClick())                  ' Research ports
            Assert.Contains(Program.Port, p.Ui(Function() p.Form1.ComboBoxComPort.Items.Cast(Of String)().ToList()))
            p.Connect()
            ' Waits until the board's answer has reached Form2's labels before reading them.
            p.WaitFor(Function() Forms.Form2.LabelCharging.Text = "enabled")
            p.Ui(Sub()
                     Dim f2 = Forms.Form2
                     Assert.True(p.Form1.SerialPort1.IsOpen)
                     Assert.False(p.Form1.Visible)
                     Assert.True(f2.Visible)
                     Assert.Equal("BRAVATRA-2b Configurator / Viewer v2.41", f2.Text)
                     Assert.Equal("Online", f2.LabelStatus.Text)
                     ' The board program gives its date from the clock, so today's date is
                     ' expected.
                     Assert.Equal(Now.ToString("dd.MM.yyyy"), f2.LabelTime.Text)
                     Assert.Matches("^\d\d:\d\d:\d\d$", f2.LabelClock.Text)
                     Assert.Equal("23.5°C", f2.LabelTempValue.Text)
                     Assert.Equal("2.90", f2.LabelFirmware.Text)
                     Assert.Equal("120 mW", f2.Label8.Text)
                     Assert.Equal("3.02 V", f2.Label10.Text)
                     Assert.Equal("12.1 V", f2.LabelBattVoltage.Text)
                     Assert.Equal("435mA", f2.LabelChargeCurrent.Text)
                     Assert.Equal("Switched on", f2.LabelCurrentState.Text)
                     Assert.Equal("18:00", f2.LabelNextAction.Text)
                     Assert.False(f2.LabelSwitching.Visible)
                 End Sub)

            ' The board rereads its state file at each request, so changing the temperature here
            ' shows in the answer to the next Get Data.
            File.WriteAllText(Path.Combine(Program.Stubs, "board.state"), Program.Board2b.Replace("$4=23.5", "$4=31.0"))
            p.Ui(Sub() Forms.Form2.ButtonGetData.PerformClick())
            p.WaitFor(Function() Forms.Form2.LabelTempValue.Text = "31.0°C")

            ' This is posted, not waited for, because closing Form2 ends the program. Ended then
            ' waits for the message loop to end and checks that the port was closed.
            p.Post(Sub() Forms.Form2.Close())
            Assert.True(p.Ended())
        End Using
    End Sub

    <Fact>
    Public Sub OpenConnection_WithoutBaudrateOrWithAPortThatCannotOpen_Warns()
        Using p As New Program()
            ' This is posted because the warning is a modal message box, which would hold a
            ' waiting Ui call until Dialog closes it.
            p.Post(Sub()
                       p.Form1.ComboBoxComPort.SelectedItem = Program.Port
                       p.Form1.Button1.PerformClick()
                   End Sub)
            Assert.Equal("Warning!: Please select baudrate", p.Dialog())

            p.Ui(Sub() p.Form1.ComboBoxComPort.Items.Add("/dev/ttyUSB7"))    ' listed, then unplugged
            p.Post(Sub()
                       p.Form1.ComboBoxComPort.SelectedItem = "/dev/ttyUSB7"
                       p.Form1.ComboBoxBaudRate.SelectedItem = "115200"
                       p.Form1.Button1.PerformClick()
                   End Sub)
            Assert.StartsWith("Attention: Could Not open selected serial port!", p.Dialog())
            Assert.True(p.Ui(Function() p.Form1.Visible AndAlso Not p.Form1.SerialPort1.IsOpen))
        End Using
    End Sub

    <Fact>
    Public Sub RememberPortAndBaudrate_PreselectedAtNextStart_DeleteComPortForgets()
        Dim config As String
        Using p As New Program()
            p.Ui(Sub()
                     p.Form1.CheckBox1.Checked = True
                     p.Form1.CheckBox2.Checked = True
                 End Sub)
            ' 9600 differs from the usual 115200, so the next start proves that the stored value
            ' is used.
            p.Connect("9600")
            p.WaitFor(Function() Forms.Form2.Visible)
            config = p.Config
        End Using
        ' This run uses the same config folder as the first one, so the files written there are
        ' read at this start.
        Using p As New Program(config:=config)
            Assert.Equal(Program.Port, p.Ui(Function() p.Form1.ComboBoxComPort.Text))
            Assert.Equal("9600", p.Ui(Function() p.Form1.ComboBoxBaudRate.Text))
            p.Ui(Sub() p.Form1.Button2.PerformClick())
            ' Delete COM port removes the stored port file port.mg from the run's local folder.
            Assert.False(File.Exists(Path.Combine(p.LocalPath, "port.mg")))
        End Using
    End Sub

    <Fact>
    Public Sub Form2_TrayMinimizeRestore_AltRBackToForm1_ExitFromTray()
        Using p As New Program()
            p.Connect()
            p.WaitFor(Function() Forms.Form2.LabelCharging.Text = "enabled")
            Threading.Thread.Sleep(500)                                 ' the window manager has put it up
            ' Form2's Resize handler hides a minimized Form2 in the tray.
            p.Ui(Sub() Forms.Form2.WindowState = FormWindowState.Minimized)
            p.WaitFor(Function() Not Forms.Form2.Visible)
            p.Ui(Sub() Forms.Form2.ToolStripRestore.PerformClick())
            Assert.True(p.Ui(Function() Forms.Form2.Visible))

            ' The key handler is called through reflection with Alt+R, because no real key press
            ' reaches the window.
            p.Ui(Sub() GetType(Form2).GetMethod("Form2_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Forms.Form2, {Forms.Form2, New KeyEventArgs(Keys.Alt Or Keys.R)}))
            Assert.True(p.Ui(Function() p.Form1.Visible AndAlso Not Forms.Form2.Visible))

            ' Exit from the tray menu must end the whole program, with the port closed.
            p.Post(Sub() Forms.Form2.ToolStripExit.PerformClick())
            Assert.True(p.Ended())
        End Using
    End Sub

    <Fact>
    Public Sub Board1a_ShowsNotSupported_AndIsPolledWithAdc()
        ' The 1a state differs in its BID and lacks the #5, CC and CE lines.
        Using p As New Program(board:=Program.Board1a)
            p.Connect()
            p.WaitFor(Function() Forms.Form2.Text = "BRAVATRA-1a Configurator / Viewer v2.41")
            p.WaitFor(Function() Forms.Form2.Label8.Text = "120 mA")
            p.Ui(Sub()
                     Assert.Equal("not supported", Forms.Form2.LabelCharging.Text)
                     Assert.Equal("not supported", Forms.Form2.LabelBattVoltage.Text)
                     Assert.Equal("not supported", Forms.Form2.LabelChargeCurrent.Text)
                     Assert.Equal("Current", Forms.Form2.Label6.Text)
                 End Sub)
            File.WriteAllText(Path.Combine(Program.Stubs, "board.state"), Program.Board1a.Replace("%1=120", "%1=150"))
            ' Eight seconds leaves room for one 5 s polling round plus the answer.
            p.WaitFor(Function() Forms.Form2.Label8.Text = "150 mA", 8)      ' &ADC every 5 s
        End Using
    End Sub

    <Fact>
    Public Sub PictureShow_CyclesTheImages_DisableDiashowHoldsIt()
        Using p As New Program()
            p.Ui(Sub()
                     Dim f2 = Forms.Form2
                     ' Calls the timer's handler directly, so each call is one step of the picture
                     ' show without waiting for the timer.
                     Dim tick = Sub() GetType(Form2).GetMethod("Timer1_Tick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f2, {f2.Timer1, EventArgs.Empty})
                     tick()
                     Dim shown = f2.PictureBox1.Image
                     tick()
                     Assert.NotSame(shown, f2.PictureBox1.Image)
                     f2.CheckBox1.Checked = True
                     shown = f2.PictureBox1.Image
                     tick()
                     Assert.Same(shown, f2.PictureBox1.Image)
                 End Sub)
        End Using
    End Sub
End Class
