Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One run of the program inside the test. As in the program, all its forms live on one UI thread,
''' shared by the tests one after the other: Form1 is My.Forms' default instance there, so Form2,
''' Form3, ... are the default instances the program's code uses, made anew for each run. The
''' stand-ins of stubs/run (board on /dev/ttyUSB0, servers) serve it; its working files go to a
''' folder of its own.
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

    Private Shared ReadOnly Marshal As Control = StartUiThread()
    Private Class Runs                 ' apart from Program, whose initializer waits for the UI thread
        Public Shared Ended As Integer
    End Class
    Private ReadOnly Run As Integer
    Public Form1 As Form1
    Public ReadOnly Config As String

    ' The UI thread runs message loops one after the other. The program's exit ends one, and its forms
    ' go with it, as with the end of its process.
    Private Shared Function StartUiThread() As Control
        Dim marshal As Control = Nothing
        Dim ready As New ManualResetEventSlim()
        Dim ui As New Thread(Sub()
                                 marshal = New Control()
                                 marshal.CreateControl()
                                 WindowsFormsSynchronizationContext.AutoInstall = False    ' its control goes with a loop's end
                                 SynchronizationContext.SetSynchronizationContext(New MarshalContext(marshal))
                                 ready.Set()
                                 Do
                                     System.Windows.Forms.Application.Run(New ApplicationContext())
                                     For Each open In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                         open.Dispose()
                                     Next
                                     For Each form In GetType(MyProject.MyForms).GetProperties()
                                         form.SetValue(Forms, Nothing)
                                     Next
                                     Interlocked.Increment(Runs.Ended)
                                 Loop
                             End Sub) With {.IsBackground = True}
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ready.Wait()
        Return marshal
    End Function

    ' The program's Await continuations come back to the UI thread through the marshalling control.
    Private Class MarshalContext
        Inherits SynchronizationContext
        Private ReadOnly Marshal As Control

        Public Sub New(marshal As Control)
            Me.Marshal = marshal
        End Sub

        Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
            Marshal.BeginInvoke(d, state)
        End Sub

        Public Overrides Sub Send(d As SendOrPostCallback, state As Object)
            Marshal.Invoke(d, state)
        End Sub
    End Class

    Public Sub New(Optional mode As String = Nothing, Optional board As String = Board2b, Optional config As String = Nothing,
                   Optional autoUpdate As Boolean = False)
        MySettings.Default.AutoUpdate = autoUpdate
        Me.Config = If(config, NewConfig())
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Me.Config)
        File.WriteAllText(Path.Combine(Stubs, "board.state"), board)
        Run = Volatile.Read(Runs.Ended)
        Ui(Sub()
               Form1 = Forms.Form1
               Form1.Para = mode
               Form1.Show()
           End Sub)
    End Sub

    ' A new, empty application-data folder for one run's working files.
    Public Shared Function NewConfig() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    Public ReadOnly Property LocalPath As String
        Get
            Return Path.Combine(Config, "meltavan", "BRAVATRA Configurator")
        End Get
    End Property

    ' Runs on the program's UI thread and waits for it.
    Public Function Ui(Of T)(f As Func(Of T)) As T
        Dim call1 = Marshal.BeginInvoke(f)
        If Not call1.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("the program's UI thread does not answer")
        Return CType(Marshal.EndInvoke(call1), T)
    End Function

    Public Sub Ui(a As Action)
        Ui(Function()
               a()
               Return True
           End Function)
    End Sub

    ' Starts on the UI thread without waiting: for what opens a message box.
    Public Sub Post(a As Action)
        Marshal.BeginInvoke(a)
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
        Thread.Sleep(300)     ' lets MsgBox return and its caller go on before the test does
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
        WaitFor(Function() Volatile.Read(Runs.Ended) > Run)
        Return Not Form1.SerialPort1.IsOpen
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Volatile.Read(Runs.Ended) = Run Then
            Post(Sub() Form1.Close())    ' as the Exit button does
            Ended()
        End If
    End Sub
End Class
