''' <summary>
''' Configurator "Set Data" window (-c): Form1.ReceivedText fills in the board's configuration.
''' </summary>
Public Class Form3

    Public Firmware As Integer      '   Firmware from #3
    Public Dev As Boolean           '   Connection interface | True -> USB | False -> Bluetooth

    Private Sub ButtonDetails_Click(sender As Object, e As EventArgs) Handles ButtonDetails.Click
        Form5.Show() 'Show board details
    End Sub
End Class
