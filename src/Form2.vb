' Main status window shown while Form1.SerialPort1 is in use, in viewer mode or in configurator
' mode (Form1.Para = "-c"), with title, icon and labels chosen by Form1.BID. Loading resets every
' data label to a placeholder, sends three startup commands over the shared port and starts
' Timer3. While BRAVATRA_1a is set, Timer3 sends "&ADC" every 5 seconds. Timer1 rotates product
' pictures, and Timer2 switches back to Form1 once the port is closed. Minimizing hides the form
' to the tray, and closing it closes the port and ends the application.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.CheckBox

Public Class Form2

    Private Const Alt_X As Integer = Keys.Alt Or Keys.X

    ''' <summary>
    ''' Picture index for Timer1; starts at 0, so the first tick shows no new image and only moves
    ''' it to 1.
    ''' </summary>
    Dim Counter As Short

    ''' <summary>
    ''' Set during load when Form1.BID is "BRAVATRA-1a"; only this flag enables the "&amp;ADC"
    ''' polling in Timer3_Tick.
    ''' </summary>
    Public BRAVATRA_1a As Boolean = False

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Hide Setdata Button and change window Title
        If Not (Form1.Para = "-c") Then
            ' Viewer mode has no Setdata window, so its button is removed and Exit is centred in
            ' its place.
            ButtonSetData.Enabled = False                               'Disable Setdata Button
            ButtonSetData.Visible = False                               'Invisible Setdata Button
            ButtonClose.Location = New Point(119, 307)                  'Move Exit Button to the center
            Me.Icon = My.Resources.Droideka                             'Choose Icon
            NotifyIcon1.Icon = My.Resources.Droideka                    'Choose Icon
            If (Form1.BID = "BRAVATRA-1a") Then
                NotifyIcon1.Text = "BRAVATRA-1a Viewer v" & Form1.LocalVersionViewerS
            Else
                NotifyIcon1.Text = "BRAVATRA-2b Viewer v" & Form1.LocalVersionViewerS
            End If
        Else
            NotifyIcon1.Icon = My.Resources.Battle_Droid                    'Choose Icon
            If (Form1.BID = "BRAVATRA-1a") Then
                NotifyIcon1.Text = "BRAVATRA-1a Configurator v" & Form1.LocalVersionS
                Me.Text = "BRAVATRA-1a Configurator v" & Form1.LocalVersionS
                BRAVATRA_1a = True
                Me.Label6.Text = "Current"
            Else
                NotifyIcon1.Text = "BRAVATRA-2b Configurator v" & Form1.LocalVersionS
                Me.Text = "BRAVATRA-2b Configurator v" & Form1.LocalVersionS
            End If
        End If
        ' This repeats the BRAVATRA-1a check outside the mode branch, so viewer mode also sets BRAVATRA_1a
        ' and shows "Current" for BRAVATRA-1a.
        If Form1.BID = "BRAVATRA-1a" Then
            BRAVATRA_1a = True
            Me.Label6.Text = "Current"
        End If
        'Show "not available" for data
        LabelTime.Text = "not available"
        ' Placeholder values shown on every start, before any data is displayed.
        LabelTime.ForeColor = Color.DarkSlateBlue

        LabelClock.Text = " "
        LabelClock.ForeColor = Color.DarkSlateBlue

        LabelStatus.Text = "Offline"
        LabelStatus.ForeColor = Color.DarkRed

        LabelSwitching.Visible = False
        LabelSwitching.ForeColor = Color.DarkRed

        LabelTempValue.Text = "not available"
        LabelLastReset.Text = "not available"
        LabelFirmware.Text = "not available"
        LabelCurrentState.Text = "not available"
        Label.Text = "Switch on @"
        Label3.Text = "Switch off @"
        LabelNextAction.Text = "not available"
        LabelLastAction.Text = "not available"
        Label8.Text = "not available"
        Label10.Text = "not available"
        LabelNextActionTime.Text = "not available"
        LabelLastActionTime.Text = "not available"

        LabelBattVoltage.Text = "not available"
        LabelChargeCurrent.Text = "not available"
        LabelCharging.Text = "not available"

        Me.KeyPreview = True 'So the Key_Down Sub will be called

        ' Intervals are in milliseconds: Timer1 2.5 s, Timer2 0.1 s, Timer3 5 s; only Timer3 is
        ' started here.
        Timer1.Interval = 2500
        Timer2.Interval = 100
        Timer3.Interval = 5000
        Timer3.Enabled = True
        Timer3.Start()

        ' Each command ends with CRLF; the 250 ms pauses space the writes and block the window for
        ' about half a second.
        Form1.SerialPort1.Write("#ST" & vbCrLf)
        Thread.Sleep(250)
        Form1.SerialPort1.Write("%GD" & vbCrLf)
        Thread.Sleep(250)
        Form1.SerialPort1.Write("&HW" & vbCrLf)

        TestLabel.Visible = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' A checked CheckBox1 freezes the current picture without advancing Counter, so the
        ' rotation resumes where it stopped.
        If CheckBox1.Checked Then
            Exit Sub
        End If
        If Counter = 1 Then
            PictureBox1.Image = My.Resources.BRAVATRA_1a
        End If
        If Counter = 2 Then
            PictureBox1.Image = My.Resources.BRAVATRA_1a_bot
        End If
        If Counter = 3 Then
            PictureBox1.Image = My.Resources.BRAVATRA_2b_Seite_1
        End If
        If Counter = 4 Then
            PictureBox1.Image = My.Resources.BRAVATRA_2b_Seite_2
        End If
        If Counter = 5 Then
            PictureBox1.Image = My.Resources.BRAVATRA_2b_Seite_3
        End If
        If Counter = 6 Then
            PictureBox1.Image = My.Resources.adbt
        End If
        If Counter = 7 Then
            ' The last of seven images resets Counter to 0, and the increment below makes it 1, so
            ' the next tick starts again with the first image.
            PictureBox1.Image = My.Resources.adbb
            Counter = 0
        End If

        Counter = Counter + 1
    End Sub


    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' Write errors are swallowed so the timer keeps ticking; Timer2_Tick deals with a closed
        ' port.
        If BRAVATRA_1a = True Then
            Try
                Form1.SerialPort1.Write("&ADC" & vbCrLf)
                Thread.Sleep(100)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub ButtonGetData_Click(sender As Object, e As EventArgs) Handles ButtonGetData.Click
        Form1.SerialPort1.Write("%GD" & vbCrLf)
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Try
            ' A failing Close is ignored so the application still exits.
            Form1.SerialPort1.Close()
        Catch ex As Exception
        End Try
        Application.Exit() 'End the application
    End Sub

    Private Sub ButtonSetData_Click(sender As Object, e As EventArgs) Handles ButtonSetData.Click
        Form3.Show() 'Show Setdata window
    End Sub

    Private Sub Form2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Alt+R hides this form instead of closing it, so the FormClosing handlers do not run and
        ' the port stays open for Form1.
        If e.Alt = True And e.KeyCode.ToString = "R" Then
            Me.KeyPreview = False
            Form1.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub MainWindow_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Form2_FormClosing handles the same event, so both handlers run on close; only that one
        ' wraps Close in Try.
        Form1.SerialPort1.Close()
        Application.Exit() 'End the application
    End Sub

    Private Sub Form2_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        'Hide in Tray
        If Me.WindowState = FormWindowState.Minimized Then
            ' The form stays alive while hidden, and the tray icon's double-click or Restore menu
            ' item brings it back.
            Me.Visible = False
            If Not (Form1.Para = "-c") Then ' In viewmode
                ' The balloon title repeats the viewer or configurator wording chosen at load.
                NotifyIcon1.ShowBalloonTip(1, If(Form1.BID = "BRAVATRA-1a", "BRAVATRA-1a", "BRAVATRA-2b") & " Viewer " & Form1.LocalVersionViewerS, "Running in systemtray", ToolTipIcon.Info)
            Else ' In configurator mode
                NotifyIcon1.ShowBalloonTip(1, If(Form1.BID = "BRAVATRA-1a", "BRAVATRA-1a", "BRAVATRA-2b") & " Configurator " & Form1.LocalVersionS, "Running in systemtray", ToolTipIcon.Info)
            End If
        End If
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        'Restore from Tray
        Try
            ' Same restore steps as ToolStripRestore_Click, but any error here is swallowed.
            Me.Visible = True
            Me.WindowState = FormWindowState.Normal
        Catch
        End Try
    End Sub

    Private Sub ToolStripRestore_Click(sender As Object, e As EventArgs) Handles ToolStripRestore.Click
        'Restore from Tray
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ToolStripExit_Click(sender As Object, e As EventArgs) Handles ToolStripExit.Click
        Application.Exit() 'End the application
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Checks the shared port every 100 ms; once it is closed, Form1 reports it in red and
        ' takes over the screen.
        If Form1.SerialPort1.IsOpen = False Then
            Form1.Label4.Text = "Serialport closed"
            Form1.Label4.BackColor = System.Drawing.Color.IndianRed
            Form1.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            Form1.SerialPort1.Close()
        Catch ex As Exception
        End Try
        Application.Exit() 'End the application
    End Sub
End Class
