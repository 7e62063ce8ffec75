''' <summary>
''' Board details: Form1.ReceivedText fills in what the board reports of itself.
''' </summary>
Public Class Form5
End Class
