' Stand-in for a gap of Mono's System.Windows.Forms: a WindowState set before a form is first shown is
' not applied, so Form1, which its Load minimizes and hides in update-only mode (-u), opened as a
' normal window for as long as the update check ran; Windows opens it minimized. Compiled into the
' program only off Windows (see ObmeVia.vbproj): once the window is up, the state is applied again.
Partial Class Form1

    Private Sub ApplyWindowStateFromLoad() Handles Me.Shown
        If WindowState = FormWindowState.Minimized Then
            BeginInvoke(New MethodInvoker(Sub()
                                              WindowState = FormWindowState.Normal
                                              WindowState = FormWindowState.Minimized
                                          End Sub))
        End If
    End Sub
End Class
