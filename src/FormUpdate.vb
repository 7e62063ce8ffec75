''' <summary>
''' Progress of the update download that Form1.RunUpdate starts.
''' </summary>
Public Class FormUpdate

    Private Complete As Integer

    'Form1 sets it to 1 when the download has finished without error
    Public Property DownloadComplete As Integer
        Get
            Return Complete
        End Get
        Set(value As Integer)
            Complete = value
            If Complete = 1 Then
                ProgressBar1.Value = ProgressBar1.Maximum
                Label1.Text = "Download complete"
            End If
        End Set
    End Property
End Class
