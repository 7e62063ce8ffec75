''' <summary>
''' Runs the debugger mode, where lines from the board are appended to FormDebug's text box without
''' separators. Lines the board sends unasked show there too, and closing the window ends the
''' program.
''' </summary>
Public Class DebuggerTests

    <Fact>
    Public Sub Debugger_ShowsTheLinesTheBoardSends_ClosingEnds()
        Using p As New Program("-d")
            Assert.Equal("BRAVATRA-1a/BRAVATRA-2B Debugger", p.Ui(Function() p.Form1.Text))
            p.Connect()
            p.WaitFor(Function() Forms.FormDebug.Visible AndAlso Forms.FormDebug.RichTextBox1.Text.EndsWith("BID=0x67fc"))
            ' The board program sends the lines of this file as they stand, without a request.
            File.WriteAllText(Path.Combine(Program.Stubs, "board.state.send"), "$1=1" & vbLf)
            p.WaitFor(Function() Forms.FormDebug.RichTextBox1.Text.EndsWith("BID=0x67fc$1=1"))
            p.Post(Sub() Forms.FormDebug.Close())
            Assert.True(p.Ended())
        End Using
    End Sub

    <Fact>
    Public Sub CheckBox1_UncheckedAppends_CheckedShowsTheNewestLineAlone()
        Using p As New Program("-d")
            p.Call1("ReceivedTextDebug", "a")
            p.Call1("ReceivedTextDebug", "b")
            Assert.Equal("ab", p.Ui(Function() Forms.FormDebug.RichTextBox1.Text))
            ' While the box is checked, each new line replaces the box's text.
            p.Ui(Sub() Forms.FormDebug.CheckBox1.Checked = True)
            p.Call1("ReceivedTextDebug", "c")
            Assert.Equal("c", p.Ui(Function() Forms.FormDebug.RichTextBox1.Text))
        End Using
    End Sub
End Class
