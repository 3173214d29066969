<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfig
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
        Me.TimerConfig = New System.Windows.Forms.Timer(Me.components)
        Me.BoxModel = New System.Windows.Forms.ComboBox()
        Me.BoxUnits = New System.Windows.Forms.ComboBox()
        Me.TextGrandTotal = New System.Windows.Forms.TextBox()
        Me.TextBatchTotal = New System.Windows.Forms.TextBox()
        Me.lblGrandTotal = New System.Windows.Forms.Label()
        Me.lblBatchTotal = New System.Windows.Forms.Label()
        Me.BtnBatchReset = New System.Windows.Forms.Button()
        Me.BtnGTReset = New System.Windows.Forms.Button()
        Me.CheckBoxCAM = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoCamOff = New System.Windows.Forms.CheckBox()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.NumericUpDownMaxPress = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownMinPress = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxAuxOn = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPressMon = New System.Windows.Forms.CheckBox()
        Me.lblAlarmEnable = New System.Windows.Forms.Label()
        Me.BoxControlMode = New System.Windows.Forms.ComboBox()
        Me.lblControlMode = New System.Windows.Forms.Label()
        Me.NumericUpDownPressSetpt = New System.Windows.Forms.NumericUpDown()
        Me.lblPressSetpt = New System.Windows.Forms.Label()
        Me.CheckBoxAutoDec = New System.Windows.Forms.CheckBox()
        Me.lblSWRev = New System.Windows.Forms.Label()
        Me.lblSystemStatus = New System.Windows.Forms.Label()
        Me.lblRunning = New System.Windows.Forms.Label()
        Me.lblAutosleepPin = New System.Windows.Forms.Label()
        Me.lblTDCPin = New System.Windows.Forms.Label()
        Me.lblResetPin = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblFlowUnits = New System.Windows.Forms.Label()
        Me.NumericUpDownSleepSetpt = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxSleepEnable = New System.Windows.Forms.CheckBox()
        Me.lblRunSetpt = New System.Windows.Forms.Label()
        Me.NumericUpDownRunSetpt = New System.Windows.Forms.NumericUpDown()
        Me.lblSleepSetpt = New System.Windows.Forms.Label()
        Me.chkAutoXducerFail = New System.Windows.Forms.CheckBox()
        Me.PanelPressLim = New System.Windows.Forms.Panel()
        Me.lblPressUnits = New System.Windows.Forms.Label()
        Me.chkMinPress = New System.Windows.Forms.CheckBox()
        Me.chkMaxPress = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblCycles = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblPressUnits2 = New System.Windows.Forms.Label()
        Me.TxtPumpName = New System.Windows.Forms.TextBox()
        Me.lblPumpName = New System.Windows.Forms.Label()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.boxLanguage = New System.Windows.Forms.ComboBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblACSplcID = New System.Windows.Forms.Label()
        Me.lblACSswRev = New System.Windows.Forms.Label()
        Me.lblPosDetectPin = New System.Windows.Forms.Label()
        Me.lblXducerValid = New System.Windows.Forms.Label()
        Me.lblVbSwRev = New System.Windows.Forms.Label()
        Me.lblVbSwRevtxt = New System.Windows.Forms.Label()
        Me.LblAlarmRly = New System.Windows.Forms.Label()
        Me.LblBPRrelay = New System.Windows.Forms.Label()
        Me.LblMaxFlo = New System.Windows.Forms.Label()
        Me.lblPLCid = New System.Windows.Forms.Label()
        Me.lblHeartBeat = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.NumCalLMA = New System.Windows.Forms.NumericUpDown()
        Me.NumCalHMA = New System.Windows.Forms.NumericUpDown()
        Me.NumCalLpsi = New System.Windows.Forms.NumericUpDown()
        Me.NumCalHpsi = New System.Windows.Forms.NumericUpDown()
        Me.LblCalHighMA = New System.Windows.Forms.Label()
        Me.LblCalLowMA = New System.Windows.Forms.Label()
        Me.LblCalLp = New System.Windows.Forms.Label()
        Me.LblCalHP = New System.Windows.Forms.Label()
        Me.BtnSecClock = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Form1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Form1BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.LblMinFlo = New System.Windows.Forms.Label()
        CType(Me.NumericUpDownMaxPress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMinPress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPressSetpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.NumericUpDownSleepSetpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRunSetpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPressLim.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.NumCalLMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCalHMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCalLpsi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCalHpsi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.Form1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Form1BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerConfig
        '
        Me.TimerConfig.Enabled = True
        Me.TimerConfig.Interval = 200
        '
        'BoxModel
        '
        Me.BoxModel.CausesValidation = False
        Me.BoxModel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BoxModel.FormattingEnabled = True
        Me.BoxModel.Items.AddRange(New Object() {"Caltetor 1500", "Caltetor 2000", "Caltetor 3000", "Caltetor 4000"})
        Me.BoxModel.Location = New System.Drawing.Point(139, 10)
        Me.BoxModel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoxModel.Name = "BoxModel"
        Me.BoxModel.Size = New System.Drawing.Size(122, 24)
        Me.BoxModel.TabIndex = 0
        '
        'BoxUnits
        '
        Me.BoxUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.BoxUnits.FormattingEnabled = True
        Me.BoxUnits.Items.AddRange(New Object() {"US", "Metric"})
        Me.BoxUnits.Location = New System.Drawing.Point(139, 41)
        Me.BoxUnits.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoxUnits.Name = "BoxUnits"
        Me.BoxUnits.Size = New System.Drawing.Size(122, 24)
        Me.BoxUnits.TabIndex = 0
        '
        'TextGrandTotal
        '
        Me.TextGrandTotal.BackColor = System.Drawing.SystemColors.Window
        Me.TextGrandTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextGrandTotal.Location = New System.Drawing.Point(131, 56)
        Me.TextGrandTotal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextGrandTotal.Name = "TextGrandTotal"
        Me.TextGrandTotal.ReadOnly = True
        Me.TextGrandTotal.Size = New System.Drawing.Size(100, 24)
        Me.TextGrandTotal.TabIndex = 13
        '
        'TextBatchTotal
        '
        Me.TextBatchTotal.BackColor = System.Drawing.SystemColors.Window
        Me.TextBatchTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBatchTotal.Location = New System.Drawing.Point(13, 56)
        Me.TextBatchTotal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBatchTotal.Name = "TextBatchTotal"
        Me.TextBatchTotal.ReadOnly = True
        Me.TextBatchTotal.Size = New System.Drawing.Size(100, 24)
        Me.TextBatchTotal.TabIndex = 14
        '
        'lblGrandTotal
        '
        Me.lblGrandTotal.Location = New System.Drawing.Point(131, 36)
        Me.lblGrandTotal.Name = "lblGrandTotal"
        Me.lblGrandTotal.Size = New System.Drawing.Size(99, 16)
        Me.lblGrandTotal.TabIndex = 15
        Me.lblGrandTotal.Text = "Grand Total"
        Me.lblGrandTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBatchTotal
        '
        Me.lblBatchTotal.Location = New System.Drawing.Point(13, 36)
        Me.lblBatchTotal.Name = "lblBatchTotal"
        Me.lblBatchTotal.Size = New System.Drawing.Size(100, 16)
        Me.lblBatchTotal.TabIndex = 16
        Me.lblBatchTotal.Text = "Batch Total"
        Me.lblBatchTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnBatchReset
        '
        Me.BtnBatchReset.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBatchReset.Location = New System.Drawing.Point(13, 85)
        Me.BtnBatchReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnBatchReset.Name = "BtnBatchReset"
        Me.BtnBatchReset.Size = New System.Drawing.Size(100, 30)
        Me.BtnBatchReset.TabIndex = 17
        Me.BtnBatchReset.Text = "Reset Batch"
        Me.BtnBatchReset.UseVisualStyleBackColor = True
        '
        'BtnGTReset
        '
        Me.BtnGTReset.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGTReset.Location = New System.Drawing.Point(131, 88)
        Me.BtnGTReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnGTReset.Name = "BtnGTReset"
        Me.BtnGTReset.Size = New System.Drawing.Size(99, 27)
        Me.BtnGTReset.TabIndex = 18
        Me.BtnGTReset.Text = "Reset GT"
        Me.BtnGTReset.UseVisualStyleBackColor = True
        '
        'CheckBoxCAM
        '
        Me.CheckBoxCAM.AutoSize = True
        Me.CheckBoxCAM.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCAM.Location = New System.Drawing.Point(13, 54)
        Me.CheckBoxCAM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBoxCAM.Name = "CheckBoxCAM"
        Me.CheckBoxCAM.Size = New System.Drawing.Size(88, 20)
        Me.CheckBoxCAM.TabIndex = 19
        Me.CheckBoxCAM.Text = "CAM Mode"
        Me.CheckBoxCAM.UseVisualStyleBackColor = True
        '
        'CheckBoxAutoCamOff
        '
        Me.CheckBoxAutoCamOff.AutoSize = True
        Me.CheckBoxAutoCamOff.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAutoCamOff.Location = New System.Drawing.Point(13, 75)
        Me.CheckBoxAutoCamOff.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBoxAutoCamOff.Name = "CheckBoxAutoCamOff"
        Me.CheckBoxAutoCamOff.Size = New System.Drawing.Size(100, 20)
        Me.CheckBoxAutoCamOff.TabIndex = 20
        Me.CheckBoxAutoCamOff.Text = "Auto CAM Off"
        Me.CheckBoxAutoCamOff.UseVisualStyleBackColor = True
        '
        'lblModel
        '
        Me.lblModel.Location = New System.Drawing.Point(11, 14)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(110, 20)
        Me.lblModel.TabIndex = 21
        Me.lblModel.Text = "Model"
        Me.lblModel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnits
        '
        Me.lblUnits.Location = New System.Drawing.Point(11, 45)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(110, 20)
        Me.lblUnits.TabIndex = 22
        Me.lblUnits.Text = "Units"
        Me.lblUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDownMaxPress
        '
        Me.NumericUpDownMaxPress.DecimalPlaces = 1
        Me.NumericUpDownMaxPress.Location = New System.Drawing.Point(170, 29)
        Me.NumericUpDownMaxPress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDownMaxPress.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericUpDownMaxPress.Name = "NumericUpDownMaxPress"
        Me.NumericUpDownMaxPress.Size = New System.Drawing.Size(60, 24)
        Me.NumericUpDownMaxPress.TabIndex = 23
        '
        'NumericUpDownMinPress
        '
        Me.NumericUpDownMinPress.DecimalPlaces = 1
        Me.NumericUpDownMinPress.Location = New System.Drawing.Point(170, 60)
        Me.NumericUpDownMinPress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDownMinPress.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericUpDownMinPress.Name = "NumericUpDownMinPress"
        Me.NumericUpDownMinPress.Size = New System.Drawing.Size(60, 24)
        Me.NumericUpDownMinPress.TabIndex = 26
        '
        'CheckBoxAuxOn
        '
        Me.CheckBoxAuxOn.AutoSize = True
        Me.CheckBoxAuxOn.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAuxOn.Location = New System.Drawing.Point(13, 33)
        Me.CheckBoxAuxOn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBoxAuxOn.Name = "CheckBoxAuxOn"
        Me.CheckBoxAuxOn.Size = New System.Drawing.Size(67, 20)
        Me.CheckBoxAuxOn.TabIndex = 27
        Me.CheckBoxAuxOn.Text = "Aux On"
        Me.CheckBoxAuxOn.UseVisualStyleBackColor = True
        '
        'CheckBoxPressMon
        '
        Me.CheckBoxPressMon.AutoSize = True
        Me.CheckBoxPressMon.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxPressMon.Location = New System.Drawing.Point(13, 117)
        Me.CheckBoxPressMon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBoxPressMon.Name = "CheckBoxPressMon"
        Me.CheckBoxPressMon.Size = New System.Drawing.Size(120, 20)
        Me.CheckBoxPressMon.TabIndex = 28
        Me.CheckBoxPressMon.Text = "Monitor Pressure"
        Me.CheckBoxPressMon.UseVisualStyleBackColor = True
        '
        'lblAlarmEnable
        '
        Me.lblAlarmEnable.Location = New System.Drawing.Point(13, 6)
        Me.lblAlarmEnable.Name = "lblAlarmEnable"
        Me.lblAlarmEnable.Size = New System.Drawing.Size(100, 20)
        Me.lblAlarmEnable.TabIndex = 30
        Me.lblAlarmEnable.Text = "Alarm Enable"
        Me.lblAlarmEnable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BoxControlMode
        '
        Me.BoxControlMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.BoxControlMode.Items.AddRange(New Object() {"Flow", "Pressure"})
        Me.BoxControlMode.Location = New System.Drawing.Point(139, 72)
        Me.BoxControlMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoxControlMode.Name = "BoxControlMode"
        Me.BoxControlMode.Size = New System.Drawing.Size(122, 24)
        Me.BoxControlMode.TabIndex = 36
        '
        'lblControlMode
        '
        Me.lblControlMode.Location = New System.Drawing.Point(11, 76)
        Me.lblControlMode.Name = "lblControlMode"
        Me.lblControlMode.Size = New System.Drawing.Size(110, 20)
        Me.lblControlMode.TabIndex = 37
        Me.lblControlMode.Text = "Control Mode"
        Me.lblControlMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDownPressSetpt
        '
        Me.NumericUpDownPressSetpt.DecimalPlaces = 1
        Me.NumericUpDownPressSetpt.Location = New System.Drawing.Point(139, 103)
        Me.NumericUpDownPressSetpt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDownPressSetpt.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericUpDownPressSetpt.Name = "NumericUpDownPressSetpt"
        Me.NumericUpDownPressSetpt.Size = New System.Drawing.Size(60, 24)
        Me.NumericUpDownPressSetpt.TabIndex = 38
        '
        'lblPressSetpt
        '
        Me.lblPressSetpt.Location = New System.Drawing.Point(11, 107)
        Me.lblPressSetpt.Name = "lblPressSetpt"
        Me.lblPressSetpt.Size = New System.Drawing.Size(110, 20)
        Me.lblPressSetpt.TabIndex = 39
        Me.lblPressSetpt.Text = "Pressure Setpoint"
        Me.lblPressSetpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxAutoDec
        '
        Me.CheckBoxAutoDec.AutoSize = True
        Me.CheckBoxAutoDec.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAutoDec.Location = New System.Drawing.Point(13, 12)
        Me.CheckBoxAutoDec.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBoxAutoDec.Name = "CheckBoxAutoDec"
        Me.CheckBoxAutoDec.Size = New System.Drawing.Size(116, 20)
        Me.CheckBoxAutoDec.TabIndex = 40
        Me.CheckBoxAutoDec.Text = "Auto Decrement"
        Me.CheckBoxAutoDec.UseVisualStyleBackColor = True
        '
        'lblSWRev
        '
        Me.lblSWRev.Location = New System.Drawing.Point(9, 395)
        Me.lblSWRev.Name = "lblSWRev"
        Me.lblSWRev.Size = New System.Drawing.Size(110, 20)
        Me.lblSWRev.TabIndex = 42
        Me.lblSWRev.Text = "ACS Software  Rev"
        Me.lblSWRev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSystemStatus
        '
        Me.lblSystemStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSystemStatus.Font = New System.Drawing.Font("Arial Unicode MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemStatus.Location = New System.Drawing.Point(65, 0)
        Me.lblSystemStatus.Name = "lblSystemStatus"
        Me.lblSystemStatus.Size = New System.Drawing.Size(82, 21)
        Me.lblSystemStatus.TabIndex = 44
        Me.lblSystemStatus.Text = "System Status"
        Me.lblSystemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRunning
        '
        Me.lblRunning.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRunning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRunning.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunning.Location = New System.Drawing.Point(35, 32)
        Me.lblRunning.Name = "lblRunning"
        Me.lblRunning.Size = New System.Drawing.Size(145, 25)
        Me.lblRunning.TabIndex = 47
        Me.lblRunning.Text = "Motor Running"
        Me.lblRunning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAutosleepPin
        '
        Me.lblAutosleepPin.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAutosleepPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAutosleepPin.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutosleepPin.Location = New System.Drawing.Point(35, 148)
        Me.lblAutosleepPin.Name = "lblAutosleepPin"
        Me.lblAutosleepPin.Size = New System.Drawing.Size(145, 25)
        Me.lblAutosleepPin.TabIndex = 48
        Me.lblAutosleepPin.Text = "Autosleep Input"
        Me.lblAutosleepPin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTDCPin
        '
        Me.lblTDCPin.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTDCPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTDCPin.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTDCPin.Location = New System.Drawing.Point(35, 206)
        Me.lblTDCPin.Name = "lblTDCPin"
        Me.lblTDCPin.Size = New System.Drawing.Size(145, 25)
        Me.lblTDCPin.TabIndex = 49
        Me.lblTDCPin.Text = "TDC Detect"
        Me.lblTDCPin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResetPin
        '
        Me.lblResetPin.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblResetPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblResetPin.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResetPin.Location = New System.Drawing.Point(35, 177)
        Me.lblResetPin.Name = "lblResetPin"
        Me.lblResetPin.Size = New System.Drawing.Size(145, 25)
        Me.lblResetPin.TabIndex = 50
        Me.lblResetPin.Text = "Reset Input"
        Me.lblResetPin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.chkAutoXducerFail)
        Me.Panel1.Controls.Add(Me.CheckBoxAutoDec)
        Me.Panel1.Controls.Add(Me.CheckBoxAuxOn)
        Me.Panel1.Controls.Add(Me.CheckBoxCAM)
        Me.Panel1.Controls.Add(Me.CheckBoxAutoCamOff)
        Me.Panel1.Controls.Add(Me.CheckBoxPressMon)
        Me.Panel1.Location = New System.Drawing.Point(12, 231)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(277, 233)
        Me.Panel1.TabIndex = 51
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblFlowUnits)
        Me.Panel4.Controls.Add(Me.NumericUpDownSleepSetpt)
        Me.Panel4.Controls.Add(Me.CheckBoxSleepEnable)
        Me.Panel4.Controls.Add(Me.lblRunSetpt)
        Me.Panel4.Controls.Add(Me.NumericUpDownRunSetpt)
        Me.Panel4.Controls.Add(Me.lblSleepSetpt)
        Me.Panel4.Location = New System.Drawing.Point(3, 145)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(269, 79)
        Me.Panel4.TabIndex = 52
        '
        'lblFlowUnits
        '
        Me.lblFlowUnits.Location = New System.Drawing.Point(157, 3)
        Me.lblFlowUnits.Name = "lblFlowUnits"
        Me.lblFlowUnits.Size = New System.Drawing.Size(100, 20)
        Me.lblFlowUnits.TabIndex = 53
        Me.lblFlowUnits.Text = "Flow Units"
        Me.lblFlowUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDownSleepSetpt
        '
        Me.NumericUpDownSleepSetpt.DecimalPlaces = 1
        Me.NumericUpDownSleepSetpt.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownSleepSetpt.Location = New System.Drawing.Point(176, 49)
        Me.NumericUpDownSleepSetpt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDownSleepSetpt.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownSleepSetpt.Name = "NumericUpDownSleepSetpt"
        Me.NumericUpDownSleepSetpt.Size = New System.Drawing.Size(60, 24)
        Me.NumericUpDownSleepSetpt.TabIndex = 32
        '
        'CheckBoxSleepEnable
        '
        Me.CheckBoxSleepEnable.AutoSize = True
        Me.CheckBoxSleepEnable.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSleepEnable.Location = New System.Drawing.Point(8, 4)
        Me.CheckBoxSleepEnable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBoxSleepEnable.Name = "CheckBoxSleepEnable"
        Me.CheckBoxSleepEnable.Size = New System.Drawing.Size(101, 20)
        Me.CheckBoxSleepEnable.TabIndex = 31
        Me.CheckBoxSleepEnable.Text = "Sleep Enable"
        Me.CheckBoxSleepEnable.UseVisualStyleBackColor = True
        '
        'lblRunSetpt
        '
        Me.lblRunSetpt.Location = New System.Drawing.Point(22, 28)
        Me.lblRunSetpt.Name = "lblRunSetpt"
        Me.lblRunSetpt.Size = New System.Drawing.Size(120, 20)
        Me.lblRunSetpt.TabIndex = 34
        Me.lblRunSetpt.Text = "Run Setpoint"
        Me.lblRunSetpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDownRunSetpt
        '
        Me.NumericUpDownRunSetpt.DecimalPlaces = 1
        Me.NumericUpDownRunSetpt.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownRunSetpt.Location = New System.Drawing.Point(176, 22)
        Me.NumericUpDownRunSetpt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDownRunSetpt.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownRunSetpt.Name = "NumericUpDownRunSetpt"
        Me.NumericUpDownRunSetpt.Size = New System.Drawing.Size(60, 24)
        Me.NumericUpDownRunSetpt.TabIndex = 35
        '
        'lblSleepSetpt
        '
        Me.lblSleepSetpt.Location = New System.Drawing.Point(22, 48)
        Me.lblSleepSetpt.Name = "lblSleepSetpt"
        Me.lblSleepSetpt.Size = New System.Drawing.Size(120, 20)
        Me.lblSleepSetpt.TabIndex = 33
        Me.lblSleepSetpt.Text = "Sleep Setpoint"
        Me.lblSleepSetpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoXducerFail
        '
        Me.chkAutoXducerFail.AutoSize = True
        Me.chkAutoXducerFail.Enabled = False
        Me.chkAutoXducerFail.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoXducerFail.Location = New System.Drawing.Point(13, 96)
        Me.chkAutoXducerFail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAutoXducerFail.Name = "chkAutoXducerFail"
        Me.chkAutoXducerFail.Size = New System.Drawing.Size(117, 20)
        Me.chkAutoXducerFail.TabIndex = 41
        Me.chkAutoXducerFail.Text = "Auto Xducer Fail"
        Me.chkAutoXducerFail.UseVisualStyleBackColor = True
        '
        'PanelPressLim
        '
        Me.PanelPressLim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPressLim.Controls.Add(Me.lblPressUnits)
        Me.PanelPressLim.Controls.Add(Me.chkMinPress)
        Me.PanelPressLim.Controls.Add(Me.chkMaxPress)
        Me.PanelPressLim.Controls.Add(Me.NumericUpDownMaxPress)
        Me.PanelPressLim.Controls.Add(Me.NumericUpDownMinPress)
        Me.PanelPressLim.Controls.Add(Me.lblAlarmEnable)
        Me.PanelPressLim.Enabled = False
        Me.PanelPressLim.Location = New System.Drawing.Point(298, 365)
        Me.PanelPressLim.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelPressLim.Name = "PanelPressLim"
        Me.PanelPressLim.Size = New System.Drawing.Size(244, 99)
        Me.PanelPressLim.TabIndex = 52
        '
        'lblPressUnits
        '
        Me.lblPressUnits.Location = New System.Drawing.Point(131, 6)
        Me.lblPressUnits.Name = "lblPressUnits"
        Me.lblPressUnits.Size = New System.Drawing.Size(100, 20)
        Me.lblPressUnits.TabIndex = 31
        Me.lblPressUnits.Text = "Press Units"
        Me.lblPressUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkMinPress
        '
        Me.chkMinPress.AutoSize = True
        Me.chkMinPress.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMinPress.Location = New System.Drawing.Point(10, 60)
        Me.chkMinPress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkMinPress.Name = "chkMinPress"
        Me.chkMinPress.Size = New System.Drawing.Size(99, 20)
        Me.chkMinPress.TabIndex = 30
        Me.chkMinPress.Text = "Min Pressure"
        Me.chkMinPress.UseVisualStyleBackColor = True
        '
        'chkMaxPress
        '
        Me.chkMaxPress.AutoSize = True
        Me.chkMaxPress.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaxPress.Location = New System.Drawing.Point(10, 30)
        Me.chkMaxPress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkMaxPress.Name = "chkMaxPress"
        Me.chkMaxPress.Size = New System.Drawing.Size(102, 20)
        Me.chkMaxPress.TabIndex = 29
        Me.chkMaxPress.Text = "Max Pressure"
        Me.chkMaxPress.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblCycles)
        Me.Panel3.Controls.Add(Me.BtnGTReset)
        Me.Panel3.Controls.Add(Me.TextGrandTotal)
        Me.Panel3.Controls.Add(Me.TextBatchTotal)
        Me.Panel3.Controls.Add(Me.lblGrandTotal)
        Me.Panel3.Controls.Add(Me.lblBatchTotal)
        Me.Panel3.Controls.Add(Me.BtnBatchReset)
        Me.Panel3.Location = New System.Drawing.Point(298, 231)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(244, 126)
        Me.Panel3.TabIndex = 53
        '
        'lblCycles
        '
        Me.lblCycles.Location = New System.Drawing.Point(33, 12)
        Me.lblCycles.Name = "lblCycles"
        Me.lblCycles.Size = New System.Drawing.Size(177, 16)
        Me.lblCycles.TabIndex = 19
        Me.lblCycles.Text = "Cycles"
        Me.lblCycles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblPressUnits2)
        Me.Panel5.Controls.Add(Me.TxtPumpName)
        Me.Panel5.Controls.Add(Me.lblPumpName)
        Me.Panel5.Controls.Add(Me.lblLanguage)
        Me.Panel5.Controls.Add(Me.boxLanguage)
        Me.Panel5.Controls.Add(Me.NumericUpDownPressSetpt)
        Me.Panel5.Controls.Add(Me.BoxModel)
        Me.Panel5.Controls.Add(Me.BoxUnits)
        Me.Panel5.Controls.Add(Me.lblModel)
        Me.Panel5.Controls.Add(Me.lblUnits)
        Me.Panel5.Controls.Add(Me.BoxControlMode)
        Me.Panel5.Controls.Add(Me.lblControlMode)
        Me.Panel5.Controls.Add(Me.lblPressSetpt)
        Me.Panel5.Location = New System.Drawing.Point(12, 13)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(277, 207)
        Me.Panel5.TabIndex = 55
        '
        'lblPressUnits2
        '
        Me.lblPressUnits2.Location = New System.Drawing.Point(197, 107)
        Me.lblPressUnits2.Name = "lblPressUnits2"
        Me.lblPressUnits2.Size = New System.Drawing.Size(82, 20)
        Me.lblPressUnits2.TabIndex = 53
        Me.lblPressUnits2.Text = "Press Units2"
        Me.lblPressUnits2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtPumpName
        '
        Me.TxtPumpName.Location = New System.Drawing.Point(117, 134)
        Me.TxtPumpName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPumpName.MaxLength = 20
        Me.TxtPumpName.Name = "TxtPumpName"
        Me.TxtPumpName.Size = New System.Drawing.Size(144, 24)
        Me.TxtPumpName.TabIndex = 63
        '
        'lblPumpName
        '
        Me.lblPumpName.Location = New System.Drawing.Point(11, 138)
        Me.lblPumpName.Name = "lblPumpName"
        Me.lblPumpName.Size = New System.Drawing.Size(110, 20)
        Me.lblPumpName.TabIndex = 62
        Me.lblPumpName.Text = "Pmp Name"
        Me.lblPumpName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLanguage
        '
        Me.lblLanguage.Location = New System.Drawing.Point(11, 169)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(110, 20)
        Me.lblLanguage.TabIndex = 61
        Me.lblLanguage.Text = "Language"
        Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'boxLanguage
        '
        Me.boxLanguage.Cursor = System.Windows.Forms.Cursors.Default
        Me.boxLanguage.FormattingEnabled = True
        Me.boxLanguage.Items.AddRange(New Object() {"English", "French", "German", "Chinese", "Japanese", "Korean", "Spanish"})
        Me.boxLanguage.Location = New System.Drawing.Point(139, 165)
        Me.boxLanguage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.boxLanguage.MaxDropDownItems = 10
        Me.boxLanguage.Name = "boxLanguage"
        Me.boxLanguage.Size = New System.Drawing.Size(122, 24)
        Me.boxLanguage.TabIndex = 60
        '
        'Panel6
        '
        Me.Panel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.LblMinFlo)
        Me.Panel6.Controls.Add(Me.lblACSplcID)
        Me.Panel6.Controls.Add(Me.lblACSswRev)
        Me.Panel6.Controls.Add(Me.lblPosDetectPin)
        Me.Panel6.Controls.Add(Me.lblXducerValid)
        Me.Panel6.Controls.Add(Me.lblVbSwRev)
        Me.Panel6.Controls.Add(Me.lblVbSwRevtxt)
        Me.Panel6.Controls.Add(Me.LblAlarmRly)
        Me.Panel6.Controls.Add(Me.LblBPRrelay)
        Me.Panel6.Controls.Add(Me.LblMaxFlo)
        Me.Panel6.Controls.Add(Me.lblPLCid)
        Me.Panel6.Controls.Add(Me.lblHeartBeat)
        Me.Panel6.Controls.Add(Me.lblSWRev)
        Me.Panel6.Controls.Add(Me.lblTDCPin)
        Me.Panel6.Controls.Add(Me.lblSystemStatus)
        Me.Panel6.Controls.Add(Me.lblRunning)
        Me.Panel6.Controls.Add(Me.lblAutosleepPin)
        Me.Panel6.Controls.Add(Me.lblResetPin)
        Me.Panel6.Location = New System.Drawing.Point(557, 13)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(212, 451)
        Me.Panel6.TabIndex = 56
        '
        'lblACSplcID
        '
        Me.lblACSplcID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblACSplcID.Location = New System.Drawing.Point(126, 363)
        Me.lblACSplcID.Name = "lblACSplcID"
        Me.lblACSplcID.Size = New System.Drawing.Size(71, 20)
        Me.lblACSplcID.TabIndex = 65
        Me.lblACSplcID.Text = "PLC ID"
        Me.lblACSplcID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblACSswRev
        '
        Me.lblACSswRev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblACSswRev.Location = New System.Drawing.Point(126, 395)
        Me.lblACSswRev.Name = "lblACSswRev"
        Me.lblACSswRev.Size = New System.Drawing.Size(71, 20)
        Me.lblACSswRev.TabIndex = 64
        Me.lblACSswRev.Text = "ACS sw  Rev"
        Me.lblACSswRev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPosDetectPin
        '
        Me.lblPosDetectPin.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPosDetectPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPosDetectPin.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosDetectPin.Location = New System.Drawing.Point(36, 235)
        Me.lblPosDetectPin.Name = "lblPosDetectPin"
        Me.lblPosDetectPin.Size = New System.Drawing.Size(145, 25)
        Me.lblPosDetectPin.TabIndex = 63
        Me.lblPosDetectPin.Text = "Pos Detect"
        Me.lblPosDetectPin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblXducerValid
        '
        Me.lblXducerValid.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblXducerValid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblXducerValid.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXducerValid.Location = New System.Drawing.Point(35, 322)
        Me.lblXducerValid.Name = "lblXducerValid"
        Me.lblXducerValid.Size = New System.Drawing.Size(145, 25)
        Me.lblXducerValid.TabIndex = 62
        Me.lblXducerValid.Text = "Xducer"
        Me.lblXducerValid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVbSwRev
        '
        Me.lblVbSwRev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVbSwRev.Location = New System.Drawing.Point(126, 427)
        Me.lblVbSwRev.Name = "lblVbSwRev"
        Me.lblVbSwRev.Size = New System.Drawing.Size(71, 20)
        Me.lblVbSwRev.TabIndex = 61
        Me.lblVbSwRev.Text = "Vb   Rev"
        Me.lblVbSwRev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVbSwRevtxt
        '
        Me.lblVbSwRevtxt.Location = New System.Drawing.Point(9, 427)
        Me.lblVbSwRevtxt.Name = "lblVbSwRevtxt"
        Me.lblVbSwRevtxt.Size = New System.Drawing.Size(110, 20)
        Me.lblVbSwRevtxt.TabIndex = 60
        Me.lblVbSwRevtxt.Text = "VB Software  Rev"
        Me.lblVbSwRevtxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAlarmRly
        '
        Me.LblAlarmRly.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAlarmRly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAlarmRly.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlarmRly.Location = New System.Drawing.Point(35, 293)
        Me.LblAlarmRly.Name = "LblAlarmRly"
        Me.LblAlarmRly.Size = New System.Drawing.Size(145, 25)
        Me.LblAlarmRly.TabIndex = 57
        Me.LblAlarmRly.Text = "Alarm Relay"
        Me.LblAlarmRly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBPRrelay
        '
        Me.LblBPRrelay.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBPRrelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBPRrelay.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBPRrelay.Location = New System.Drawing.Point(35, 264)
        Me.LblBPRrelay.Name = "LblBPRrelay"
        Me.LblBPRrelay.Size = New System.Drawing.Size(145, 25)
        Me.LblBPRrelay.TabIndex = 56
        Me.LblBPRrelay.Text = "BPR Relay"
        Me.LblBPRrelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMaxFlo
        '
        Me.LblMaxFlo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMaxFlo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMaxFlo.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMaxFlo.Location = New System.Drawing.Point(35, 90)
        Me.LblMaxFlo.Name = "LblMaxFlo"
        Me.LblMaxFlo.Size = New System.Drawing.Size(145, 25)
        Me.LblMaxFlo.TabIndex = 55
        Me.LblMaxFlo.Text = "Max Flow Warn"
        Me.LblMaxFlo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPLCid
        '
        Me.lblPLCid.AutoSize = True
        Me.lblPLCid.Location = New System.Drawing.Point(9, 367)
        Me.lblPLCid.Name = "lblPLCid"
        Me.lblPLCid.Size = New System.Drawing.Size(58, 16)
        Me.lblPLCid.TabIndex = 54
        Me.lblPLCid.Text = "ACS ID #"
        '
        'lblHeartBeat
        '
        Me.lblHeartBeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeartBeat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHeartBeat.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeartBeat.Location = New System.Drawing.Point(35, 61)
        Me.lblHeartBeat.Name = "lblHeartBeat"
        Me.lblHeartBeat.Size = New System.Drawing.Size(145, 25)
        Me.lblHeartBeat.TabIndex = 52
        Me.lblHeartBeat.Text = "ACS Heartbeat"
        Me.lblHeartBeat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.NumCalLMA)
        Me.Panel7.Controls.Add(Me.NumCalHMA)
        Me.Panel7.Controls.Add(Me.NumCalLpsi)
        Me.Panel7.Controls.Add(Me.NumCalHpsi)
        Me.Panel7.Controls.Add(Me.LblCalHighMA)
        Me.Panel7.Controls.Add(Me.LblCalLowMA)
        Me.Panel7.Controls.Add(Me.LblCalLp)
        Me.Panel7.Controls.Add(Me.LblCalHP)
        Me.Panel7.Location = New System.Drawing.Point(298, 13)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(244, 151)
        Me.Panel7.TabIndex = 57
        '
        'NumCalLMA
        '
        Me.NumCalLMA.DecimalPlaces = 1
        Me.NumCalLMA.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumCalLMA.Location = New System.Drawing.Point(158, 107)
        Me.NumCalLMA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumCalLMA.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumCalLMA.Name = "NumCalLMA"
        Me.NumCalLMA.Size = New System.Drawing.Size(60, 24)
        Me.NumCalLMA.TabIndex = 27
        '
        'NumCalHMA
        '
        Me.NumCalHMA.DecimalPlaces = 1
        Me.NumCalHMA.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumCalHMA.Location = New System.Drawing.Point(158, 76)
        Me.NumCalHMA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumCalHMA.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumCalHMA.Name = "NumCalHMA"
        Me.NumCalHMA.Size = New System.Drawing.Size(60, 24)
        Me.NumCalHMA.TabIndex = 26
        '
        'NumCalLpsi
        '
        Me.NumCalLpsi.Location = New System.Drawing.Point(158, 45)
        Me.NumCalLpsi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumCalLpsi.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumCalLpsi.Name = "NumCalLpsi"
        Me.NumCalLpsi.Size = New System.Drawing.Size(60, 24)
        Me.NumCalLpsi.TabIndex = 25
        '
        'NumCalHpsi
        '
        Me.NumCalHpsi.Location = New System.Drawing.Point(158, 14)
        Me.NumCalHpsi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumCalHpsi.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumCalHpsi.Name = "NumCalHpsi"
        Me.NumCalHpsi.Size = New System.Drawing.Size(60, 24)
        Me.NumCalHpsi.TabIndex = 24
        '
        'LblCalHighMA
        '
        Me.LblCalHighMA.Location = New System.Drawing.Point(10, 78)
        Me.LblCalHighMA.Name = "LblCalHighMA"
        Me.LblCalHighMA.Size = New System.Drawing.Size(98, 18)
        Me.LblCalHighMA.TabIndex = 20
        Me.LblCalHighMA.Text = "Cal High mA"
        Me.LblCalHighMA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCalLowMA
        '
        Me.LblCalLowMA.Location = New System.Drawing.Point(10, 109)
        Me.LblCalLowMA.Name = "LblCalLowMA"
        Me.LblCalLowMA.Size = New System.Drawing.Size(98, 18)
        Me.LblCalLowMA.TabIndex = 19
        Me.LblCalLowMA.Text = "Cal Low mA"
        Me.LblCalLowMA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCalLp
        '
        Me.LblCalLp.Location = New System.Drawing.Point(10, 47)
        Me.LblCalLp.Name = "LblCalLp"
        Me.LblCalLp.Size = New System.Drawing.Size(98, 18)
        Me.LblCalLp.TabIndex = 18
        Me.LblCalLp.Text = "Cal Low psi"
        Me.LblCalLp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCalHP
        '
        Me.LblCalHP.Location = New System.Drawing.Point(10, 16)
        Me.LblCalHP.Name = "LblCalHP"
        Me.LblCalHP.Size = New System.Drawing.Size(98, 18)
        Me.LblCalHP.TabIndex = 15
        Me.LblCalHP.Text = "Cal High psi"
        Me.LblCalHP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnSecClock
        '
        Me.BtnSecClock.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSecClock.Location = New System.Drawing.Point(19, 8)
        Me.BtnSecClock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSecClock.Name = "BtnSecClock"
        Me.BtnSecClock.Size = New System.Drawing.Size(206, 30)
        Me.BtnSecClock.TabIndex = 58
        Me.BtnSecClock.Text = "Set Clock"
        Me.BtnSecClock.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.BtnSecClock)
        Me.Panel8.Location = New System.Drawing.Point(298, 171)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(244, 50)
        Me.Panel8.TabIndex = 59
        '
        'Form1BindingSource
        '
        Me.Form1BindingSource.DataSource = GetType(CalraVan.FormControl)
        '
        'Form1BindingSource1
        '
        Me.Form1BindingSource1.DataSource = GetType(CalraVan.FormControl)
        '
        'LblMinFlo
        '
        Me.LblMinFlo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMinFlo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMinFlo.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMinFlo.Location = New System.Drawing.Point(35, 119)
        Me.LblMinFlo.Name = "LblMinFlo"
        Me.LblMinFlo.Size = New System.Drawing.Size(145, 25)
        Me.LblMinFlo.TabIndex = 60
        Me.LblMinFlo.Text = "Min Flow Warn"
        Me.LblMinFlo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 475)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PanelPressLim)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormConfig"
        Me.Text = "FormConfig"
        CType(Me.NumericUpDownMaxPress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMinPress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPressSetpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.NumericUpDownSleepSetpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRunSetpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPressLim.ResumeLayout(False)
        Me.PanelPressLim.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        CType(Me.NumCalLMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCalHMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCalLpsi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCalHpsi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.Form1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Form1BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Form1BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Form1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TimerConfig As System.Windows.Forms.Timer
    Friend WithEvents BoxModel As System.Windows.Forms.ComboBox
    Friend WithEvents BoxUnits As System.Windows.Forms.ComboBox
    Friend WithEvents TextGrandTotal As System.Windows.Forms.TextBox
    Friend WithEvents TextBatchTotal As System.Windows.Forms.TextBox
    Friend WithEvents lblGrandTotal As System.Windows.Forms.Label
    Friend WithEvents lblBatchTotal As System.Windows.Forms.Label
    Friend WithEvents BtnBatchReset As System.Windows.Forms.Button
    Friend WithEvents BtnGTReset As System.Windows.Forms.Button
    Friend WithEvents CheckBoxCAM As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutoCamOff As System.Windows.Forms.CheckBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMaxPress As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownMinPress As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxAuxOn As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPressMon As System.Windows.Forms.CheckBox
    Friend WithEvents lblAlarmEnable As System.Windows.Forms.Label
    Friend WithEvents BoxControlMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblControlMode As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownPressSetpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPressSetpt As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAutoDec As System.Windows.Forms.CheckBox
    Friend WithEvents lblSWRev As System.Windows.Forms.Label
    Friend WithEvents lblSystemStatus As System.Windows.Forms.Label
    Friend WithEvents lblRunning As System.Windows.Forms.Label
    Friend WithEvents lblAutosleepPin As System.Windows.Forms.Label
    Friend WithEvents lblTDCPin As System.Windows.Forms.Label
    Friend WithEvents lblResetPin As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelPressLim As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblHeartBeat As System.Windows.Forms.Label
    Friend WithEvents lblPLCid As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents NumCalLMA As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumCalHMA As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumCalLpsi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumCalHpsi As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblCalHighMA As System.Windows.Forms.Label
    Friend WithEvents LblCalLowMA As System.Windows.Forms.Label
    Friend WithEvents LblCalLp As System.Windows.Forms.Label
    Friend WithEvents LblCalHP As System.Windows.Forms.Label
    Friend WithEvents BtnSecClock As System.Windows.Forms.Button
    Friend WithEvents LblMaxFlo As System.Windows.Forms.Label
    Friend WithEvents LblAlarmRly As System.Windows.Forms.Label
    Friend WithEvents LblBPRrelay As System.Windows.Forms.Label
    Friend WithEvents boxLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lblVbSwRev As System.Windows.Forms.Label
    Friend WithEvents lblVbSwRevtxt As System.Windows.Forms.Label
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents lblXducerValid As System.Windows.Forms.Label
    Friend WithEvents chkAutoXducerFail As System.Windows.Forms.CheckBox
    Friend WithEvents lblPumpName As System.Windows.Forms.Label
    Friend WithEvents TxtPumpName As System.Windows.Forms.TextBox
    Friend WithEvents chkMinPress As System.Windows.Forms.CheckBox
    Friend WithEvents chkMaxPress As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDownSleepSetpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxSleepEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lblRunSetpt As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownRunSetpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSleepSetpt As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lblPosDetectPin As System.Windows.Forms.Label
    Friend WithEvents lblCycles As System.Windows.Forms.Label
    Friend WithEvents lblPressUnits As System.Windows.Forms.Label
    Friend WithEvents lblFlowUnits As System.Windows.Forms.Label
    Friend WithEvents lblPressUnits2 As System.Windows.Forms.Label
    Friend WithEvents lblACSswRev As System.Windows.Forms.Label
    Friend WithEvents lblACSplcID As System.Windows.Forms.Label
    Friend WithEvents LblMinFlo As System.Windows.Forms.Label
End Class
