' Main window of a serial-port configurator and viewer. Start-up flags choose one of four modes:
' update-only, debug, baud-locked viewer or normal. Form1_Load restores the remembered port, baud
' rate and colour from small files, and Button1_Click opens SerialPort1 and hands over to Form2 or
' FormDebug. Each line from the board arrives in SerialPort1_DataReceived on a worker thread. It
' is passed to the UI thread and dispatched by its tag prefix in ReceivedText, which fills labels
' on Form2, Form3 and Form5. Update checks, download progress, a usage log upload and colour
' persistence make up the rest.
Imports System.Threading
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets
Imports System.Net.NetworkInformation


Public Class Form1

    Private Pos As Integer  '   Position of Progressbar
    Private Speed As Integer    '   Timerspeed for moving progressbar
    Private SearchChar As String = "#"  '   Search character for command isolation
    Private BID_boolean As Boolean = False  '   Boolean for board identification | False  -> BRAVATRA-2a | True  -> BRAVATRA-2b  
    ''' <summary>
    ''' Version held as digits without a dot; the two fields below turn it into display text.
    ''' </summary>
    Private LocalVersion As String = "241"
    ''' <summary>
    ''' The string "241" divided by 100 gives the Double 2.41, which is stored as text in the
    ''' current culture, so a comma culture yields "2,41".
    ''' </summary>
    Private LocalVersionD As String = LocalVersion / 100
    ''' <summary>
    ''' Swaps a culture comma for a dot so the version always reads like "2.41" in window titles.
    ''' </summary>
    Public LocalVersionS As String = LocalVersionD.Replace(",", ".")
    Private LocalVersionViewer As String = "241"
    ''' <summary>
    ''' Same conversion as LocalVersionD, applied to the viewer version that Form2's title uses.
    ''' </summary>
    Private LocalVersionViewerD As String = LocalVersionViewer / 100
    Public LocalVersionViewerS As String = LocalVersionViewerD.Replace(",", ".")
    Private BufferString As String
    Private OLdString As String
    Private UpdateAvailable As Boolean = False
    Private DebugMode As Boolean 
    ''' <summary>
    ''' Takes the first IPv4 address of this machine's host entry, and it is computed when the form
    ''' is constructed. If there is no IPv4 address, Array.Find returns Nothing and the ToString
    ''' call throws during construction.
    ''' </summary>
    Private IP As String = Array.Find(System.Net.Dns.GetHostEntry(Dns.GetHostName).AddressList, Function(a) a.AddressFamily = AddressFamily.InterNetwork).ToString
    ''' <summary>
    ''' Start-up stamp made of the date text, a space and the time as HHmmss digits; 09:05:07 gives
    ''' "090507". FTP_Upload appends it to the remote log.
    ''' </summary>
    Public StartUp As String = Format(DateTime.Now.Date) + " " + Format(DateTime.Now.Hour, "00") + Format(DateTime.Now.Minute, "00") + Format(DateTime.Now.Second, "00")
    ''' <summary>
    ''' Shared client for FTP_Upload; its credentials are set on every upload attempt.
    ''' </summary>
    Public ftp As WebClient = New WebClient()
    ''' <summary>
    ''' Downloads the remote version text in RunUpdate.
    ''' </summary>
    Private WithEvents wc1 As WebClient
    ''' <summary>
    ''' Downloads the setup file asynchronously; its progress and completion events drive
    ''' FormUpdate.
    ''' </summary>
    Public WithEvents wc2 As WebClient
    ''' <summary>
    ''' Its NoUpdateFound and UpdateFound events are both handled by NoUpdateAvailableHandler.
    ''' </summary>
    Private WithEvents _UPDC As UpdateCaller = New UpdateCaller(Me, My.Settings.UpdateURL, True)
    ''' <summary>
    ''' True only in "-u" mode, so that finishing the update check closes the application.
    ''' </summary>
    Private Updater As Boolean
    Private sPort As Array
    Private SerachChar As String
    Private SubstringTime As String
    Private SubstringState As String
    Private SubstringDevice As String
    Private Substring As String
    Private SubstringHour As String
    Private SubstringMinute As String
    ''' <summary>
    ''' These public settings are copied from the combo boxes when the port opens in Button1_Click.
    ''' </summary>
    Public Baudrate As Integer
    Public Parity As Integer
    Public StoppBits As Integer
    Public DataBits As Integer
    Public PortName As String
    ''' <summary>
    ''' Board name text set by the BID reply in ReceivedText.
    ''' </summary>
    Public BID As String
    ''' <summary>
    ''' Last online state parsed from "+0" or "$1" lines, where 0 means offline and 1 means online;
    ''' it chooses the status colour.
    ''' </summary>
    Dim Status As Integer
    ''' <summary>
    ''' Set to 1 by a "$1" line; at the end of ReceivedText it shows the "Update complete" message
    ''' and is reset to 0.
    ''' </summary>
    Dim Progress As Integer = 0
    ''' <summary>
    ''' Parsed from a "%5" line as a 16-bit value and shown in hex on Form5.
    ''' </summary>
    Dim ID As Integer
    ''' <summary>
    ''' Firmware number parsed from a "#3" line and passed to Form3.Firmware.
    ''' </summary>
    Dim FW As Integer
    ''' <summary>
    ''' Per-user folder holding the updates directory and the port.mg, bdrate.mg, colour.mg and
    ''' updatecomplete marker files.
    ''' </summary>
    Dim LocalPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\meltavan\BRAVATRA Configurator"
    Private Setuppath As String
    ''' <summary>
    ''' Element 0 is the program path, which matches none of the flags tested in Form1_Load.
    ''' </summary>
    Dim params() As String = Environment.GetCommandLineArgs()
    ''' <summary>
    ''' Saved ComboBoxComPort index read from port.mg as text; "0" means that no port is remembered.
    ''' </summary>
    Private RememberedPort As String
    ''' <summary>
    ''' Saved ComboBoxBaudRate index read from bdrate.mg; "0" means that no baud rate is remembered.
    ''' </summary>
    Private RememberedBaudrate As String
    ''' <summary>
    ''' Loaded from colour.mg; stays at its default value when that file is missing.
    ''' </summary>
    Private Colour As Color
    ''' <summary>
    ''' Public copy of LocalPath for other forms.
    ''' </summary>
    Public LPath As String = LocalPath
    Public Para As String

    'BRAVATRA vriables
    Dim avRamGB As Double
    Dim tRamGB As Double
    Dim tRAM As Double
    Dim avRAM As Double

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each recognised flag overwrites Para, so with several flags the last one on the command
        ' line wins; "-x -d -b" ends as "-b".
        For Each s As String In params
            If s = "-c" Then
                Para = "-c"
            ElseIf s = "-d" Then
                Para = "-d"
            ElseIf s = "-u" Then
                Para = "-u"
            ElseIf s = "-b" Then
                Para = "-b"
            End If
        Next

        If Para = "-b" Then
            ComboBoxBaudRate.Enabled = False
        End If

        ' Every mode except "-c", including "-u", "-d" and no flag at all, switches the icon and
        ' title to the viewer variant.
        If Para <> "-c" Then
            Me.Icon = My.Resources.Droideka
            Me.Text = "BRAVATRA-1a/BRAVATRA-2b Viewer"
        End If

        If Para = "-d" Then
            DebugMode = True
            Me.Text = "BRAVATRA-1a/BRAVATRA-2B Debugger"
        End If

        '----------------------------------------------------------------------------------------
        'UPD 2.41 NEW OPTION: UPDATE ONLY
        If Para = "-u" Then
            ' In update-only mode the window is minimised and hidden, and setting Updater lets
            ' NoUpdateAvailableHandler exit once the check reports either result.
            WindowState = FormWindowState.Minimized
            Hide()
            _UPDC.Check4UpdateAsync(My.Settings.UpdateDelay)
            Me.Updater = True
        End If

        '------------------------------------------------------------------------------------------
        'Check for update files
        If Para <> "-u" Then
            If Not My.Computer.FileSystem.DirectoryExists(LocalPath + "/updates") Then
                My.Computer.FileSystem.CreateDirectory(LocalPath + "/updates")
            End If

            '-------------------Create working file for port memory
            If Not My.Computer.FileSystem.FileExists(LocalPath + "/port.mg") Then
                ' A missing memory file is seeded with "0", so the read just below always finds
                ' text.
                My.Computer.FileSystem.WriteAllText(LocalPath + "/port.mg", Convert.ToString(0), False)
            End If
            '---------------Starting value
            If My.Computer.FileSystem.FileExists(LocalPath + "/port.mg") Then
                RememberedPort = My.Computer.FileSystem.ReadAllText(LocalPath + "/port.mg")
            End If
            '-------------------Create working file for Baudrate memory
            If Not My.Computer.FileSystem.FileExists(LocalPath + "/bdrate.mg") Then
                My.Computer.FileSystem.WriteAllText(LocalPath + "/bdrate.mg", Convert.ToString(0), False)
            End If
            '---------------Starting value
            If My.Computer.FileSystem.FileExists(LocalPath + "/bdrate.mg") Then
                RememberedBaudrate = My.Computer.FileSystem.ReadAllText(LocalPath + "/bdrate.mg")
            End If
            '----------------------Colour
            If My.Computer.FileSystem.FileExists(LocalPath + "/colour.mg") Then
                ' The file stores ToArgb as decimal text, which VB converts to the Integer that
                ' FromArgb expects; for example, "-1" restores opaque white.
                Colour = Color.FromArgb(My.Computer.FileSystem.ReadAllText(LocalPath + "/colour.mg"))
            End If


            ' The same colour is pushed to each secondary form, so they match the colour last
            ' picked in ColorToolStripMenuItem_Click.
            BackColor = Colour
            Form2.BackColor = Colour
            Form3.BackColor = Colour
            Form5.BackColor = Colour
            FormAbout.BackColor = Colour
            FormFeedback.BackColor = Colour
            FormInfo.BackColor = Colour

            'Check for update
            If My.Settings.AutoUpdate Then
                _UPDC.Check4UpdateAsync(My.Settings.UpdateDelay)
            End If

            ' SearchComPorts needs RememberedPort, so it must run after port.mg has been read.
            SearchComPorts()
            ComboBoxBits.SelectedIndex = 1
            ComboBoxStop.SelectedIndex = 0
            Button2.Text = "Delete COM-port"
            Label4.Text = "Serialport closed"
            Label4.BackColor = Color.IndianRed
            Try
                ' The string is compared numerically, so "0" skips the restore. An index outside
                ' the list, or text that is not a number, throws, and the empty Catch leaves the
                ' designer default selected.
                If RememberedBaudrate <> 0 Then
                    ComboBoxBaudRate.SelectedIndex = RememberedBaudrate
                End If
            Catch excp As Exception

            End Try

            'Starting value
            RichTextBox1.Visible = False

        End If
    End Sub

    Private Sub NoUpdateAvailableHandler() Handles _UPDC.NoUpdateFound, _UPDC.UpdateFound
        ' Handles both results of the check, but exits only in "-u" mode; in normal mode the
        ' window stays open.
        If (Updater) Then Application.Exit()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only one open port is allowed; a second click while the port is open just warns the
        ' user.
        If SerialPort1.IsOpen = True Then
            MsgBox("Attention" + vbCrLf + "A serialport Is already open!", MsgBoxStyle.Critical, "Warning!")
            Exit Sub
        End If

        SerialPort1.PortName = ComboBoxComPort.Text
        PortName = ComboBoxComPort.Text

        If ComboBoxBaudRate.Text = "" Then
            MsgBox("Please select baudrate", MsgBoxStyle.Critical, "Warning!")
            Exit Sub
        End If

        ' The text is converted to numbers, so an empty or non-numeric stop-bits or data-bits
        ' entry throws here, before the port is opened.
        SerialPort1.BaudRate = Convert.ToInt32(ComboBoxBaudRate.Text)
        SerialPort1.StopBits = Convert.ToInt32(ComboBoxStop.Text)
        SerialPort1.DataBits = Convert.ToInt32(ComboBoxBits.Text)
        Baudrate = Convert.ToInt32(ComboBoxBaudRate.Text)
        StoppBits = Convert.ToInt32(ComboBoxStop.Text)
        DataBits = Convert.ToInt32(ComboBoxBits.Text)

        If CheckBox1.Checked Then
            ' Stores the list index rather than the port name, so the same index picks a different
            ' port if the sorted port list changes.
            My.Computer.FileSystem.WriteAllText(LocalPath + "/port.mg", Convert.ToString(ComboBoxComPort.SelectedIndex), False)
        End If

        If CheckBox2.Checked Then
            My.Computer.FileSystem.WriteAllText(LocalPath + "/bdrate.mg", Convert.ToString(ComboBoxBaudRate.SelectedIndex), False)
        End If

        Try
            SerialPort1.Open()
            Label4.Text = "Serialport open"
            Label4.BackColor = Color.ForestGreen
            ' Requests board identification first; the "BID" reply in ReceivedText sets the window
            ' titles, the groups and the unit used for "%1" readings.
            SerialPort1.Write("&BID" + vbCrLf)

            ' The debug mode shows the raw-line debugger instead of the normal viewer, and this
            ' form is hidden but stays loaded so its port and handlers keep working.
            If Not DebugMode Then
                Form2.Show()
                Me.Hide()
            Else
                FormDebug.Show()
                Me.Hide()
            End If
        Catch excp As Exception
            MsgBox("Could Not open selected serial port!" + vbCrLf + vbCrLf + "Port Is blocked by another application or timed out." + vbCrLf + "Please try again", MsgBoxStyle.Exclamation, "Attention")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If My.Computer.FileSystem.FileExists(LocalPath + "/port.mg") Then
            ' Deleting the file makes Form1_Load recreate it with "0" on the next start, so no
            ' port is restored.
            My.Computer.FileSystem.DeleteFile(LocalPath + "/port.mg")
        End If
        CheckBox1.Checked = False
        ' Clears and refills the port list through Button3_Click.
        Button3.PerformClick()
    End Sub

    ''' <summary>
    ''' SerialPort raises this event on a worker thread, so UI work has to be marshalled onto the
    ''' form's thread. ReadLine blocks until a full line arrives, and any read failure is swallowed.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        'Checking Debugger
        If DebugMode Then
            Try
                ' ReceivedTextDebug marshals itself onto the UI thread, so it is called directly
                ' here.
                ReceivedTextDebug(SerialPort1.ReadLine())
            Catch excp As Exception
            
            End Try
        Else
            Try
                ' Invoke runs ReceivedText synchronously on the UI thread, so this worker does not
                ' read the next line until the current one has been applied to the labels.
                Invoke(New SetTextCallback(AddressOf ReceivedText), New String() {SerialPort1.ReadLine()})
            Catch excp As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Parses one device line. Tags are tested with Contains rather than StartsWith and the
    ''' branches do not exclude each other, so a line can match more than one tag. Most payloads are
    ''' everything after the first three characters; for "$0 12:30" that gives "12:30". Each branch
    ''' has its own empty Catch, so a short or malformed line leaves its labels unchanged. Flag
    ''' payloads are tested digit by digit in order, so with "10" the later "1" test wins.
    ''' </summary>
    Private Sub ReceivedText(ByVal text As String)
        If Not text.Length = 0 Then
            ' Debug lines go to ReceivedTextDebug, so this method ignores them.
            If DebugMode Then
            Else

                '!!!ADC-Section!!!
                If text.Contains("+0") Then
                    Try
                        ' A "+0" payload sets only the state text and Status, and it sets the
                        ' green colour only when the state is online.
                        SubstringState = text.Substring(3)
                        If SubstringState.Contains("0") Then
                            Status = 0
                            Form2.LabelStatus.Text = "Offline"
                        End If
                        If SubstringState.Contains("1") Then
                            Status = 1
                            Form2.LabelStatus.Text = "Online"
                            Form2.LabelStatus.ForeColor = Color.DarkGreen
                        End If
                    Catch excp As Exception

                    End Try

                End If

                If text.Contains("$0") Then
                    Try
                        SubstringTime = text.Substring(3)
                        Form2.LabelTime.Text = SubstringTime
                    Catch excp As Exception

                    End Try

                End If
                If text.Contains("$1") Then
                    Try
                        SubstringState = text.Substring(3)
                        Form2.LabelStatus.Text = SubstringState
                        If SubstringState.Contains("0") Then
                            Status = 0
                            Form2.LabelStatus.Text = "Offline"
                        End If
                        If SubstringState.Contains("1") Then
                            Status = 1
                            Form2.LabelStatus.Text = "Online"
                        End If
                        If Status = 0 Then
                            Form2.LabelStatus.ForeColor = Color.DarkMagenta
                        End If
                        If Status = 1 Then
                            Form2.LabelStatus.ForeColor = Color.DarkGreen
                        End If
                        ' Every "$1" line arms the "Update complete" message that is shown at the
                        ' end of this method.
                        Progress = 1
                    Catch excp As Exception

                    End Try
                End If

                '-----Not supported
                If text.Contains("$2") Then
                    Try
                        SubstringState = text.Substring(3)
                        Form2.LabelNextActionTime.Text = "Weekend: " + SubstringState
                    Catch excp As Exception
                    End Try
                End If

                '-----Not supported
                If text.Contains("$3") Then
                    Try
                        SubstringState = text.Substring(3)
                        Form2.LabelLastActionTime.Text = "Weekend: " + SubstringState
                    Catch excp As Exception

                    End Try
                End If

                '----------------------------------------------------------------------
                'V2.41 - '---Changed data format for temperature (no longer hex)
                If text.Contains("$4") Then
                    Try
                        ' The temperature arrives as plain text and is shown with "°C" added,
                        ' without any conversion.
                        SubstringDevice = text.Substring(3)
                        Form2.LabelTempValue.Text = SubstringDevice + "°C"
                    Catch excp As Exception

                    End Try
                End If

                '-----Not supported
                If text.Contains("$5") Then
                    Try
                        SubstringState = text.Substring(3)
                        Form2.LabelLastReset.Text = SubstringState
                    Catch excp As Exception
                    End Try
                End If

                If text.Contains("$6") Then
                    Try
                        SubstringState = text.Substring(3)
                        Form2.LabelNextAction.Text = SubstringState
                    Catch excp As Exception

                    End Try
                End If

                '-----Not supported
                If text.Contains("$7") Then
                    Try
                        SubstringState = text.Substring(3)
                        Form2.LabelLastAction.Text = SubstringState
                    Catch excp As Exception

                    End Try
                End If

                If text.Contains("$8") Then
                    Try
                        SubstringState = text.Substring(3)
                    Catch excp As Exception

                    End Try
                    If SubstringState.Contains("0") Then
                        Form2.LabelCurrentState.Text = "Switched off"
                        Form2.LabelCurrentState.ForeColor = Color.DimGray
                    End If
                    If SubstringState.Contains("1") Then
                        Form2.LabelCurrentState.Text = "Switched on"
                        Form2.LabelCurrentState.ForeColor = Color.DarkGreen
                    End If
                    If SubstringState.Contains("2") Then
                        Form2.LabelCurrentState.Text = "Error - wrong time information"
                        Form2.LabelCurrentState.ForeColor = Color.DarkRed
                    End If
                End If
                'Firmware
                If text.Contains("$9") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        Form2.LabelFirmware.Text = SubstringDevice
                    Catch excp As Exception

                    End Try
                End If

                '#################Max 62
                If text.Contains(":1") Then
                    Try
                        SubstringHour = text.Substring(3)
                        Form2.LabelClock.Text = SubstringHour
                    Catch excp As Exception
                    End Try
                End If

                '----------------------------------------------------------------------
                'UPD 2.41 --- Changed current data format from HEX to Value 

                '-----------Changed Label depending on the hardware version-------------
                '!!!Reversed - BRAVATRA-2b -> mW / BRAVATRA-2a -> mA
                If text.Contains("%1") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        ' BID_boolean is set only by the "0x67fc" identification reply, so "%1"
                        ' readings that arrive before that reply are labelled mA.
                        If BID_boolean Then
                            Form2.Label8.Text = SubstringDevice & " mW"
                        Else
                            Form2.Label8.Text = SubstringDevice & " mA"
                        End If

                    Catch excp As Exception
                    End Try
                End If

                '-----ADC in mV------------------
                If text.Contains("%2") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        Form2.Label10.Text = SubstringDevice & " V"
                    Catch excp As Exception

                    End Try
                End If

                '--UPD 2.41 Activation of SD Card-----
                'Hex3 to value
                If text.Contains("%3") Then
                    Try
                        SubstringDevice = text.Substring(3)

                        If SubstringDevice.Contains("0") Then
                            Form5.LabelSDCard.Text = "Disabled"
                        End If
                        If SubstringDevice.Contains("1") Then
                            Form5.LabelSDCard.Text = "Enabled"
                        End If
                    Catch excp As Exception
                    End Try
                End If

                '---UPD 2.41 - Bluetooth or USB (Connection interface)
                '--BRAVATRA-1a BID 0x5e46 - BRAVATRA-2a BID 0x67fc

                If text.Contains("%4") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        If SubstringDevice.Contains("0") Then
                            Form3.LabelCInterface.Text = "Bluetooth"
                            Form5.LabelInterface.Text = "Bluetooth"
                            ' Form3.Dev records the interface, where False is the value for "0"
                            ' and True is the value for "1".
                            Form3.Dev = False

                        End If
                        If SubstringDevice.Contains("1") Then
                            Form3.LabelCInterface.Text = "USB"
                            Form5.LabelInterface.Text = "USB"
                            Form3.Dev = True
                        End If
                    Catch excp As Exception
                    End Try
                End If

                '----------------------------------------------------------------------
                '-----UPD 2.42 ID changes from hex to value
                If text.Contains("%5") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        '-------------------------
                        ID = Convert.ToInt16(SubstringDevice)

                        '---------------------------
                        SubstringDevice = Hex(ID)
                        Form5.LabelID.Text = "0x" + SubstringDevice
                    Catch excp As Exception
                    End Try
                End If

                '----BRAVATRA-2b Serial data--------------
                If text.Contains("%6") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        Form5.LabelSerial.Text = SubstringDevice
                    Catch excp As Exception
                    End Try
                End If
                'Temps sensor
                If text.Contains("%7") Then
                    Try
                        SubstringDevice = text.Substring(3)

                        If SubstringDevice.Contains("0") Then
                            Form5.LabelTempSensor.Text = "Disabled"
                        End If
                        If SubstringDevice.Contains("1") Then
                            Form5.LabelTempSensor.Text = "Enabled"
                        End If
                    Catch excp As Exception
                    End Try
                End If
                '------Board revision, switching mode, timer mode, rtc-----------------------
                If text.Contains("%8") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        Form5.LabelBoardRev.Text = SubstringDevice
                    Catch excp As Exception
                    End Try
                End If

                'Switching mode
                If text.Contains("%9") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        If SubstringDevice.Contains("0") Then
                            ' Mode "0" shows the switching notice and hides all four action labels
                            ' on Form2. Mode "1" only hides the notice, so labels hidden earlier
                            ' stay hidden.
                            Form2.LabelSwitching.Visible = True
                            Form3.LabelSwitchingState.Text = "inactive"
                            Form2.LabelLastAction.Visible = False
                            Form2.LabelNextAction.Visible = False
                            Form2.LabelNextActionTime.Visible = False
                            Form2.LabelLastActionTime.Visible = False
                        End If
                        If SubstringDevice.Contains("1") Then
                            Form2.LabelSwitching.Visible = False
                            Form3.LabelSwitchingState.Text = "active"
                        End If
                    Catch excp As Exception
                    End Try
                End If

                '-----updated for values
                '--UPD 2.42 Charge period length
                If text.Contains("#1") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        ' Each code from 0 to 5 selects one fixed charge period length, for
                        ' example "3" gives "50 ms".
                        If SubstringDevice.Contains("0") Then
                            Form3.LabelCPL.Text = "1 ms"
                        End If
                        If SubstringDevice.Contains("1") Then
                            Form3.LabelCPL.Text = "5 ms"
                        End If
                        If SubstringDevice.Contains("2") Then
                            Form3.LabelCPL.Text = "10 ms"
                        End If
                        If SubstringDevice.Contains("3") Then
                            Form3.LabelCPL.Text = "50 ms"
                        End If
                        If SubstringDevice.Contains("4") Then
                            Form3.LabelCPL.Text = "100 ms"
                        End If
                        If SubstringDevice.Contains("5") Then
                            Form3.LabelCPL.Text = "250 ms"
                        End If
                    Catch excp As Exception

                    End Try
                End If
                '--UPD 2.42 Charge polarity
                If text.Contains("#2") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        If SubstringDevice.Contains("0") Then
                            Form3.LabelCP.Text = "Negativ"
                        End If
                        If SubstringDevice.Contains("1") Then
                            Form3.LabelCP.Text = "Positive"
                        End If
                    Catch excp As Exception
                    End Try
                End If


                If text.Contains("#3") Then
                    Try
                        SubstringState = text.Substring(3)
                        ' The value must fit Int16; otherwise the exception is swallowed and
                        ' Form3.Firmware keeps its previous value.
                        FW = Convert.ToInt16(SubstringState)
                        Form3.Firmware = FW
                    Catch excp As Exception
                    End Try

                End If
                '-------UPD 2.42 Summertime
                If text.Contains("#4") Then
                    Try
                        SubstringState = text.Substring(3)
                        ' The code is parsed once per comparison; 0 means winter time, 1 means
                        ' summer time and 2 means deactivated, and any other number leaves the
                        ' label unchanged.
                        If Convert.ToInt16(SubstringState) = 0 Then
                            Form3.LabelSummertime.Text = "Winter Time"
                        End If
                        If Convert.ToInt16(SubstringState) = 1 Then
                            Form3.LabelSummertime.Text = "Summer Time"
                        End If
                        If Convert.ToInt16(SubstringState) = 2 Then
                            Form3.LabelSummertime.Text = "deactivated"
                        End If
                    Catch excp As Exception
                    End Try
                End If
                '-------CC##(Non-upgradeable version and UPD = 2.12)
                If text.Contains("CC") Then
                    Try
                        SubstringState = text.Substring(3)
                        ' Only the exact payload "0" selects the lower current; any other text,
                        ' including a payload with extra characters, shows 435mA.
                        If SubstringState = "0" Then
                            Form2.LabelChargeCurrent.Text = "95mA"
                            Form3.LabelChargeCurrent.Text = "95mA" '---UPD 2.12
                        Else
                            Form2.LabelChargeCurrent.Text = "435mA"
                            Form3.LabelChargeCurrent.Text = "435mA" '---UPD 2.12
                        End If
                    Catch excp As Exception
                    End Try
                End If
                '-------CE##(Non-upgradeable version and UPD = 2.12)

                If text.Contains("CE") Then
                    Try
                        SubstringState = text.Substring(3)
                        If SubstringState = "0" Then
                            Form2.LabelCharging.Text = "disabled"
                            Form3.LabelCharging.Text = "disabled" '---UPD 2.12
                            Form5.LabelCharging.Text = "disabled"
                        Else
                            Form2.LabelCharging.Text = "enabled"
                            Form3.LabelCharging.Text = "enabled" '---UPD 2.12
                            Form5.LabelCharging.Text = "enabled"
                        End If
                    Catch excp As Exception
                    End Try
                End If

                '------RE##(Non-upgradeable version and UPD 2.62-63)
                If text.Contains("RE") Then
                    Try
                        SubstringState = text.Substring(3)
                        If SubstringState = "0" Then
                            Form3.LabelReference.Text = "disabled"

                        Else
                            Form3.LabelReference.Text = "enabled"
                        End If
                    Catch excp As Exception
                    End Try
                End If

                If text.Contains("#5") Then
                    Try
                        SubstringDevice = text.Substring(3)
                        Form2.LabelBattVoltage.Text = SubstringDevice + " V"
                    Catch excp As Exception

                    End Try
                End If

                '-------ADC##(Non-upgradeable version)
                If text.Contains("ADC") Then
                    Try
                        ' The three-letter tags "ADC", "LCD" and "BID" skip four characters
                        ' instead of three.
                        SubstringState = text.Substring(4)
                        If SubstringState = "0" Then
                            Form3.LabelADC.Text = "disabled"
                        Else
                            Form3.LabelADC.Text = "enabled"
                        End If
                    Catch excp As Exception
                    End Try
                End If

                '-------LCD##(Non-upgradeable version)
                If text.Contains("LCD") Then
                    Try
                        SubstringState = text.Substring(4)
                        If SubstringState = "0" Then
                            Form3.LabelLCD.Text = "disabled"

                        Else
                            Form3.LabelLCD.Text = "enabled"
                        End If
                    Catch excp As Exception
                    End Try

                End If

                '--UPD 2.61---
                'Suspend for 2.12-2.62 (BR incorrect display) 
                If text.Contains("BR") Then
                    Try
                        SubstringDevice = text.Substring(3)

                        ' The codes run in reverse order: 2 is the slowest and 0 the fastest baud
                        ' rate, and unknown codes leave the label unchanged.
                        If SubstringDevice = "2" Then
                            Form3.LabelBaudrate.Text = "115200"
                        ElseIf SubstringDevice = "1" Then
                            Form3.LabelBaudrate.Text = "230400"
                        ElseIf SubstringDevice = "0" Then
                            Form3.LabelBaudrate.Text = "460800"
                        End If

                    Catch excp As Exception
                    End Try

                End If

                'Board Identification
                '-------BID added (Firmware=2.41 BRAVATRA Configurator=2.12)
                'Suspend for 2.12-2.42 (New BID)

                If text.Contains("BID") Then


                    Try
                        SubstringDevice = text.Substring(4)

                        'UPD 2.90
                        If SubstringDevice = "0x67fc" Then
                            'Grouping
                            Form3.GroupBox7.Enabled = True
                            Form3.GroupBox8.Enabled = True

                            Form2.Text = "BRAVATRA-2b Configurator / Viewer v" + LocalVersionViewerS
                            Form3.Text = "BRAVATRA-2b Configurator -set data-"

                            BID = "BRAVATRA-2a"
                            BID_boolean = True
                        ElseIf SubstringDevice = "0x5e46" Then  '---UPD
                            'Grouping
                            Form3.GroupBox7.Enabled = False
                            Form3.GroupBox8.Enabled = False

                            BID = "BRAVATRA-1a"
                            Form2.Text = "BRAVATRA-1a Configurator / Viewer v" + LocalVersionViewerS
                            'Add BRAVATRA-1 RX Timer
                            Form2.LabelCharging.Text = "not supported"
                            Form2.LabelBattVoltage.Text = "not supported"
                            Form2.LabelChargeCurrent.Text = "not supported"
                            Form3.Text = "BRAVATRA-1a Configurator -set data-"
                            ' The other board type starts Form2's Timer3 and sets its flag; the
                            ' labels for features it lacks show "not supported".
                            Form2.Timer3.Enabled = True
                            Form2.Timer3.Start()
                            Form2.BRAVATRA_1a = True
                            Form2.Label6.Text = "Current"
                        End If

                    Catch excp As Exception
                    End Try

                End If
                '-----Progress Bar Form Update
                If Progress = 1 Then
                    ' This runs on the UI thread through Invoke, so the modal box also holds up
                    ' the serial worker until it is dismissed.
                    MsgBox("Update complete", vbInformation, "Notice")
                    Progress = 0
                End If
            End If
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The list is cleared first because SearchComPorts only adds names and never removes them.
        ComboBoxComPort.Items.Clear()
        SearchComPorts()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If SerialPort1.IsOpen() Then
            SerialPort1.Close()
        End If
        ' Closing this form triggers MainWindow_FormClosing, which ends the whole application.
        Me.Close()
    End Sub

    '--------------Test for online state----------------
    Public Function TestConnection()
        Dim ping = New Ping()
        Try
            Return ping.Send("google.com").Status = IPStatus.Success
        Catch
            Return False
        End Try
    End Function

    '------------------if internet available then check----------------
    Public Sub RunUpdate()
        ' Fresh clients are created on every call, and because the fields are WithEvents, wc2's
        ' progress and completion handlers stay attached.
        wc1 = New WebClient()
        wc2 = New WebClient()

        If TestConnection() = True Then
            Try
                Dim s = wc1.DownloadString("https://meltavan.example/projects/BRAVATRA-2a/version.txt")
                Setuppath = s
                ' CInt makes sure the text is numeric, but the result is stored back into a
                ' String; the comparisons below convert it again, so "242" against 241 counts as
                ' newer.
                s = CInt(s)
                If s > CInt(LocalVersion) Then
                    ' An updatecomplete marker for that version means the setup was already
                    ' downloaded, so the user is only reminded to install it.
                    If My.Computer.FileSystem.FileExists(LocalPath + "/updatecomplete" + s + ".mg") Then
                        MsgBox("Please install the latest software version" + s, vbInformation, "Update available")
                    End If

                    If Not My.Computer.FileSystem.FileExists(LocalPath + "/updatecomplete" + s + ".mg") Then
                        FormUpdate.Show()

                        Try
                            Dim url As String = "https://meltavan.example/projects/BRAVATRA-2a/updates/Setup" + s + ".exe"

                            ' Starts the download in the background, saved as
                            ' updates/Setup<version>.exe; wc2_downloadchanged and
                            ' wc2_DownloadComplete report to FormUpdate.
                            wc2.DownloadFileAsync(New Uri(url), LocalPath + "/updates/Setup" + s + ".exe")
                        Catch excp As Exception

                        End Try
                    End If
                End If

                ' The "no new updates" message needs both an up-to-date version and
                ' UpdateAvailable to be True.
                If s <= CInt(LocalVersion) And UpdateAvailable Then
                    MsgBox("Keine neuen Updates verfügbar" + vbCrLf + vbCrLf, vbInformation, "Update")
                End If
            Catch excp As Exception

            End Try
        End If
    End Sub

    '---------------------------------Upload------------------------

    Private Sub FTP_Upload()
        If TestConnection() = True Then
            Try

                ftp.Credentials = New NetworkCredential("<ftp-user>", "<ftp-password>")
                ' Reads the whole remote log first, because UploadString replaces the file; the
                ' new line is appended to the old text and the result is written back.
                OLdString = ftp.DownloadString("ftp://203.0.113.10/BRAVATRA.txt")
                ftp.UploadString("ftp://203.0.113.10/BRAVATRA.txt", OLdString + vbCrLf + "Version: " + LocalVersion + " StartUp@ " + StartUp + " " + IP)
            Catch excp As Exception

            End Try
        End If
    End Sub


    Private Sub wc2_DownloadComplete(sender As Object, w As AsyncCompletedEventArgs) Handles wc2.DownloadFileCompleted
        ' FormUpdate is told the download finished only when there was no error; otherwise its
        ' label reports the failure.
        If w.Error Is Nothing Then FormUpdate.DownloadComplete = 1 Else FormUpdate.Label1.Text = "Download failed"
    End Sub

    Private Sub wc2_downloadchanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles wc2.DownloadProgressChanged
        ' ProgressPercentage runs from 0 to 100, which matches the progress bar range this code
        ' assumes.
        FormUpdate.ProgressBar1.Value = e.ProgressPercentage
        FormUpdate.Label1.Text = e.ProgressPercentage.ToString() + "%"
    End Sub

    Private Sub MainWindow_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Ends every form, including Form2 and FormDebug, when the hidden main window closes.
        Application.Exit()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Process.Start("explorer", LocalPath + "\updates")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub OpenUpdateFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenUpdateFolderToolStripMenuItem.Click
        ' The path is quoted so that a space in the profile folder does not split the argument.
        Process.Start("explorer", """" + LocalPath + "\updates""")
    End Sub

    Private Sub SearchForUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SearchForUpdatesToolStripMenuItem.Click
        _UPDC.Check4UpdateManual()
    End Sub

    Public Sub SearchComPorts()
        ' ComboBoxComPort is sorted, so the saved index refers to the port's position in
        ' alphabetical order rather than the order the system reports.
        sPort = IO.Ports.SerialPort.GetPortNames()
        ComboBoxComPort.Items.AddRange(sPort)
        ComboBoxComPort.Sorted = True

        Dim sList As List(Of String) = New List(Of String)
        sList.AddRange(IO.Ports.SerialPort.GetPortNames())
        ' A non-zero count counts as True; with no ports the list stays empty and nothing is
        ' selected.
        If sList.Count Then


            ComboBoxComPort.SelectedIndex = 0
            Try
                ' The first port is selected before this, so a remembered index that is now out of
                ' range throws, the empty Catch runs and the first port stays selected.
                If RememberedPort <> 0 Then
                    ComboBoxComPort.SelectedIndex = RememberedPort
                End If
            Catch excp As Exception

            End Try
        End If
    End Sub

    '-----------DEBUG Text form----------
    Public Delegate Sub SetTextCallback(ByVal text As String)    '   Delegate for updating data

    Private Sub ReceivedTextDebug(ByVal text As String)
        ' InvokeRequired For Cross thread visualisation how to invoke tutorial by internet
        If RichTextBox1.InvokeRequired Then
            ' Repeat the same rutine in the UI thread
            Invoke(New SetTextCallback(AddressOf ReceivedTextDebug), New Object() {text})
        Else
            '------checking debug form for autoscroll status
            If FormDebug.CheckBox1.Checked Then
                FormDebug.RichTextBox1.Text = text
            Else
                With FormDebug.RichTextBox1
                    .Text += text
                End With
            End If

            'Automatic scrolling
            If FormDebug.RichTextBox1.Text.Length > 0 Then
                ' Moving the caret to the end of the text scrolls the debugger view to the newest
                ' data.
                FormDebug.RichTextBox1.Focus()
                FormDebug.RichTextBox1.Select(FormDebug.RichTextBox1.Text.Length, 0)
            End If
        End If
    End Sub

    '-----Feedback Form-------------------------
    Private Sub FeedbackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FeedbackToolStripMenuItem.Click
        FormFeedback.Show()
    End Sub

    '----------About form-------------------
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        FormAbout.Show()
    End Sub


    '-----------Device informations form---------------
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        FormInfo.Show()
    End Sub

    '---------------Colour changer----------------
    Private Sub ColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColorToolStripMenuItem.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            BackColor = ColorDialog1.Color
            Form2.BackColor = ColorDialog1.Color                                'Form2 run-time designer color changer
            Form3.BackColor = ColorDialog1.Color                                'Form3 run-time designer color changer
            Form5.BackColor = ColorDialog1.Color                                'Form5 run-time designer color changer
            FormAbout.BackColor = ColorDialog1.Color                            'FormAbout run-time designer color changer
            FormFeedback.BackColor = ColorDialog1.Color                         'FormFeedback run-time designer color changer
            FormInfo.BackColor = ColorDialog1.Color                             'FormInfo run-time designer color changer
            ' ToArgb gives a signed 32-bit value; opaque white, for example, is saved as "-1", and
            ' Form1_Load converts it back with Color.FromArgb.
            My.Computer.FileSystem.WriteAllText(LocalPath + "/colour.mg", ColorDialog1.Color.ToArgb().ToString, False)  'Memory save
        End If
    End Sub
End Class
