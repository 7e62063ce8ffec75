<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelPortName = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelBaudrate = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelDataBits = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelStoppBits = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelParity = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelBID = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelTotalRAM = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelAvailableRAM = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "COM-Port"
        '
        'LabelPortName
        '
        Me.LabelPortName.AutoSize = True
        Me.LabelPortName.Location = New System.Drawing.Point(142, 20)
        Me.LabelPortName.Name = "LabelPortName"
        Me.LabelPortName.TabIndex = 1
        Me.LabelPortName.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Baudrate"
        '
        'LabelBaudrate
        '
        Me.LabelBaudrate.AutoSize = True
        Me.LabelBaudrate.Location = New System.Drawing.Point(142, 40)
        Me.LabelBaudrate.Name = "LabelBaudrate"
        Me.LabelBaudrate.TabIndex = 3
        Me.LabelBaudrate.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Data bits"
        '
        'LabelDataBits
        '
        Me.LabelDataBits.AutoSize = True
        Me.LabelDataBits.Location = New System.Drawing.Point(142, 60)
        Me.LabelDataBits.Name = "LabelDataBits"
        Me.LabelDataBits.TabIndex = 5
        Me.LabelDataBits.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Stop bits"
        '
        'LabelStoppBits
        '
        Me.LabelStoppBits.AutoSize = True
        Me.LabelStoppBits.Location = New System.Drawing.Point(142, 80)
        Me.LabelStoppBits.Name = "LabelStoppBits"
        Me.LabelStoppBits.TabIndex = 7
        Me.LabelStoppBits.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Parity"
        '
        'LabelParity
        '
        Me.LabelParity.AutoSize = True
        Me.LabelParity.Location = New System.Drawing.Point(142, 100)
        Me.LabelParity.Name = "LabelParity"
        Me.LabelParity.TabIndex = 9
        Me.LabelParity.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Board"
        '
        'LabelBID
        '
        Me.LabelBID.AutoSize = True
        Me.LabelBID.Location = New System.Drawing.Point(142, 120)
        Me.LabelBID.Name = "LabelBID"
        Me.LabelBID.TabIndex = 11
        Me.LabelBID.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LabelPortName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LabelBaudrate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.LabelDataBits)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.LabelStoppBits)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.LabelParity)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.LabelBID)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 146)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connection"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Total memory"
        '
        'LabelTotalRAM
        '
        Me.LabelTotalRAM.AutoSize = True
        Me.LabelTotalRAM.Location = New System.Drawing.Point(142, 20)
        Me.LabelTotalRAM.Name = "LabelTotalRAM"
        Me.LabelTotalRAM.TabIndex = 14
        Me.LabelTotalRAM.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Available memory"
        '
        'LabelAvailableRAM
        '
        Me.LabelAvailableRAM.AutoSize = True
        Me.LabelAvailableRAM.Location = New System.Drawing.Point(142, 40)
        Me.LabelAvailableRAM.Name = "LabelAvailableRAM"
        Me.LabelAvailableRAM.TabIndex = 16
        Me.LabelAvailableRAM.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.LabelTotalRAM)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.LabelAvailableRAM)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(260, 66)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PC"
        '
        'FormInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(284, 232)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "FormInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Systeminfo"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelPortName As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LabelBaudrate As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LabelDataBits As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents LabelStoppBits As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LabelParity As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents LabelBID As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents LabelTotalRAM As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents LabelAvailableRAM As Label
End Class
