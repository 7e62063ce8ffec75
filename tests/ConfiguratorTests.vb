''' <summary>
''' Runs the program in configurator mode against the board on the pty. It checks that Set Data
''' opens Form3 with the board's configuration, and that Details opens Form5 with its hardware
''' answers.
''' </summary>
Public Class ConfiguratorTests

    <Fact>
    Public Sub SetData_ShowsTheBoardConfigurationInForm3_BoardDetailsInForm5()
        Using p As New Program("-c")
            p.Connect()
            ' Form3 is filled from the board's answer before it is shown, so this wait marks that
            ' the answer has been parsed.
            p.WaitFor(Function() Forms.Form3.LabelCharging.Text = "enabled")
            p.Ui(Sub() Forms.Form2.ButtonSetData.PerformClick())
            p.Ui(Sub()
                     Dim f3 = Forms.Form3
                     Assert.True(f3.Visible)
                     Assert.Equal("BRAVATRA-2b Configurator -set data-", f3.Text)
                     Assert.Equal({"Winter Time", "10 ms", "Positive", "enabled", "disabled", "disabled", "115200", "USB", "active", "435mA"},
                                  {f3.LabelSummertime.Text, f3.LabelCPL.Text, f3.LabelCP.Text, f3.LabelADC.Text, f3.LabelLCD.Text,
                                   f3.LabelReference.Text, f3.LabelBaudrate.Text, f3.LabelCInterface.Text, f3.LabelSwitchingState.Text,
                                   f3.LabelChargeCurrent.Text})
                     ' Firmware is expected to hold the #3 value of the board state, 290.
                     Assert.Equal(290, f3.Firmware)
                     Assert.True(f3.GroupBox7.Enabled)

                     ' Form3's handler shows Form5's default instance, which is read back through
                     ' Forms.
                     f3.ButtonDetails.PerformClick()
                     Dim f5 = Forms.Form5
                     Assert.True(f5.Visible)
                     Assert.Equal({"0x4D2", "A0017", "Rev C", "USB", "Enabled", "Enabled", "enabled"},
                                  {f5.LabelID.Text, f5.LabelSerial.Text, f5.LabelBoardRev.Text, f5.LabelInterface.Text,
                                   f5.LabelSDCard.Text, f5.LabelTempSensor.Text, f5.LabelCharging.Text})
                 End Sub)
        End Using
    End Sub
End Class
