' Stand-in for a gap of Mono's System.IO.Ports: it never raises SerialPort.DataReceived.
' Compiled into the program only off Windows (see ObmeVia.vbproj). A background thread watches
' Form1's SerialPort1 and, while bytes wait, raises its DataReceived through the runtime's internal
' OnDataReceived, one call at a time, as the Windows runtime does.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading

Partial Class Form1

    Public Sub New()
        InitializeComponent()
        Dim watcher As New Thread(AddressOf RaiseDataReceived) With {.IsBackground = True}
        watcher.Start()
    End Sub

    Private Sub RaiseDataReceived()
        Dim raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim args As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Object() {SerialData.Chars}, Nothing)
        Do Until IsDisposed
            Try
                If SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 0 Then
                    raise.Invoke(SerialPort1, {args})
                Else
                    Thread.Sleep(20)
                End If
            Catch excp As Exception
                Thread.Sleep(20)
            End Try
        Loop
    End Sub
End Class
