' Stand-in for a gap of Mono's System.Windows.Forms.Application.Exit. .NET's lets every open form hear
' FormClosing, returns at once when called again meanwhile, and ends the message loop (disposing the
' forms) only after the handler that called it has run. Mono's closes and disposes one form after the
' other at once: a FormClosing handler that calls Exit again (Form1's, Form2's) recurses until the stack
' overflows, and one that goes on to use Form1 (Form2's) makes it anew while the program ends, so the
' program crashes or hangs instead of ending.
' Compiled into the program only off Windows (see ObmeVia.vbproj): for the program's code this
' Application stands before System.Windows.Forms.Application and does what .NET's Exit does.
Imports System.Reflection

Friend NotInheritable Class Application

    Private Shared Exiting As Boolean

    Public Shared Sub [Exit]()
        If Exiting Then Exit Sub
        Exiting = True
        Try
            Dim forms As List(Of Form) = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            Dim closing As MethodInfo = GetType(Form).GetMethod("OnFormClosing", BindingFlags.Instance Or BindingFlags.NonPublic)
            For Each f In forms
                Dim e As New FormClosingEventArgs(CloseReason.ApplicationExitCall, False)
                closing.Invoke(f, {e})
                If e.Cancel Then Exit Sub
            Next
            If forms.Count = 0 Then
                System.Windows.Forms.Application.ExitThread()
            Else
                forms(0).BeginInvoke(New MethodInvoker(AddressOf System.Windows.Forms.Application.ExitThread))
            End If
        Finally
            Exiting = False
        End Try
    End Sub
End Class
