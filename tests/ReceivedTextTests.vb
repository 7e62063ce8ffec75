' The parsing branches of Form1.ReceivedText that the jobs rest on, called as the serial line calls it.
Public Class ReceivedTextTests

    ''' <summary>
    ''' The same Program instance takes both messages, so the 2a message must re-enable GroupBox7
    ''' and GroupBox8 and rewrite Form3's title after the 1a message disabled them, not merely leave
    ''' defaults; 1a also shows charging as not supported and starts Form2.Timer3.
    ''' </summary>
    <Fact>
    Public Sub BoardIdentification_1aDisablesThe2bGroups_2bEnablesThem()
        Using p As New Program()
            p.Call1("ReceivedText", "BID=0x5e46")
            p.Ui(Sub()
                     Assert.Equal("BRAVATRA-1a", p.Form1.BID)
                     Assert.False(Forms.Form3.GroupBox7.Enabled OrElse Forms.Form3.GroupBox8.Enabled)
                     Assert.Equal("BRAVATRA-1a Configurator -set data-", Forms.Form3.Text)
                     Assert.Equal("not supported", Forms.Form2.LabelCharging.Text)
                     Assert.True(Forms.Form2.Timer3.Enabled)
                 End Sub)
            p.Call1("ReceivedText", "BID=0x67fc")
            p.Ui(Sub()
                     Assert.Equal("BRAVATRA-2a", p.Form1.BID)
                     Assert.True(Forms.Form3.GroupBox7.Enabled AndAlso Forms.Form3.GroupBox8.Enabled)
                     Assert.Equal("BRAVATRA-2b Configurator -set data-", Forms.Form3.Text)
                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub CurrentState_Off_On_WrongTime()
        Using p As New Program()
            ' Each entry holds the digit to send and the label expected after the colon: for
            ' "1:Switched on", state(0) is 1, so $8=1 is sent, and Substring(2) gives Switched on.
            For Each state In {"0:Switched off", "1:Switched on", "2:Error - wrong time information"}
                p.Call1("ReceivedText", "$8=" & state(0))
                Assert.Equal(state.Substring(2), p.Ui(Function() Forms.Form2.LabelCurrentState.Text))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ChargeCurrentAndCharging_0Vs1()
        Using p As New Program()
            ' Both messages go in before any check, and each value appears on labels of several
            ' forms, so CC=0 must reach Form2 and Form3 and CE=0 must reach Form2 and Form5.
            p.Call1("ReceivedText", "CC=0")
            p.Call1("ReceivedText", "CE=0")
            p.Ui(Sub()
                     Assert.Equal("95mA", Forms.Form2.LabelChargeCurrent.Text)
                     Assert.Equal("95mA", Forms.Form3.LabelChargeCurrent.Text)
                     Assert.Equal("disabled", Forms.Form2.LabelCharging.Text)
                     Assert.Equal("disabled", Forms.Form5.LabelCharging.Text)
                 End Sub)
            p.Call1("ReceivedText", "CC=1")
            p.Call1("ReceivedText", "CE=1")
            p.Ui(Sub()
                     Assert.Equal("435mA", Forms.Form3.LabelChargeCurrent.Text)
                     Assert.Equal("enabled", Forms.Form3.LabelCharging.Text)
                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Interface_BluetoothVsUsbSetsDev_IdShownAsHex()
        Using p As New Program()
            ' %4=0 leaves Form3.Dev False and %4=1 sets it True, with the interface labels on
            ' Form5 and Form3 following; %5 sends the id in decimal and it is shown as uppercase
            ' hex, so 26620 becomes 0x67FC.
            p.Call1("ReceivedText", "%4=0")
            Assert.False(p.Ui(Function() Forms.Form3.Dev))
            Assert.Equal("Bluetooth", p.Ui(Function() Forms.Form5.LabelInterface.Text))
            p.Call1("ReceivedText", "%4=1")
            Assert.True(p.Ui(Function() Forms.Form3.Dev))
            Assert.Equal("USB", p.Ui(Function() Forms.Form3.LabelCInterface.Text))
            p.Call1("ReceivedText", "%5=26620")
            Assert.Equal("0x67FC", p.Ui(Function() Forms.Form5.LabelID.Text))
        End Using
    End Sub
End Class
