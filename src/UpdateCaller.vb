Imports System.Net

''' <summary>
''' Calls the update: reads the version number at its URL, compares it with the program's own and
''' hands a newer one on to Form1.RunUpdate.
''' </summary>
Public Class UpdateCaller

    Public Event NoUpdateFound()
    Public Event UpdateFound()

    Private ReadOnly Owner As Form1
    Private ReadOnly URL As String
    Private ReadOnly Silent As Boolean     '   Timed check without messages

    Public Sub New(owner As Form1, url As String, silent As Boolean)
        Me.Owner = owner
        Me.URL = url
        Me.Silent = silent
    End Sub

    '-----Timed check: waits without blocking the window
    Public Async Sub Check4UpdateAsync(delay As Integer)
        Await Task.Delay(delay)
        Await Check4Update(Silent)
    End Sub

    '-----Manual check: always reports
    Public Async Sub Check4UpdateManual()
        Await Check4Update(False)
    End Sub

    Private Async Function Check4Update(quiet As Boolean) As Task
        Dim remoteVersion As Integer
        Try
            remoteVersion = CInt(Await New WebClient().DownloadStringTaskAsync(URL))
        Catch excp As Exception
            If Not quiet Then MsgBox("The update server cannot be reached." + vbCrLf + excp.Message, MsgBoxStyle.Exclamation, "Update")
            RaiseEvent NoUpdateFound()
            Exit Function
        End Try

        If remoteVersion <= CInt(Val(Owner.LocalVersionS) * 100) Then
            If Not quiet Then MsgBox("No newer version available.", MsgBoxStyle.Information, "Update")
            RaiseEvent NoUpdateFound()
            Exit Function
        End If

        Owner.RunUpdate()
        If Owner.wc2.IsBusy Then
            AddHandler Owner.wc2.DownloadFileCompleted, Sub() RaiseEvent UpdateFound()
        Else
            RaiseEvent UpdateFound()
        End If
    End Function
End Class
