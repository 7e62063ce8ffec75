' Sends a user's feedback by reading the whole feedback file at the configured FTP address and
' writing it back with one new entry appended, through Form1's shared web client. Empty text is
' refused before any network call.
Imports System.Net

''' <summary>
''' Feedback: appends the text to the feedback file on the FTP server, as Form1.FTP_Upload writes its file.
''' </summary>
Public Class FormFeedback

    Private Sub ButtonSend_Click(sender As Object, e As EventArgs) Handles ButtonSend.Click
        If TextBox1.Text.Trim = "" Then
            MsgBox("Please enter your feedback", MsgBoxStyle.Exclamation, "Feedback")
            Exit Sub
        End If

        Try
            Form1.ftp.Credentials = New NetworkCredential("<ftp-user>", "<ftp-password>")
            ' Read, then write: the upload replaces the file with OldString plus the new entry.
            Dim OldString As String = Form1.ftp.DownloadString(My.Settings.FtpURL)
            Form1.ftp.UploadString(My.Settings.FtpURL, OldString + vbCrLf + "Version: " + Form1.LocalVersionS + " StartUp@ " + Form1.StartUp + " Feedback: " + TextBox1.Text)
            MsgBox("Thank you for your feedback", MsgBoxStyle.Information, "Feedback")
            TextBox1.Clear()
        Catch excp As Exception
            MsgBox("Feedback could not be sent" + vbCrLf + excp.Message, MsgBoxStyle.Exclamation, "Feedback")
        End Try
    End Sub
End Class
