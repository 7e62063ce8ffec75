''' <summary>
''' Debugger window (-d): Form1.ReceivedTextDebug writes every line the board sends into it.
''' </summary>
Public Class FormDebug

    Private Sub FormDebug_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' As Form2: close the port and end the application.
        Try
            Form1.SerialPort1.Close()
        Catch ex As Exception
        End Try
        Application.Exit() 'End the application
    End Sub
End Class
