<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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
        Me.LabelID = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelSerial = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelBoardRev = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelInterface = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelSDCard = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelTempSensor = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelCharging = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID"
        '
        'LabelID
        '
        Me.LabelID.AutoSize = True
        Me.LabelID.Location = New System.Drawing.Point(142, 12)
        Me.LabelID.Name = "LabelID"
        Me.LabelID.TabIndex = 1
        Me.LabelID.Text = "not available"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Serial"
        '
        'LabelSerial
        '
        Me.LabelSerial.AutoSize = True
        Me.LabelSerial.Location = New System.Drawing.Point(142, 32)
        Me.LabelSerial.Name = "LabelSerial"
        Me.LabelSerial.TabIndex = 3
        Me.LabelSerial.Text = "not available"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Board revision"
        '
        'LabelBoardRev
        '
        Me.LabelBoardRev.AutoSize = True
        Me.LabelBoardRev.Location = New System.Drawing.Point(142, 52)
        Me.LabelBoardRev.Name = "LabelBoardRev"
        Me.LabelBoardRev.TabIndex = 5
        Me.LabelBoardRev.Text = "not available"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Interface"
        '
        'LabelInterface
        '
        Me.LabelInterface.AutoSize = True
        Me.LabelInterface.Location = New System.Drawing.Point(142, 72)
        Me.LabelInterface.Name = "LabelInterface"
        Me.LabelInterface.TabIndex = 7
        Me.LabelInterface.Text = "not available"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "SD card"
        '
        'LabelSDCard
        '
        Me.LabelSDCard.AutoSize = True
        Me.LabelSDCard.Location = New System.Drawing.Point(142, 92)
        Me.LabelSDCard.Name = "LabelSDCard"
        Me.LabelSDCard.TabIndex = 9
        Me.LabelSDCard.Text = "not available"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Temperature sensor"
        '
        'LabelTempSensor
        '
        Me.LabelTempSensor.AutoSize = True
        Me.LabelTempSensor.Location = New System.Drawing.Point(142, 112)
        Me.LabelTempSensor.Name = "LabelTempSensor"
        Me.LabelTempSensor.TabIndex = 11
        Me.LabelTempSensor.Text = "not available"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Charging"
        '
        'LabelCharging
        '
        Me.LabelCharging.AutoSize = True
        Me.LabelCharging.Location = New System.Drawing.Point(142, 132)
        Me.LabelCharging.Name = "LabelCharging"
        Me.LabelCharging.TabIndex = 13
        Me.LabelCharging.Text = "not available"
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(284, 160)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelSerial)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelBoardRev)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelInterface)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelSDCard)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LabelTempSensor)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelCharging)
        Me.Name = "Form5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BRAVATRA board details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelID As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LabelSerial As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LabelBoardRev As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents LabelInterface As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LabelSDCard As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents LabelTempSensor As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents LabelCharging As Label
End Class
