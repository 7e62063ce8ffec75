Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One run of the program inside the test: Form1 on a UI thread of its own, as My.Forms' default
''' instance of that thread, so that Form2, Form3, ... are the same default instances the program's
''' code uses. The stand-ins of stubs/run (board on /dev/ttyUSB0, servers) serve it; its working
''' files go to a folder of its own.
''' </summary>
Public NotInheritable Class Program
    Implements IDisposable

    Public Shared ReadOnly Stubs As String = Environment.GetEnvironmentVariable("STUBS_RUN")
    Public Const Port As String = "/dev/ttyUSB0"
    Public Const Board2b As String = "BID=0x67fc" & vbLf & "+0=1" & vbLf & "$4=23.5" & vbLf & "$6=18:00" & vbLf & "$8=1" & vbLf &
        "$9=2.90" & vbLf & "%1=120" & vbLf & "%2=3.02" & vbLf & "%3=1" & vbLf & "%4=1" & vbLf & "%5=1234" & vbLf & "%6=A0017" & vbLf &
        "%7=1" & vbLf & "%8=Rev C" & vbLf & "%9=1" & vbLf & "#1=2" & vbLf & "#2=1" & vbLf & "#3=290" & vbLf & "#4=0" & vbLf &
        "#5=12.1" & vbLf & "CC=1" & vbLf & "CE=1" & vbLf & "RE=0" & vbLf & "ADC=1" & vbLf & "LCD=0" & vbLf & "BR=2" & vbLf
    Public Shared ReadOnly Board1a As String = Board2b.Replace("0x67fc", "0x5e46").Replace("#5=12.1" & vbLf & "CC=1" & vbLf & "CE=1" & vbLf, "")

    Public Form1 As Form1
    Public ReadOnly Config As String
    Private ReadOnly UiThread As Thread

    Public Sub New(Optional mode As String = Nothing, Optional board As String = Board2b, Optional config As String = Nothing,
                   Optional autoUpdate As Boolean = False)
        MySettings.Default.AutoUpdate = autoUpdate
        Me.Config = If(config, Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Me.Config)
        File.WriteAllText(Path.Combine(Stubs, "board.state"), board)
        Dim ready As New ManualResetEventSlim()
        UiThread = New Thread(Sub()
                                  WindowsFormsSynchronizationContext.AutoInstall = False
                                  SynchronizationContext.SetSynchronizationContext(New ThreadContext())
                                  Form1 = Global.ObmeVia.My.MyProject.Forms.Form1
                                  Form1.Para = mode
                                  Form1.Show()
                                  ready.Set()
                                  System.Windows.Forms.Application.Run(New ApplicationContext(Form1))
                              End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        ready.Wait()
    End Sub

    ' Mono's WindowsFormsSynchronizationContext posts to the first UI thread of the process alone, so
    ' each program's thread gets one of its own instead, for the program's Await continuations.
    Private Class ThreadContext
        Inherits SynchronizationContext
        Private ReadOnly Marshal As New Control()

        Public Sub New()
            Marshal.CreateControl()
        End Sub

        Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
            Marshal.BeginInvoke(d, state)
        End Sub

        Public Overrides Sub Send(d As SendOrPostCallback, state As Object)
            Marshal.Invoke(d, state)
        End Sub
    End Class

    Public ReadOnly Property LocalPath As String
        Get
            Return Path.Combine(Config, "meltavan", "BRAVATRA Configurator")
        End Get
    End Property

    ' Runs on the program's UI thread and waits for it.
    Public Function Ui(Of T)(f As Func(Of T)) As T
        Return CType(Form1.Invoke(f), T)
    End Function

    Public Sub Ui(a As Action)
        Form1.Invoke(a)
    End Sub

    ' Starts on the UI thread without waiting: for what opens a message box.
    Public Sub Post(a As Action)
        Form1.BeginInvoke(a)
    End Sub

    Public Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do Until Ui(condition)
            If DateTime.Now > deadline Then Throw New TimeoutException("condition not met in time")
            Thread.Sleep(100)
        Loop
    End Sub

    ' Waits for a message box, closes it and gives its caption and text.
    Public Function Dialog(Optional seconds As Integer = 10) As String
        Dim text As String = Nothing
        WaitFor(Function()
                    For Each f As Form In System.Windows.Forms.Application.OpenForms
                        If f.GetType().Name = "MessageBoxForm" Then
                            text = f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                            f.Close()
                            Return True
                        End If
                    Next
                    Return False
                End Function, seconds)
        Return text
    End Function

    ' Calls one of Form1's private methods, such as ReceivedText, as the program calls it.
    Public Sub Call1(method As String, ParamArray args As Object())
        Ui(Sub() GetType(Form1).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form1, args))
    End Sub

    ' Opens the connection as a user does: port, baudrate, "Open connection".
    Public Sub Connect(Optional baudrate As String = "115200")
        Ui(Sub()
               Form1.ComboBoxComPort.SelectedItem = Port
               Form1.ComboBoxBaudRate.SelectedItem = baudrate
               Form1.Button1.PerformClick()
           End Sub)
    End Sub

    ' True once the program has ended itself (Application.Exit), its port closed.
    Public Function Ended() As Boolean
        Return UiThread.Join(10000) AndAlso Not Form1.SerialPort1.IsOpen
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If UiThread.IsAlive Then Post(Sub() Form1.Close())    ' as the Exit button does
        UiThread.Join(10000)
    End Sub
End Class
