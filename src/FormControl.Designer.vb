<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormControl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TimerControl = New System.Windows.Forms.Timer(Me.components)
        Me.BtnConfig = New System.Windows.Forms.Button()
        Me.BtnClearFault = New System.Windows.Forms.Button()
        Me.lblCPM = New System.Windows.Forms.Label()
        Me.lblPressure = New System.Windows.Forms.Label()
        Me.PanelCurrentSettings = New System.Windows.Forms.Panel()
        Me.lblPress2 = New System.Windows.Forms.Label()
        Me.lblFlo3 = New System.Windows.Forms.Label()
        Me.lblFlo2 = New System.Windows.Forms.Label()
        Me.lblPressSetpt = New System.Windows.Forms.Label()
        Me.lblPressSet = New System.Windows.Forms.Label()
        Me.lblRun = New System.Windows.Forms.Label()
        Me.lblSleep = New System.Windows.Forms.Label()
        Me.lblRunSetpt = New System.Windows.Forms.Label()
        Me.lblSleepSetpt = New System.Windows.Forms.Label()
        Me.lblMotorCmdHz = New System.Windows.Forms.Label()
        Me.lblFault = New System.Windows.Forms.Label()
        Me.PanelLiveData = New System.Windows.Forms.Panel()
        Me.lblPress1 = New System.Windows.Forms.Label()
        Me.lblFreq = New System.Windows.Forms.Label()
        Me.lblPress = New System.Windows.Forms.Label()
        Me.lblCMDhz = New System.Windows.Forms.Label()
        Me.LabelFlowRate = New System.Windows.Forms.Label()
        Me.LabelCPM = New System.Windows.Forms.Label()
        Me.lblFlo1 = New System.Windows.Forms.Label()
        Me.lblFlowRate = New System.Windows.Forms.Label()
        Me.LblMotorRunning = New System.Windows.Forms.Label()
        Me.PanelFault = New System.Windows.Forms.Panel()
        Me.LabelFaultDisp = New System.Windows.Forms.Label()
        Me.btnAlarms = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNwkConfig = New System.Windows.Forms.Button()
        Me.PanelCurrentSettings.SuspendLayout()
        Me.PanelLiveData.SuspendLayout()
        Me.PanelFault.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerControl
        '
        '
        'BtnConfig
        '
        Me.BtnConfig.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConfig.Location = New System.Drawing.Point(265, 221)
        Me.BtnConfig.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnConfig.Name = "BtnConfig"
        Me.BtnConfig.Size = New System.Drawing.Size(110, 29)
        Me.BtnConfig.TabIndex = 36
        Me.BtnConfig.Text = "Config"
        Me.BtnConfig.UseVisualStyleBackColor = True
        '
        'BtnClearFault
        '
        Me.BtnClearFault.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnClearFault.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClearFault.Location = New System.Drawing.Point(61, 88)
        Me.BtnClearFault.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnClearFault.Name = "BtnClearFault"
        Me.BtnClearFault.Size = New System.Drawing.Size(125, 23)
        Me.BtnClearFault.TabIndex = 41
        Me.BtnClearFault.Text = "Clear Fault"
        Me.BtnClearFault.UseVisualStyleBackColor = True
        '
        'lblCPM
        '
        Me.lblCPM.AutoSize = True
        Me.lblCPM.Location = New System.Drawing.Point(3, 7)
        Me.lblCPM.Name = "lblCPM"
        Me.lblCPM.Size = New System.Drawing.Size(35, 16)
        Me.lblCPM.TabIndex = 43
        Me.lblCPM.Text = "CPM"
        '
        'lblPressure
        '
        Me.lblPressure.AutoSize = True
        Me.lblPressure.Location = New System.Drawing.Point(3, 103)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(57, 16)
        Me.lblPressure.TabIndex = 45
        Me.lblPressure.Text = "Pressure"
        '
        'PanelCurrentSettings
        '
        Me.PanelCurrentSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCurrentSettings.Controls.Add(Me.lblPress2)
        Me.PanelCurrentSettings.Controls.Add(Me.lblFlo3)
        Me.PanelCurrentSettings.Controls.Add(Me.lblFlo2)
        Me.PanelCurrentSettings.Controls.Add(Me.lblPressSetpt)
        Me.PanelCurrentSettings.Controls.Add(Me.lblPressSet)
        Me.PanelCurrentSettings.Controls.Add(Me.lblRun)
        Me.PanelCurrentSettings.Controls.Add(Me.lblSleep)
        Me.PanelCurrentSettings.Controls.Add(Me.lblRunSetpt)
        Me.PanelCurrentSettings.Controls.Add(Me.lblSleepSetpt)
        Me.PanelCurrentSettings.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelCurrentSettings.Location = New System.Drawing.Point(264, 13)
        Me.PanelCurrentSettings.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelCurrentSettings.Name = "PanelCurrentSettings"
        Me.PanelCurrentSettings.Size = New System.Drawing.Size(231, 101)
        Me.PanelCurrentSettings.TabIndex = 47
        '
        'lblPress2
        '
        Me.lblPress2.Location = New System.Drawing.Point(123, 71)
        Me.lblPress2.Name = "lblPress2"
        Me.lblPress2.Size = New System.Drawing.Size(36, 16)
        Me.lblPress2.TabIndex = 68
        Me.lblPress2.Text = "Unit"
        Me.lblPress2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFlo3
        '
        Me.lblFlo3.Location = New System.Drawing.Point(123, 7)
        Me.lblFlo3.Name = "lblFlo3"
        Me.lblFlo3.Size = New System.Drawing.Size(36, 16)
        Me.lblFlo3.TabIndex = 65
        Me.lblFlo3.Text = "Unit"
        Me.lblFlo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFlo2
        '
        Me.lblFlo2.Location = New System.Drawing.Point(123, 39)
        Me.lblFlo2.Name = "lblFlo2"
        Me.lblFlo2.Size = New System.Drawing.Size(36, 16)
        Me.lblFlo2.TabIndex = 65
        Me.lblFlo2.Text = "Unit"
        Me.lblFlo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPressSetpt
        '
        Me.lblPressSetpt.Location = New System.Drawing.Point(4, 69)
        Me.lblPressSetpt.Name = "lblPressSetpt"
        Me.lblPressSetpt.Size = New System.Drawing.Size(110, 20)
        Me.lblPressSetpt.TabIndex = 70
        Me.lblPressSetpt.Text = "Pressure Setpoint"
        Me.lblPressSetpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPressSet
        '
        Me.lblPressSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPressSet.Location = New System.Drawing.Point(165, 67)
        Me.lblPressSet.Name = "lblPressSet"
        Me.lblPressSet.Size = New System.Drawing.Size(60, 24)
        Me.lblPressSet.TabIndex = 69
        Me.lblPressSet.Text = "PressSet"
        Me.lblPressSet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRun
        '
        Me.lblRun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRun.Location = New System.Drawing.Point(165, 3)
        Me.lblRun.Name = "lblRun"
        Me.lblRun.Size = New System.Drawing.Size(60, 24)
        Me.lblRun.TabIndex = 68
        Me.lblRun.Text = "Run"
        Me.lblRun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSleep
        '
        Me.lblSleep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSleep.Location = New System.Drawing.Point(165, 35)
        Me.lblSleep.Name = "lblSleep"
        Me.lblSleep.Size = New System.Drawing.Size(60, 24)
        Me.lblSleep.TabIndex = 67
        Me.lblSleep.Text = "Sleep"
        Me.lblSleep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRunSetpt
        '
        Me.lblRunSetpt.Location = New System.Drawing.Point(4, 5)
        Me.lblRunSetpt.Name = "lblRunSetpt"
        Me.lblRunSetpt.Size = New System.Drawing.Size(120, 20)
        Me.lblRunSetpt.TabIndex = 64
        Me.lblRunSetpt.Text = "Run Setpoint"
        Me.lblRunSetpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSleepSetpt
        '
        Me.lblSleepSetpt.Location = New System.Drawing.Point(4, 37)
        Me.lblSleepSetpt.Name = "lblSleepSetpt"
        Me.lblSleepSetpt.Size = New System.Drawing.Size(120, 20)
        Me.lblSleepSetpt.TabIndex = 65
        Me.lblSleepSetpt.Text = "Sleep Setpoint"
        Me.lblSleepSetpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMotorCmdHz
        '
        Me.lblMotorCmdHz.AutoSize = True
        Me.lblMotorCmdHz.Location = New System.Drawing.Point(3, 71)
        Me.lblMotorCmdHz.Name = "lblMotorCmdHz"
        Me.lblMotorCmdHz.Size = New System.Drawing.Size(119, 16)
        Me.lblMotorCmdHz.TabIndex = 48
        Me.lblMotorCmdHz.Text = "Motor Command Hz"
        '
        'lblFault
        '
        Me.lblFault.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblFault.Location = New System.Drawing.Point(109, 26)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.Size = New System.Drawing.Size(35, 16)
        Me.lblFault.TabIndex = 50
        Me.lblFault.Text = "Fault"
        Me.lblFault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelLiveData
        '
        Me.PanelLiveData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelLiveData.Controls.Add(Me.lblPress1)
        Me.PanelLiveData.Controls.Add(Me.lblFreq)
        Me.PanelLiveData.Controls.Add(Me.lblPress)
        Me.PanelLiveData.Controls.Add(Me.lblCMDhz)
        Me.PanelLiveData.Controls.Add(Me.LabelFlowRate)
        Me.PanelLiveData.Controls.Add(Me.LabelCPM)
        Me.PanelLiveData.Controls.Add(Me.lblFlo1)
        Me.PanelLiveData.Controls.Add(Me.lblFlowRate)
        Me.PanelLiveData.Controls.Add(Me.lblCPM)
        Me.PanelLiveData.Controls.Add(Me.lblMotorCmdHz)
        Me.PanelLiveData.Controls.Add(Me.lblPressure)
        Me.PanelLiveData.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelLiveData.Location = New System.Drawing.Point(11, 13)
        Me.PanelLiveData.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelLiveData.Name = "PanelLiveData"
        Me.PanelLiveData.Size = New System.Drawing.Size(247, 131)
        Me.PanelLiveData.TabIndex = 52
        '
        'lblPress1
        '
        Me.lblPress1.Location = New System.Drawing.Point(140, 103)
        Me.lblPress1.Name = "lblPress1"
        Me.lblPress1.Size = New System.Drawing.Size(36, 16)
        Me.lblPress1.TabIndex = 67
        Me.lblPress1.Text = "Unit"
        Me.lblPress1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFreq
        '
        Me.lblFreq.Location = New System.Drawing.Point(140, 71)
        Me.lblFreq.Name = "lblFreq"
        Me.lblFreq.Size = New System.Drawing.Size(36, 16)
        Me.lblFreq.TabIndex = 66
        Me.lblFreq.Text = "Unit"
        Me.lblFreq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPress
        '
        Me.lblPress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPress.Location = New System.Drawing.Point(182, 99)
        Me.lblPress.Name = "lblPress"
        Me.lblPress.Size = New System.Drawing.Size(60, 24)
        Me.lblPress.TabIndex = 68
        Me.lblPress.Text = "Press"
        Me.lblPress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCMDhz
        '
        Me.lblCMDhz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCMDhz.Location = New System.Drawing.Point(182, 67)
        Me.lblCMDhz.Name = "lblCMDhz"
        Me.lblCMDhz.Size = New System.Drawing.Size(60, 24)
        Me.lblCMDhz.TabIndex = 67
        Me.lblCMDhz.Text = "CMD Hz"
        Me.lblCMDhz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelFlowRate
        '
        Me.LabelFlowRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFlowRate.Location = New System.Drawing.Point(182, 35)
        Me.LabelFlowRate.Name = "LabelFlowRate"
        Me.LabelFlowRate.Size = New System.Drawing.Size(60, 24)
        Me.LabelFlowRate.TabIndex = 66
        Me.LabelFlowRate.Text = "Flow"
        Me.LabelFlowRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCPM
        '
        Me.LabelCPM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCPM.Location = New System.Drawing.Point(182, 3)
        Me.LabelCPM.Name = "LabelCPM"
        Me.LabelCPM.Size = New System.Drawing.Size(60, 24)
        Me.LabelCPM.TabIndex = 65
        Me.LabelCPM.Text = "CPM"
        Me.LabelCPM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFlo1
        '
        Me.lblFlo1.Location = New System.Drawing.Point(140, 39)
        Me.lblFlo1.Name = "lblFlo1"
        Me.lblFlo1.Size = New System.Drawing.Size(36, 16)
        Me.lblFlo1.TabIndex = 64
        Me.lblFlo1.Text = "Unit"
        Me.lblFlo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFlowRate
        '
        Me.lblFlowRate.AutoSize = True
        Me.lblFlowRate.Location = New System.Drawing.Point(3, 39)
        Me.lblFlowRate.Name = "lblFlowRate"
        Me.lblFlowRate.Size = New System.Drawing.Size(83, 16)
        Me.lblFlowRate.TabIndex = 61
        Me.lblFlowRate.Text = "Flow Rt Label"
        '
        'LblMotorRunning
        '
        Me.LblMotorRunning.BackColor = System.Drawing.SystemColors.Control
        Me.LblMotorRunning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMotorRunning.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMotorRunning.Location = New System.Drawing.Point(7, 62)
        Me.LblMotorRunning.Name = "LblMotorRunning"
        Me.LblMotorRunning.Size = New System.Drawing.Size(213, 29)
        Me.LblMotorRunning.TabIndex = 54
        Me.LblMotorRunning.Text = "Motor Running"
        Me.LblMotorRunning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelFault
        '
        Me.PanelFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFault.Controls.Add(Me.LabelFaultDisp)
        Me.PanelFault.Controls.Add(Me.BtnClearFault)
        Me.PanelFault.Controls.Add(Me.lblFault)
        Me.PanelFault.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelFault.Location = New System.Drawing.Point(12, 152)
        Me.PanelFault.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelFault.Name = "PanelFault"
        Me.PanelFault.Size = New System.Drawing.Size(246, 139)
        Me.PanelFault.TabIndex = 53
        '
        'LabelFaultDisp
        '
        Me.LabelFaultDisp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelFaultDisp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFaultDisp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFaultDisp.Location = New System.Drawing.Point(15, 51)
        Me.LabelFaultDisp.Name = "LabelFaultDisp"
        Me.LabelFaultDisp.Size = New System.Drawing.Size(215, 29)
        Me.LabelFaultDisp.TabIndex = 52
        Me.LabelFaultDisp.Text = "Fault"
        Me.LabelFaultDisp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAlarms
        '
        Me.btnAlarms.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlarms.Location = New System.Drawing.Point(384, 221)
        Me.btnAlarms.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAlarms.Name = "btnAlarms"
        Me.btnAlarms.Size = New System.Drawing.Size(111, 29)
        Me.btnAlarms.TabIndex = 61
        Me.btnAlarms.Text = "Alarms"
        Me.btnAlarms.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.FlatAppearance.BorderSize = 2
        Me.btnStop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnStop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnStop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnStop.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(7, 7)
        Me.btnStop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(102, 46)
        Me.btnStop.TabIndex = 62
        Me.btnStop.Text = "Stp"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.FlatAppearance.BorderSize = 2
        Me.btnStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnStart.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(118, 7)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(102, 46)
        Me.btnStart.TabIndex = 63
        Me.btnStart.Text = "Strt"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnStart)
        Me.Panel1.Controls.Add(Me.LblMotorRunning)
        Me.Panel1.Controls.Add(Me.btnStop)
        Me.Panel1.Location = New System.Drawing.Point(265, 121)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 98)
        Me.Panel1.TabIndex = 64
        '
        'btnNwkConfig
        '
        Me.btnNwkConfig.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNwkConfig.Location = New System.Drawing.Point(265, 257)
        Me.btnNwkConfig.Name = "btnNwkConfig"
        Me.btnNwkConfig.Size = New System.Drawing.Size(230, 35)
        Me.btnNwkConfig.TabIndex = 65
        Me.btnNwkConfig.Text = "Network Config"
        Me.btnNwkConfig.UseVisualStyleBackColor = True
        '
        'FormControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 304)
        Me.Controls.Add(Me.btnNwkConfig)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnAlarms)
        Me.Controls.Add(Me.PanelFault)
        Me.Controls.Add(Me.PanelLiveData)
        Me.Controls.Add(Me.PanelCurrentSettings)
        Me.Controls.Add(Me.BtnConfig)
        Me.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormControl"
        Me.Text = "VB.net 2005 ModBus TCP/IP Master protocol Demo"
        Me.PanelCurrentSettings.ResumeLayout(False)
        Me.PanelLiveData.ResumeLayout(False)
        Me.PanelLiveData.PerformLayout()
        Me.PanelFault.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerControl As System.Windows.Forms.Timer
    Friend WithEvents BtnConfig As System.Windows.Forms.Button
    Friend WithEvents BtnClearFault As System.Windows.Forms.Button
    Friend WithEvents lblCPM As System.Windows.Forms.Label
    Friend WithEvents lblPressure As System.Windows.Forms.Label
    Friend WithEvents PanelCurrentSettings As System.Windows.Forms.Panel
    Friend WithEvents lblMotorCmdHz As System.Windows.Forms.Label
    Friend WithEvents lblFault As System.Windows.Forms.Label
    Friend WithEvents PanelLiveData As System.Windows.Forms.Panel
    Friend WithEvents PanelFault As System.Windows.Forms.Panel
    Friend WithEvents LblMotorRunning As System.Windows.Forms.Label
    Friend WithEvents btnAlarms As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lblFlowRate As System.Windows.Forms.Label
    Friend WithEvents lblFlo1 As System.Windows.Forms.Label
    Friend WithEvents LabelCPM As System.Windows.Forms.Label
    Friend WithEvents LabelFlowRate As System.Windows.Forms.Label
    Friend WithEvents lblCMDhz As System.Windows.Forms.Label
    Friend WithEvents lblPress As System.Windows.Forms.Label
    Friend WithEvents LabelFaultDisp As System.Windows.Forms.Label
    Friend WithEvents lblRunSetpt As System.Windows.Forms.Label
    Friend WithEvents lblSleepSetpt As System.Windows.Forms.Label
    Friend WithEvents lblRun As System.Windows.Forms.Label
    Friend WithEvents lblSleep As System.Windows.Forms.Label
    Friend WithEvents lblPressSet As System.Windows.Forms.Label
    Friend WithEvents lblPressSetpt As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblFlo3 As System.Windows.Forms.Label
    Friend WithEvents lblFlo2 As System.Windows.Forms.Label
    Friend WithEvents lblFreq As System.Windows.Forms.Label
    Friend WithEvents lblPress1 As System.Windows.Forms.Label
    Friend WithEvents lblPress2 As System.Windows.Forms.Label
    Friend WithEvents btnNwkConfig As System.Windows.Forms.Button

End Class
