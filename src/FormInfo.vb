''' <summary>
''' Device informations: the open connection as Form1 keeps it, and the PC's memory.
''' </summary>
Public Class FormInfo

    Private Sub FormInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Form1.SerialPort1.IsOpen Then    'Empty before a connection is opened
            LabelPortName.Text = Form1.PortName
            LabelBaudrate.Text = Form1.Baudrate
            LabelDataBits.Text = Form1.DataBits
            LabelStoppBits.Text = Form1.StoppBits
            LabelParity.Text = CType(Form1.Parity, IO.Ports.Parity).ToString
            LabelBID.Text = Form1.BID
        End If

        Dim tRamGB As Double = My.Computer.Info.TotalPhysicalMemory / 1024 ^ 3
        Dim avRamGB As Double = My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 3
        LabelTotalRAM.Text = Format(tRamGB, "0.00") + " GB"
        LabelAvailableRAM.Text = Format(avRamGB, "0.00") + " GB"
    End Sub
End Class
