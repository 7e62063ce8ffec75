' Stand-in for two gaps of Mono's System.Windows.Forms that break Form2's tray. Compiled into the
' program only off Windows (see ObmeVia.vbproj).
' 1. Showing a form raises Resize though neither its size nor its state changed, where Windows raises
'    none. Form2's Resize handler hides a minimized window in the tray, so "Restore" (which shows the
'    window, then restores it) hid it again at once: Form2 hears Resize only when its size or its
'    state changed, as on Windows.
' 2. NotifyIcon(container) does not join the container, so Form2's Dispose left the tray icon, whose
'    finalizer then crashed the ending program: the icon goes with the form, as on Windows.
Partial Class Form2

    Private ResizedTo As Size
    Private ResizedIn As FormWindowState

    Protected Overrides Sub OnResize(e As EventArgs)
        If Size = ResizedTo AndAlso WindowState = ResizedIn Then Exit Sub
        ResizedTo = Size
        ResizedIn = WindowState
        MyBase.OnResize(e)
    End Sub

    Private Sub DisposeTrayIcon() Handles Me.Disposed
        NotifyIcon1.Dispose()
    End Sub
End Class
