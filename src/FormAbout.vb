''' <summary>
''' About window: the program's name for the mode, its version and its maker.
''' </summary>
Public Class FormAbout

    Private Sub FormAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelName.Text = Form1.Text                                     'Named by Form1_Load for the mode
        If Form1.Para = "-c" Then
            LabelVersion.Text = "Version " + Form1.LocalVersionS
        Else
            LabelVersion.Text = "Version " + Form1.LocalVersionViewerS
        End If
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
