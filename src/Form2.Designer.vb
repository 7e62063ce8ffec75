<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TestLabel = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.LabelClock = New System.Windows.Forms.Label()
        Me.LabelCharging = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelChargeCurrent = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelBattVoltage = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelSwitching = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelLastActionTime = New System.Windows.Forms.Label()
        Me.LabelFirmware = New System.Windows.Forms.Label()
        Me.LabelNextActionTime = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelCurrentState = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelLastReset = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelLastAction = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelTemperature = New System.Windows.Forms.Label()
        Me.LabelTempValue = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.LabelNextAction = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.ButtonGetData = New System.Windows.Forms.Button()
        Me.ButtonSetData = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 250
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 46)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(361, 248)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.TestLabel)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(315, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(387, 329)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Images"
        '
        'TestLabel
        '
        Me.TestLabel.AutoSize = True
        Me.TestLabel.Location = New System.Drawing.Point(53, 19)
        Me.TestLabel.Name = "TestLabel"
        Me.TestLabel.Size = New System.Drawing.Size(54, 13)
        Me.TestLabel.TabIndex = 27
        Me.TestLabel.Text = "TestLabel"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(14, 306)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox1.TabIndex = 26
        Me.CheckBox1.Text = "Disable diashow"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.LabelTime)
        Me.GroupBox1.Controls.Add(Me.LabelClock)
        Me.GroupBox1.Controls.Add(Me.LabelCharging)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.LabelChargeCurrent)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.LabelBattVoltage)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.LabelSwitching)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.LabelLastActionTime)
        Me.GroupBox1.Controls.Add(Me.LabelFirmware)
        Me.GroupBox1.Controls.Add(Me.LabelNextActionTime)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.LabelCurrentState)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.LabelLastReset)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.LabelLastAction)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.LabelTemperature)
        Me.GroupBox1.Controls.Add(Me.LabelTempValue)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LabelStatus)
        Me.GroupBox1.Controls.Add(Me.LabelNextAction)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(284, 329)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data"
        '
        'LabelTime
        '
        Me.LabelTime.AutoSize = True
        Me.LabelTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelTime.Location = New System.Drawing.Point(103, 20)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(56, 13)
        Me.LabelTime.TabIndex = 6
        Me.LabelTime.Text = "LabelTime"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelClock
        '
        Me.LabelClock.AutoSize = True
        Me.LabelClock.BackColor = System.Drawing.Color.Transparent
        Me.LabelClock.Location = New System.Drawing.Point(210, 20)
        Me.LabelClock.Name = "LabelClock"
        Me.LabelClock.Size = New System.Drawing.Size(45, 13)
        Me.LabelClock.TabIndex = 209
        Me.LabelClock.Text = "Label12"
        '
        'LabelCharging
        '
        Me.LabelCharging.AutoSize = True
        Me.LabelCharging.Location = New System.Drawing.Point(103, 166)
        Me.LabelCharging.Name = "LabelCharging"
        Me.LabelCharging.Size = New System.Drawing.Size(75, 13)
        Me.LabelCharging.TabIndex = 206
        Me.LabelCharging.Text = "LabelCharging"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(27, 166)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 205
        Me.Label15.Text = "Charging"
        '
        'LabelChargeCurrent
        '
        Me.LabelChargeCurrent.AutoSize = True
        Me.LabelChargeCurrent.Location = New System.Drawing.Point(103, 146)
        Me.LabelChargeCurrent.Name = "LabelChargeCurrent"
        Me.LabelChargeCurrent.Size = New System.Drawing.Size(101, 13)
        Me.LabelChargeCurrent.TabIndex = 204
        Me.LabelChargeCurrent.Text = "LabelChargeCurrent"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(27, 146)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 13)
        Me.Label13.TabIndex = 203
        Me.Label13.Text = "Charge Current"
        '
        'LabelBattVoltage
        '
        Me.LabelBattVoltage.AutoSize = True
        Me.LabelBattVoltage.Location = New System.Drawing.Point(103, 127)
        Me.LabelBattVoltage.Name = "LabelBattVoltage"
        Me.LabelBattVoltage.Size = New System.Drawing.Size(88, 13)
        Me.LabelBattVoltage.TabIndex = 202
        Me.LabelBattVoltage.Text = "LabelBattVoltage"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(27, 127)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.TabIndex = 201
        Me.Label11.Text = "Input Voltage"
        '
        'LabelSwitching
        '
        Me.LabelSwitching.AutoSize = True
        Me.LabelSwitching.BackColor = System.Drawing.Color.Transparent
        Me.LabelSwitching.Location = New System.Drawing.Point(102, 218)
        Me.LabelSwitching.Name = "LabelSwitching"
        Me.LabelSwitching.Size = New System.Drawing.Size(13, 13)
        Me.LabelSwitching.TabIndex = 200
        Me.LabelSwitching.Text = "L"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(103, 187)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Label10"
        '
        'LabelLastActionTime
        '
        Me.LabelLastActionTime.AutoSize = True
        Me.LabelLastActionTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelLastActionTime.Location = New System.Drawing.Point(167, 229)
        Me.LabelLastActionTime.Name = "LabelLastActionTime"
        Me.LabelLastActionTime.Size = New System.Drawing.Size(106, 13)
        Me.LabelLastActionTime.TabIndex = 16
        Me.LabelLastActionTime.Text = "LabelLastActionTime"
        '
        'LabelFirmware
        '
        Me.LabelFirmware.AutoSize = True
        Me.LabelFirmware.BackColor = System.Drawing.Color.Transparent
        Me.LabelFirmware.Location = New System.Drawing.Point(103, 273)
        Me.LabelFirmware.Name = "LabelFirmware"
        Me.LabelFirmware.Size = New System.Drawing.Size(39, 13)
        Me.LabelFirmware.TabIndex = 24
        Me.LabelFirmware.Text = "Label8"
        '
        'LabelNextActionTime
        '
        Me.LabelNextActionTime.AutoSize = True
        Me.LabelNextActionTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelNextActionTime.Location = New System.Drawing.Point(167, 208)
        Me.LabelNextActionTime.Name = "LabelNextActionTime"
        Me.LabelNextActionTime.Size = New System.Drawing.Size(108, 13)
        Me.LabelNextActionTime.TabIndex = 15
        Me.LabelNextActionTime.Text = "LabelNextActionTime"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(27, 187)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "RTC Voltage"
        '
        'LabelCurrentState
        '
        Me.LabelCurrentState.AutoSize = True
        Me.LabelCurrentState.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurrentState.Location = New System.Drawing.Point(103, 251)
        Me.LabelCurrentState.Name = "LabelCurrentState"
        Me.LabelCurrentState.Size = New System.Drawing.Size(39, 13)
        Me.LabelCurrentState.TabIndex = 22
        Me.LabelCurrentState.Text = "Label6"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(103, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Label8"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(27, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Pwr Dissipation"
        '
        'LabelLastReset
        '
        Me.LabelLastReset.AutoSize = True
        Me.LabelLastReset.BackColor = System.Drawing.Color.Transparent
        Me.LabelLastReset.Location = New System.Drawing.Point(103, 62)
        Me.LabelLastReset.Name = "LabelLastReset"
        Me.LabelLastReset.Size = New System.Drawing.Size(81, 13)
        Me.LabelLastReset.TabIndex = 19
        Me.LabelLastReset.Text = "LabelLastReset"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(27, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Last Reset"
        '
        'LabelLastAction
        '
        Me.LabelLastAction.AutoSize = True
        Me.LabelLastAction.BackColor = System.Drawing.Color.Transparent
        Me.LabelLastAction.Location = New System.Drawing.Point(103, 229)
        Me.LabelLastAction.Name = "LabelLastAction"
        Me.LabelLastAction.Size = New System.Drawing.Size(39, 13)
        Me.LabelLastAction.TabIndex = 12
        Me.LabelLastAction.Text = "Label5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(26, 273)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Firmware"
        '
        'LabelTemperature
        '
        Me.LabelTemperature.AutoSize = True
        Me.LabelTemperature.BackColor = System.Drawing.Color.Transparent
        Me.LabelTemperature.Location = New System.Drawing.Point(26, 85)
        Me.LabelTemperature.Name = "LabelTemperature"
        Me.LabelTemperature.Size = New System.Drawing.Size(61, 13)
        Me.LabelTemperature.TabIndex = 17
        Me.LabelTemperature.Text = "Temperatur"
        '
        'LabelTempValue
        '
        Me.LabelTempValue.AutoSize = True
        Me.LabelTempValue.BackColor = System.Drawing.Color.Transparent
        Me.LabelTempValue.Location = New System.Drawing.Point(103, 85)
        Me.LabelTempValue.Name = "LabelTempValue"
        Me.LabelTempValue.Size = New System.Drawing.Size(87, 13)
        Me.LabelTempValue.TabIndex = 18
        Me.LabelTempValue.Text = "LabelTempValue"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(26, 251)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Current State"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(27, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Status"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(26, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Time"
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatus.Location = New System.Drawing.Point(103, 41)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(63, 13)
        Me.LabelStatus.TabIndex = 5
        Me.LabelStatus.Text = "LabelStatus"
        '
        'LabelNextAction
        '
        Me.LabelNextAction.AutoSize = True
        Me.LabelNextAction.BackColor = System.Drawing.Color.Transparent
        Me.LabelNextAction.Location = New System.Drawing.Point(103, 208)
        Me.LabelNextAction.Name = "LabelNextAction"
        Me.LabelNextAction.Size = New System.Drawing.Size(39, 13)
        Me.LabelNextAction.TabIndex = 11
        Me.LabelNextAction.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(27, 229)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Last Action"
        '
        'Label
        '
        Me.Label.AutoSize = True
        Me.Label.BackColor = System.Drawing.Color.Transparent
        Me.Label.Location = New System.Drawing.Point(27, 208)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(62, 13)
        Me.Label.TabIndex = 7
        Me.Label.Text = "Next Action"
        '
        'ButtonGetData
        '
        Me.ButtonGetData.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonGetData.Location = New System.Drawing.Point(29, 307)
        Me.ButtonGetData.Name = "ButtonGetData"
        Me.ButtonGetData.Size = New System.Drawing.Size(75, 23)
        Me.ButtonGetData.TabIndex = 8
        Me.ButtonGetData.Text = "Get Data"
        Me.ButtonGetData.UseVisualStyleBackColor = False
        '
        'ButtonSetData
        '
        Me.ButtonSetData.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonSetData.Location = New System.Drawing.Point(119, 307)
        Me.ButtonSetData.Name = "ButtonSetData"
        Me.ButtonSetData.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSetData.TabIndex = 9
        Me.ButtonSetData.Text = "Set Data"
        Me.ButtonSetData.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonClose.Location = New System.Drawing.Point(212, 307)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClose.TabIndex = 13
        Me.ButtonClose.Text = "Exit"
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripRestore, Me.ToolStripExit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(114, 48)
        '
        'ToolStripRestore
        '
        Me.ToolStripRestore.Name = "ToolStripRestore"
        Me.ToolStripRestore.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripRestore.Text = "Restore"
        '
        'ToolStripExit
        '
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripExit.Text = "Exit"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'Timer3
        '
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(716, 360)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonSetData)
        Me.Controls.Add(Me.ButtonGetData)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BRAVATRA-1a Configurator"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LabelStatus As Label
    Friend WithEvents LabelTime As Label
    Friend WithEvents Label As Label
    Friend WithEvents ButtonGetData As Button
    Friend WithEvents ButtonSetData As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents LabelNextAction As Label
    Friend WithEvents LabelLastAction As Label
    Friend WithEvents ButtonClose As Button
    Friend WithEvents LabelNextActionTime As Label
    Friend WithEvents LabelLastActionTime As Label
    Friend WithEvents LabelTemperature As Label
    Friend WithEvents LabelTempValue As Label
    Friend WithEvents LabelLastReset As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LabelCurrentState As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents LabelFirmware As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents LabelSwitching As Label
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripRestore As ToolStripMenuItem
    Friend WithEvents ToolStripExit As ToolStripMenuItem
    Friend WithEvents LabelCharging As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents LabelChargeCurrent As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents LabelBattVoltage As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Timer2 As Timer
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents LabelClock As Label
    Friend WithEvents TestLabel As Label
    Friend WithEvents Timer3 As Timer
End Class
