<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelSummertime = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelADC = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelLCD = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelReference = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelBaudrate = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelCInterface = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelSwitchingState = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelCharging = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelChargeCurrent = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelCPL = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelCP = New System.Windows.Forms.Label()
        Me.ButtonDetails = New System.Windows.Forms.Button()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Summer time"
        '
        'LabelSummertime
        '
        Me.LabelSummertime.AutoSize = True
        Me.LabelSummertime.Location = New System.Drawing.Point(142, 12)
        Me.LabelSummertime.Name = "LabelSummertime"
        Me.LabelSummertime.TabIndex = 1
        Me.LabelSummertime.Text = "not available"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ADC"
        '
        'LabelADC
        '
        Me.LabelADC.AutoSize = True
        Me.LabelADC.Location = New System.Drawing.Point(142, 32)
        Me.LabelADC.Name = "LabelADC"
        Me.LabelADC.TabIndex = 3
        Me.LabelADC.Text = "not available"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "LCD"
        '
        'LabelLCD
        '
        Me.LabelLCD.AutoSize = True
        Me.LabelLCD.Location = New System.Drawing.Point(142, 52)
        Me.LabelLCD.Name = "LabelLCD"
        Me.LabelLCD.TabIndex = 5
        Me.LabelLCD.Text = "not available"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Reference"
        '
        'LabelReference
        '
        Me.LabelReference.AutoSize = True
        Me.LabelReference.Location = New System.Drawing.Point(142, 72)
        Me.LabelReference.Name = "LabelReference"
        Me.LabelReference.TabIndex = 7
        Me.LabelReference.Text = "not available"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Baudrate"
        '
        'LabelBaudrate
        '
        Me.LabelBaudrate.AutoSize = True
        Me.LabelBaudrate.Location = New System.Drawing.Point(142, 92)
        Me.LabelBaudrate.Name = "LabelBaudrate"
        Me.LabelBaudrate.TabIndex = 9
        Me.LabelBaudrate.Text = "not available"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Interface"
        '
        'LabelCInterface
        '
        Me.LabelCInterface.AutoSize = True
        Me.LabelCInterface.Location = New System.Drawing.Point(142, 112)
        Me.LabelCInterface.Name = "LabelCInterface"
        Me.LabelCInterface.TabIndex = 11
        Me.LabelCInterface.Text = "not available"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Switching mode"
        '
        'LabelSwitchingState
        '
        Me.LabelSwitchingState.AutoSize = True
        Me.LabelSwitchingState.Location = New System.Drawing.Point(142, 132)
        Me.LabelSwitchingState.Name = "LabelSwitchingState"
        Me.LabelSwitchingState.TabIndex = 13
        Me.LabelSwitchingState.Text = "not available"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Charging"
        '
        'LabelCharging
        '
        Me.LabelCharging.AutoSize = True
        Me.LabelCharging.Location = New System.Drawing.Point(142, 20)
        Me.LabelCharging.Name = "LabelCharging"
        Me.LabelCharging.TabIndex = 15
        Me.LabelCharging.Text = "not available"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Charge current"
        '
        'LabelChargeCurrent
        '
        Me.LabelChargeCurrent.AutoSize = True
        Me.LabelChargeCurrent.Location = New System.Drawing.Point(142, 40)
        Me.LabelChargeCurrent.Name = "LabelChargeCurrent"
        Me.LabelChargeCurrent.TabIndex = 17
        Me.LabelChargeCurrent.Text = "not available"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.LabelCharging)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.LabelChargeCurrent)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(280, 66)
        Me.GroupBox7.TabIndex = 18
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Charging"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Charge period length"
        '
        'LabelCPL
        '
        Me.LabelCPL.AutoSize = True
        Me.LabelCPL.Location = New System.Drawing.Point(142, 20)
        Me.LabelCPL.Name = "LabelCPL"
        Me.LabelCPL.TabIndex = 20
        Me.LabelCPL.Text = "not available"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Charge polarity"
        '
        'LabelCP
        '
        Me.LabelCP.AutoSize = True
        Me.LabelCP.Location = New System.Drawing.Point(142, 40)
        Me.LabelCP.Name = "LabelCP"
        Me.LabelCP.TabIndex = 22
        Me.LabelCP.Text = "not available"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Controls.Add(Me.LabelCPL)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.LabelCP)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 230)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(280, 66)
        Me.GroupBox8.TabIndex = 23
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Charge pulse"
        '
        'ButtonDetails
        '
        Me.ButtonDetails.Location = New System.Drawing.Point(12, 300)
        Me.ButtonDetails.Name = "ButtonDetails"
        Me.ButtonDetails.Size = New System.Drawing.Size(100, 23)
        Me.ButtonDetails.TabIndex = 24
        Me.ButtonDetails.Text = "Board details"
        Me.ButtonDetails.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(304, 335)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelSummertime)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelADC)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelLCD)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelReference)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelBaudrate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LabelCInterface)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelSwitchingState)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.ButtonDetails)
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BRAVATRA Configurator -set data-"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelSummertime As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LabelADC As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LabelLCD As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents LabelReference As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LabelBaudrate As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents LabelCInterface As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents LabelSwitchingState As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents LabelCharging As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents LabelChargeCurrent As Label
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents LabelCPL As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents LabelCP As Label
    Friend WithEvents ButtonDetails As Button
End Class
