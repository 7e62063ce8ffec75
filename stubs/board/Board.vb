' Stand-in for a BRAVATRA board, a device this machine lacks. It plays the board on a serial line:
' socat links one end of a pty pair as the program's port (/dev/ttyUSB0, see stubs/run) and runs
' this program on the other end, its standard input and output being the line.
' Each request (a line ending CR LF) is answered with lines "code=value" ending LF alone, which
' Form1.ReceivedText parses. The values come from a state file of "code=value" lines, read anew at
' each request (keep each value free of another code, e.g. "BR" or "%1"); the time ($0 date,
' :1 clock) comes from the clock. Lines written into "<state file>.send" are sent as they stand
' (e.g. "$1=1", the status after new settings): so the board can be told to send further lines.
Imports System.IO
Imports System.Threading

Module Board

    ReadOnly Answers As New Dictionary(Of String, String()) From {
        {"&BID", {"BID"}},
        {"#ST", {"+0", "$0", ":1", "$8"}},
        {"%GD", {"$0", ":1", "$2", "$3", "$4", "$5", "$6", "$7", "$8", "$9", "%1", "%2", "%9",
                 "#1", "#2", "#3", "#4", "#5", "CC", "CE", "RE", "ADC", "LCD", "BR"}},
        {"&HW", {"%3", "%4", "%5", "%6", "%7", "%8"}},
        {"&ADC", {"%1", "%2"}}}
    ReadOnly SerialLine As New Object

    Sub Main(args As String())
        Dim state As String = args(0)
        Dim told As New Thread(Sub()
                                   Do
                                       If File.Exists(state + ".send") Then
                                           Dim lines As String() = File.ReadAllLines(state + ".send")
                                           File.Delete(state + ".send")
                                           SyncLock SerialLine
                                               For Each sent In lines
                                                   Console.Out.Write(sent + vbLf)
                                               Next
                                               Console.Out.Flush()
                                           End SyncLock
                                       End If
                                       Thread.Sleep(200)
                                   Loop
                               End Sub) With {.IsBackground = True}
        told.Start()

        Dim line As String = Console.ReadLine()
        Do Until line Is Nothing
            Answer(line, state)
            line = Console.ReadLine()
        Loop
    End Sub

    Sub Answer(request As String, state As String)
        Dim codes As String() = Nothing
        If Not Answers.TryGetValue(request.Trim(), codes) Then Exit Sub

        Dim values As New Dictionary(Of String, String)
        For Each entry In File.ReadAllLines(state)
            If entry.IndexOf("="c) > 0 Then values(entry.Substring(0, entry.IndexOf("="c))) = entry.Substring(entry.IndexOf("="c) + 1)
        Next
        values("$0") = Now.ToString("dd.MM.yyyy")
        values(":1") = Now.ToString("HH:mm:ss")

        SyncLock SerialLine
            For Each code In codes
                If values.ContainsKey(code) Then Console.Out.Write(code + "=" + values(code) + vbLf)
            Next
            Console.Out.Flush()
        End SyncLock
    End Sub
End Module
