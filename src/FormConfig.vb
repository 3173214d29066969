''' <summary>
''' Shows and edits the settings of the pump picked by SelectedPump, using the shared
''' CurrentPumpData array both as the display source and as a cache of what the form has written. A
''' 200 ms timer refreshes the title, status lamps and totals every tick. It also resyncs combo
''' boxes and numeric fields every 15 ticks, and calls ReloadConfigForm when the pump changes or
''' UpdateCounter counts down to zero. Edits flow the other way: each handler updates
''' CurrentPumpData and writes one register through FormMain.MbusWriteWord2. Most values are kept as
''' integer tenths and shown as decimals, so most paths divide or multiply by 10.
''' </summary>
Public Class FormConfig

    Public OldSelectedPump As Integer = SelectedPump
    Public NewUnits As Boolean

    Public Sub FormConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' At 200 ms, the 15-tick resyncs run about every 3 seconds, and an UpdateCounter of 10
        ' lasts about 2 seconds.
        TimerConfig.Enabled = True
        TimerConfig.Interval = 200

        'Read Language from XML read and load
        boxLanguage.DataSource = New String() {strTxt.English, strTxt.French, strTxt.German, strTxt.Chinese, strTxt.Japanese, strTxt.Korean, strTxt.Spanish, strTxt.Italian, strTxt.Polish, strTxt.Russian, strTxt.Swedish}
        ' SelectedLanguage is 1-based and the list is 0-based, so language 1 selects index 0;
        ' boxLanguage_SelectionChangeCommitted applies the reverse +1.
        boxLanguage.SelectedIndex = Module1.SelectedLanguage - 1

    End Sub

    ''' <summary>
    ''' Rebuilds the whole form for the current pump and language. It relabels every control from
    ''' strTxt, selects the combo entries, derives per-model limits and loads the setpoints.
    ''' Assigning the NumericUpDown values raises their ValueChanged handlers, so a reload also
    ''' writes each changed setpoint back to the controller, including any value it clamped.
    ''' TimerConfig_Tick calls it only while PumpDataValid is true.
    ''' </summary>
    Public Sub ReloadConfigForm()
        'Dim variables to calculate maximun values base on pump size and units used
        Dim TempMaxPress As Integer
        Dim TempMaxSpeed As Integer

        'Read Language from XML
        lblModel.Text = strTxt.Modellab
        lblUnits.Text = strTxt.Unitslab
        lblControlMode.Text = strTxt.CtrlModelab
        lblPressSetpt.Text = strTxt.PressStptlab
        lblPumpName.Text = strTxt.PumpNamelab
        lblSleepSetpt.Text = strTxt.SleepSetptlab
        lblRunSetpt.Text = strTxt.RunSetptlab
        ' Unitsnum 0 is US and any other value is treated as metric, here and in the other unit
        ' checks below; BoxUnits offers only indexes 0 and 1.
        If CurrentPumpData(SelectedPump).Unitsnum = 0 Then 'If Us Selected
            lblFlowUnits.Text = strTxt.GPM
        Else
            lblFlowUnits.Text = strTxt.LPM
        End If

        LblCalHP.Text = strTxt.CalHiPSIlab
        LblCalLp.Text = strTxt.CalLoPSIlab
        LblCalHighMA.Text = strTxt.CalHimAlab
        LblCalLowMA.Text = strTxt.CalLomAlab

        lblCycles.Text = strTxt.Cycles

        lblGrandTotal.Text = strTxt.GTlbl
        lblBatchTotal.Text = strTxt.BTlbl

        lblAlarmEnable.Text = strTxt.AlarmENchk

        If CurrentPumpData(SelectedPump).Unitsnum = 0 Then 'If Us Selected
            lblPressUnits.Text = strTxt.PSI
            lblPressUnits2.Text = strTxt.PSI
        Else
            lblPressUnits.Text = strTxt.BAR
            lblPressUnits2.Text = strTxt.BAR
        End If
        chkMinPress.Text = strTxt.MinPresslbl

        chkMaxPress.Text = strTxt.MaxPresslbl

        lblSystemStatus.Text = strTxt.SysStatuslbl
        lblRunning.Text = strTxt.MotorRunningbox
        lblHeartBeat.Text = strTxt.ACSHeartbeatbox
        LblMaxFlo.Text = strTxt.MaxFloWarnbox
        LblMinFlo.Text = strTxt.MinFloWarnbox
        lblAutosleepPin.Text = strTxt.AutoSlpInbox
        lblResetPin.Text = strTxt.RstInbox
        lblTDCPin.Text = strTxt.TDCinbox
        lblPosDetectPin.Text = strTxt.POSinbox
        LblBPRrelay.Text = strTxt.AuxRlybox
        LblAlarmRly.Text = strTxt.AlarmRlyBox
        lblXducerValid.Text = strTxt.XducerOK

        lblPLCid.Text = strTxt.ACS_IDlbl
        lblSWRev.Text = strTxt.ACSswRevlbl
        lblVbSwRevtxt.Text = strTxt.VB_Sw_Rev
        lblLanguage.Text = strTxt.Language
        lblVbSwRev.Text = "1.01.010"


        BtnBatchReset.Text = strTxt.RstBatchbtn
        BtnGTReset.Text = strTxt.ResetGTbtn
        BtnSecClock.Text = strTxt.SetClkbtn

        CheckBoxAutoDec.Text = strTxt.AutoDecchk
        CheckBoxAuxOn.Text = strTxt.AuxRlychk
        CheckBoxCAM.Text = strTxt.CAMenablechk
        CheckBoxAutoCamOff.Text = strTxt.AutoCamOffchk
        CheckBoxSleepEnable.Text = strTxt.SleepENchk
        CheckBoxPressMon.Text = strTxt.MonPresschk
        chkAutoXducerFail.Text = strTxt.AutoXducerFail

        ' Items are overwritten in place by index, so the designer lists must already hold four
        ' model, two unit and two mode entries. Their order is what Modelnum, Unitsnum and
        ' ControlMode map to.
        BoxModel.Items.Item(0) = strTxt.EF1500
        BoxModel.Items.Item(1) = strTxt.EF2000
        BoxModel.Items.Item(2) = strTxt.EF3000
        BoxModel.Items.Item(3) = strTxt.EF4000

        BoxUnits.Items.Item(0) = strTxt.US
        BoxUnits.Items.Item(1) = strTxt.Metric

        BoxControlMode.Items.Item(0) = strTxt.Flow
        BoxControlMode.Items.Item(1) = strTxt.Press



        'Set Model and units box
        BoxModel.SelectedIndex = (CurrentPumpData(SelectedPump).Modelnum - 1)
        BoxUnits.SelectedIndex = CurrentPumpData(SelectedPump).Unitsnum

        'Set Press limit Alarm checkboxes
        If CurrentPumpData(SelectedPump).PressAlarmEn = 0 Then
            chkMaxPress.Checked = False
            chkMinPress.Checked = False
        End If
        If CurrentPumpData(SelectedPump).PressAlarmEn = 1 Then
            chkMaxPress.Checked = True
            chkMinPress.Checked = False
        End If
        If CurrentPumpData(SelectedPump).PressAlarmEn = 2 Then
            chkMaxPress.Checked = False
            chkMinPress.Checked = True
        End If
        If CurrentPumpData(SelectedPump).PressAlarmEn = 3 Then
            chkMaxPress.Checked = True
            chkMinPress.Checked = True
        End If


        'Set Mode box
        BoxControlMode.SelectedIndex = CurrentPumpData(SelectedPump).ControlMode

        'Set Metric Variables
        If CurrentPumpData(SelectedPump).Unitsnum = 0 Then 'If Us Selected
            NumericUpDownMaxPress.DecimalPlaces = 0
            NumericUpDownMinPress.DecimalPlaces = 0
            NumericUpDownPressSetpt.DecimalPlaces = 0
            NumericUpDownMaxPress.Increment = 1
            NumericUpDownMinPress.Increment = 1
            NumericUpDownPressSetpt.Increment = 1
        Else
            NumericUpDownMaxPress.DecimalPlaces = 1
            NumericUpDownMinPress.DecimalPlaces = 1
            NumericUpDownPressSetpt.DecimalPlaces = 1
            NumericUpDownMaxPress.Increment = 0.1D
            NumericUpDownMinPress.Increment = 0.1D
            NumericUpDownPressSetpt.Increment = 0.1D
        End If

        ' Limits depend on model and unit system and are in the same tenths as the stored
        ' setpoints. Example: model 2 in US gives 143 and 4600, so the speed fields top out at
        ' 14.3 and the pressure fields at 460.
        If CurrentPumpData(SelectedPump).Unitsnum = 0 Then 'If Us Selected
            Select Case CurrentPumpData(SelectedPump).Modelnum 'gpm/psi motor limits
                Case 1
                    TempMaxSpeed = 97
                    TempMaxPress = 4250
                Case 2
                    TempMaxSpeed = 143
                    TempMaxPress = 4600
                Case 3
                    TempMaxSpeed = 194
                    TempMaxPress = 3300
                Case 4
                    TempMaxSpeed = 271
                    TempMaxPress = 2500
                Case Else

            End Select
        Else
            Select Case CurrentPumpData(SelectedPump).Modelnum 'Lpm/bar motor limits
                Case 1
                    TempMaxSpeed = 367
                    TempMaxPress = 293
                Case 2
                    TempMaxSpeed = 541
                    TempMaxPress = 322
                Case 3
                    TempMaxSpeed = 734
                    TempMaxPress = 231
                Case 4
                    TempMaxSpeed = 1026
                    TempMaxPress = 175
            End Select
        End If

        ' Maximum is raised before Value, and the stored values are clamped against the raw tenths
        ' limits before dividing, because NumericUpDown throws when Value is assigned above
        ' Maximum. A lower Maximum is set only after the new Values: lowering it first would clamp
        ' the Value still shown for the previous pump or units and write that limit to this pump.
        NumericUpDownSleepSetpt.Maximum = Math.Max(NumericUpDownSleepSetpt.Value, TempMaxSpeed / 10)
        NumericUpDownRunSetpt.Maximum = Math.Max(NumericUpDownRunSetpt.Value, TempMaxSpeed / 10)
        NumericUpDownMaxPress.Maximum = Math.Max(NumericUpDownMaxPress.Value, TempMaxPress / 10)
        NumericUpDownMinPress.Maximum = Math.Max(NumericUpDownMinPress.Value, TempMaxPress / 10)
        NumericUpDownPressSetpt.Maximum = Math.Max(NumericUpDownPressSetpt.Value, TempMaxPress / 10)
        'Check if read setpoints are out of range
        If CurrentPumpData(SelectedPump).SleepSetpt > TempMaxSpeed Then
            CurrentPumpData(SelectedPump).SleepSetpt = TempMaxSpeed
        End If
        If CurrentPumpData(SelectedPump).RunSetpt > TempMaxSpeed Then
            CurrentPumpData(SelectedPump).RunSetpt = TempMaxSpeed
        End If
        If CurrentPumpData(SelectedPump).MaxPressLim > TempMaxPress Then
            CurrentPumpData(SelectedPump).MaxPressLim = TempMaxPress
        End If
        If CurrentPumpData(SelectedPump).MinPressLim > TempMaxPress Then
            CurrentPumpData(SelectedPump).MinPressLim = TempMaxPress
        End If
        If CurrentPumpData(SelectedPump).PressSetpt > TempMaxPress Then
            CurrentPumpData(SelectedPump).PressSetpt = TempMaxPress
        End If
        'Set setpoints
        NumericUpDownSleepSetpt.Value = CurrentPumpData(SelectedPump).SleepSetpt / 10
        NumericUpDownRunSetpt.Value = CurrentPumpData(SelectedPump).RunSetpt / 10
        NumericUpDownMaxPress.Value = CurrentPumpData(SelectedPump).MaxPressLim / 10
        NumericUpDownMinPress.Value = CurrentPumpData(SelectedPump).MinPressLim / 10
        NumericUpDownPressSetpt.Value = CurrentPumpData(SelectedPump).PressSetpt / 10
        NumericUpDownSleepSetpt.Maximum = TempMaxSpeed / 10
        NumericUpDownRunSetpt.Maximum = TempMaxSpeed / 10
        NumericUpDownMaxPress.Maximum = TempMaxPress / 10
        NumericUpDownMinPress.Maximum = TempMaxPress / 10
        NumericUpDownPressSetpt.Maximum = TempMaxPress / 10
        ' Pressure calibration points are shown unscaled, while the two mA points are stored in
        ' tenths, so CalIhigh 200 shows as 20.
        NumCalHpsi.Value = CurrentPumpData(SelectedPump).CalPhigh
        NumCalLpsi.Value = CurrentPumpData(SelectedPump).CalPlow
        NumCalHMA.Value = CurrentPumpData(SelectedPump).CalIhigh / 10
        NumCalLMA.Value = CurrentPumpData(SelectedPump).CalIlow / 10

        ' When the name differs from the box, this raises TxtPumpName_TextChanged, which saves the
        ' pump names through FormMain.
        TxtPumpName.Text = CurrentPumpData(SelectedPump).PumpName
        ' UpdateCheckboxes repeats this mapping every tick. Setting Checked from code does not
        ' raise Click, so these lines never write to the controller.
        If CurrentPumpData(SelectedPump).CamEnable = True Then
            CheckBoxCAM.Checked = True
        Else : CheckBoxCAM.Checked = False
        End If

        If CurrentPumpData(SelectedPump).AutoCamEn = True Then
            CheckBoxAutoCamOff.Checked = True
        Else : CheckBoxAutoCamOff.Checked = False
        End If

        If CurrentPumpData(SelectedPump).AuxRlyOn = True Then
            CheckBoxAuxOn.Checked = True
        Else : CheckBoxAuxOn.Checked = False
        End If

        If CurrentPumpData(SelectedPump).PressMonEn = True Then
            CheckBoxPressMon.Checked = True
        Else : CheckBoxPressMon.Checked = False
        End If

        If CurrentPumpData(SelectedPump).SleepEnable = True Then
            CheckBoxSleepEnable.Checked = True
        Else : CheckBoxSleepEnable.Checked = False
        End If

        If CurrentPumpData(SelectedPump).AutoDecrement = True Then
            CheckBoxAutoDec.Checked = True
        Else : CheckBoxAutoDec.Checked = False
        End If

        If CurrentPumpData(SelectedPump).AutoXducerFail = True Then
            chkAutoXducerFail.Checked = True
        Else : chkAutoXducerFail.Checked = False
        End If


    End Sub
    ''' <summary>
    ''' Runs every 200 ms while the timer is enabled. The periodic resyncs run first and the reload
    ''' triggers after them, so a reload in the same tick overrides whatever the resync just set.
    ''' </summary>
    Private Sub TimerConfig_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerConfig.Tick

        ' Rebuilt every tick, so the controller's date and time in the title keeps moving.
        Me.Text = CurrentPumpData(SelectedPump).PumpName & "   IP " & CurrentPumpData(SelectedPump).IPaddress & "    " & CurrentPumpData(SelectedPump).DateAndTime

        UpdateComboBoxes()
        UpdateNumericFields()
        UpdateCheckboxes()

        'Reset Update counter
        If UpdateCounter > 0 Then
            UpdateCounter = (UpdateCounter - 1)
        End If
        'If pump changed reload labels and screen
        If SelectedPumpChanged = True And CurrentPumpData(SelectedPump).PumpDataValid = True Then
            ReloadConfigForm()
            SelectedPumpChanged = False
        End If
        'To update screen if any setting is changed
        If UpdateCounter = 0 And CurrentPumpData(SelectedPump).PumpDataValid = True Then
            UpdateCounter = -1 'Sets Update counter to inactive
            ReloadConfigForm()
        End If

        'Disable unnecesary pressure settings
        If CheckBoxPressMon.Checked = True Then
            PanelPressLim.Enabled = True
        Else
            PanelPressLim.Enabled = False
        End If

        ' Hide keeps the form instance, its static counters and its running timer, so the form
        ' carries on ticking while hidden.
        If Not CurrentPumpData(SelectedPump).PumpOnline Then
            Me.Hide()
        End If

        'Set status from selected pump data
        TextBatchTotal.Text = CurrentPumpData(SelectedPump).BatchTotal
        TextGrandTotal.Text = CurrentPumpData(SelectedPump).GrandTotal

        'Input Coils
        'bit0 -Autosleep State
        If CurrentPumpData(SelectedPump).MotorRunning = True Then
            lblRunning.BackColor = Color.LightGreen
        Else
            lblRunning.BackColor = Color.Gray
        End If
        'bit2 - Autosleep Pin
        If CurrentPumpData(SelectedPump).AutoSleepPin = True Then
            lblAutosleepPin.BackColor = Color.LightGreen
        Else
            lblAutosleepPin.BackColor = Color.Gray
        End If
        'bit3 - Reset Pin
        If CurrentPumpData(SelectedPump).ResetPin = True Then
            lblResetPin.BackColor = Color.LightGreen
        Else
            lblResetPin.BackColor = Color.Gray
        End If
        'bit4 - TDC Pin
        If CurrentPumpData(SelectedPump).TDCPin = True Then
            lblTDCPin.BackColor = Color.LightGreen
        Else
            lblTDCPin.BackColor = Color.Gray
        End If
        'bit5 - POS Pin
        If CurrentPumpData(SelectedPump).POSPin = True Then
            lblPosDetectPin.BackColor = Color.LightGreen
        Else
            lblPosDetectPin.BackColor = Color.Gray
        End If

        'bit8 - Heatbeat from Acs
        If CurrentPumpData(SelectedPump).HeartBeat = True Then
            lblHeartBeat.BackColor = Color.LightGreen
        Else
            lblHeartBeat.BackColor = Color.Gray
        End If
        'bit9-high flow warning
        If CurrentPumpData(SelectedPump).MaxFloWarn = True Then
            LblMaxFlo.BackColor = Color.LightGreen
        Else
            LblMaxFlo.BackColor = Color.Gray
        End If
        'bit10-low flow warning
        If CurrentPumpData(SelectedPump).MinFloWarn = True Then
            LblMinFlo.BackColor = Color.LightGreen
        Else
            LblMinFlo.BackColor = Color.Gray
        End If
        'bit11 - BPR Relay
        If CurrentPumpData(SelectedPump).BPRrelayStat = True Then
            LblBPRrelay.BackColor = Color.LightGreen
        Else
            LblBPRrelay.BackColor = Color.Gray
        End If
        'bit12 - Alarm Relay
        If CurrentPumpData(SelectedPump).AlarmRlyStat = True Then
            LblAlarmRly.BackColor = Color.LightGreen
        Else
            LblAlarmRly.BackColor = Color.Gray
        End If
        'bit13 - Xducer Valid
        If CurrentPumpData(SelectedPump).XducerValidFlg = True Then
            lblXducerValid.BackColor = Color.LightGreen
        Else
            lblXducerValid.BackColor = Color.Gray
        End If

        'Update PLC file version and Node ID
        lblACSswRev.Text = CurrentPumpData(SelectedPump).SoftwareRev
        lblACSplcID.Text = CurrentPumpData(SelectedPump).Node

        'Disable Autodec on Flow control
        If BoxControlMode.SelectedIndex = 0 Then
            CheckBoxAutoDec.Enabled = False
        Else
            CheckBoxAutoDec.Enabled = True
        End If

    End Sub 'Update data

    ''' <summary>
    ''' Resyncs the three combo boxes with the controller so that changes made elsewhere appear. The
    ''' static counter starts at 0 and is incremented after the check, so the first sync happens on
    ''' the 16th call and then every 15 calls. Assigning SelectedIndex here never raises
    ''' SelectionChangeCommitted, so nothing is written back.
    ''' </summary>
    Private Sub UpdateComboBoxes()
        'Update Comboo Boxes once
        Static UpdateComboCounter As Integer = 0
        If UpdateComboCounter = 15 Then
            UpdateComboCounter = 0

            If BoxModel.SelectedIndex <> CurrentPumpData(SelectedPump).Modelnum - 1 Then
                BoxModel.SelectedIndex = CurrentPumpData(SelectedPump).Modelnum - 1
            End If
            If BoxUnits.SelectedIndex <> CurrentPumpData(SelectedPump).Unitsnum Then
                BoxUnits.SelectedIndex = CurrentPumpData(SelectedPump).Unitsnum
            End If
            If BoxControlMode.SelectedIndex <> CurrentPumpData(SelectedPump).ControlMode Then
                BoxControlMode.SelectedIndex = CurrentPumpData(SelectedPump).ControlMode
            End If
        End If
        UpdateComboCounter += 1
    End Sub

    ''' <summary>
    ''' Same 15-tick cadence as UpdateComboBoxes. Assigning Value here does raise ValueChanged, so a
    ''' value that changed on the controller is written back to the same register. A value above the
    ''' field's Maximum, as after a units, model or pump change, waits for ReloadConfigForm to set it.
    ''' </summary>
    Private Sub UpdateNumericFields()
        'Update Numeric fields once
        Static UpdateNumericCounter As Integer = 0
        If UpdateNumericCounter = 15 Then
            UpdateNumericCounter = 0
            ' And evaluates both sides. Example: with Maximum 9.7, a controller SleepSetpt of 120
            ' gives 12, the assignment is skipped, and the old value stays on screen.
            If NumericUpDownSleepSetpt.Value <> CurrentPumpData(SelectedPump).SleepSetpt / 10 And CurrentPumpData(SelectedPump).SleepSetpt / 10 <= NumericUpDownSleepSetpt.Maximum Then
                NumericUpDownSleepSetpt.Value = CurrentPumpData(SelectedPump).SleepSetpt / 10
            End If
            If NumericUpDownRunSetpt.Value <> CurrentPumpData(SelectedPump).RunSetpt / 10 And CurrentPumpData(SelectedPump).RunSetpt / 10 <= NumericUpDownRunSetpt.Maximum Then
                NumericUpDownRunSetpt.Value = CurrentPumpData(SelectedPump).RunSetpt / 10
            End If
            If NumericUpDownMaxPress.Value <> CurrentPumpData(SelectedPump).MaxPressLim / 10 And CurrentPumpData(SelectedPump).MaxPressLim / 10 <= NumericUpDownMaxPress.Maximum Then
                NumericUpDownMaxPress.Value = CurrentPumpData(SelectedPump).MaxPressLim / 10
            End If
            If NumericUpDownMinPress.Value <> CurrentPumpData(SelectedPump).MinPressLim / 10 And CurrentPumpData(SelectedPump).MinPressLim / 10 <= NumericUpDownMinPress.Maximum Then
                NumericUpDownMinPress.Value = CurrentPumpData(SelectedPump).MinPressLim / 10
            End If
            If NumericUpDownPressSetpt.Value <> CurrentPumpData(SelectedPump).PressSetpt / 10 And CurrentPumpData(SelectedPump).PressSetpt / 10 <= NumericUpDownPressSetpt.Maximum Then
                NumericUpDownPressSetpt.Value = CurrentPumpData(SelectedPump).PressSetpt / 10
            End If
            If NumCalHpsi.Value <> CurrentPumpData(SelectedPump).CalPhigh Then
                NumCalHpsi.Value = CurrentPumpData(SelectedPump).CalPhigh
            End If
            If NumCalLpsi.Value <> CurrentPumpData(SelectedPump).CalPlow Then
                NumCalLpsi.Value = CurrentPumpData(SelectedPump).CalPlow
            End If
            If NumCalHMA.Value <> CurrentPumpData(SelectedPump).CalIhigh / 10 Then
                NumCalHMA.Value = CurrentPumpData(SelectedPump).CalIhigh / 10
            End If
            If NumCalLMA.Value <> CurrentPumpData(SelectedPump).CalIlow / 10 Then
                NumCalLMA.Value = CurrentPumpData(SelectedPump).CalIlow / 10
            End If
        End If

        UpdateNumericCounter += 1

    End Sub

    ''' <summary>
    ''' Copies seven flags onto the checkboxes every tick rather than on the 15-tick cadence. The
    ''' Click handlers update the same flags at once, so a user's click is not undone on the next
    ''' tick before the controller reports back.
    ''' </summary>
    Private Sub UpdateCheckboxes()
        If CurrentPumpData(SelectedPump).CamEnable = True Then
            CheckBoxCAM.Checked = True
        Else : CheckBoxCAM.Checked = False
        End If
        If CurrentPumpData(SelectedPump).AutoCamEn = True Then
            CheckBoxAutoCamOff.Checked = True
        Else : CheckBoxAutoCamOff.Checked = False
        End If
        If CurrentPumpData(SelectedPump).AuxRlyOn = True Then
            CheckBoxAuxOn.Checked = True
        Else : CheckBoxAuxOn.Checked = False
        End If
        If CurrentPumpData(SelectedPump).PressMonEn = True Then
            CheckBoxPressMon.Checked = True
        Else : CheckBoxPressMon.Checked = False
        End If
        If CurrentPumpData(SelectedPump).SleepEnable = True Then
            CheckBoxSleepEnable.Checked = True
        Else : CheckBoxSleepEnable.Checked = False
        End If
        If CurrentPumpData(SelectedPump).AutoDecrement = True Then
            CheckBoxAutoDec.Checked = True
        Else : CheckBoxAutoDec.Checked = False
        End If
        If CurrentPumpData(SelectedPump).AutoXducerFail = True Then
            chkAutoXducerFail.Checked = True
        Else : chkAutoXducerFail.Checked = False
        End If

    End Sub

    Private Sub BtnBatchReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBatchReset.Click
        ' Register 1803 is a command word: 1 resets the batch total, and BtnGTReset_Click writes 2
        ' to reset the grand total. This reset asks for no confirmation, and the shown total
        ' changes only when BatchTotal in CurrentPumpData does.
        FormMain.MbusWriteWord2(SelectedPump, 1803, 1)  'Addr 1803 batch reset


    End Sub

    Private Sub BtnGTReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGTReset.Click
        ' Only a Yes answer sends the reset. Button1, the Yes button, is the default, so Enter
        ' confirms.
        If MessageBox.Show(strTxt.AreYouSure, strTxt.Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            FormMain.MbusWriteWord2(SelectedPump, 1803, 2) 'Addr 1803 Grand total reset
        End If

    End Sub

    ''' <summary>
    ''' Fires for user edits and for Value assignments from ReloadConfigForm and
    ''' UpdateNumericFields. Multiplying by 10 turns the shown value back into tenths: 8.5 becomes
    ''' 85, which is both cached and written. The handlers below follow the same pattern.
    ''' </summary>
    Private Sub NumericUpDownSleepSetpt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownSleepSetpt.ValueChanged
        'Set pumpdata
        CurrentPumpData(SelectedPump).SleepSetpt = NumericUpDownSleepSetpt.Value * 10
        FormMain.MbusWriteWord2(SelectedPump, 1814, NumericUpDownSleepSetpt.Value * 10)  'Addr 1814 Sleep setpoint

    End Sub

    Private Sub NumericUpDownRunSetpt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownRunSetpt.ValueChanged
        'Set pumpdata
        CurrentPumpData(SelectedPump).RunSetpt = NumericUpDownRunSetpt.Value * 10
        FormMain.MbusWriteWord2(SelectedPump, 1815, NumericUpDownRunSetpt.Value * 10)  'Addr 1815 Run Speed Setpoint
    End Sub

    Private Sub NumericUpDownMinPress_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownMinPress.ValueChanged
        'Set pumpdata
        CurrentPumpData(SelectedPump).MinPressLim = NumericUpDownMinPress.Value * 10
        FormMain.MbusWriteWord2(SelectedPump, 1810, NumericUpDownMinPress.Value * 10)  'Addr 1810 Min Press Limit
    End Sub

    Private Sub NumericUpDownMaxPress_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownMaxPress.ValueChanged
        'Set pumpdata
        CurrentPumpData(SelectedPump).MaxPressLim = NumericUpDownMaxPress.Value * 10
        FormMain.MbusWriteWord2(SelectedPump, 1807, NumericUpDownMaxPress.Value * 10)  'Addr 1807 Press Saftey Setpoint
    End Sub

    Private Sub NumericUpDownPressSetpt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownPressSetpt.ValueChanged
        'Set pumpdata
        CurrentPumpData(SelectedPump).PressSetpt = NumericUpDownPressSetpt.Value * 10
        FormMain.MbusWriteWord2(SelectedPump, 1817, NumericUpDownPressSetpt.Value * 10)  'Addr 1817 Pres Setpoint
    End Sub

    ''' <summary>
    ''' The pressure calibration points are written unscaled, unlike the mA points below, which go
    ''' out in tenths: 20.5 becomes 205.
    ''' </summary>
    Private Sub NumCalHpsi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumCalHpsi.ValueChanged
        'Set pumpdata
        CurrentPumpData(SelectedPump).CalPhigh = NumCalHpsi.Value
        FormMain.MbusWriteWord2(SelectedPump, 1822, NumCalHpsi.Value)  'Addr 1822 cal high psi
    End Sub

    Private Sub NumCalLpsi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumCalLpsi.ValueChanged
        'Set pumpdata
        CurrentPumpData(SelectedPump).CalPlow = NumCalLpsi.Value
        FormMain.MbusWriteWord2(SelectedPump, 1823, NumCalLpsi.Value)  'Addr 1823 Cal loa psi
    End Sub

    Private Sub NumCalHMA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumCalHMA.ValueChanged
        'Set pumpdata
        CurrentPumpData(SelectedPump).CalIhigh = NumCalHMA.Value * 10
        FormMain.MbusWriteWord2(SelectedPump, 1824, NumCalHMA.Value * 10)  'Addr 1824 cal high ma
    End Sub

    Private Sub NumCalLMA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumCalLMA.ValueChanged
        'Set pumpdata
        CurrentPumpData(SelectedPump).CalIlow = NumCalLMA.Value * 10
        FormMain.MbusWriteWord2(SelectedPump, 1825, NumCalLMA.Value * 10)  'Addr 1825 cal low ma
    End Sub

    ''' <summary>
    ''' FormSecClock is the default instance, so repeated clicks show the same non-modal form.
    ''' </summary>
    Private Sub BtnSecClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSecClock.Click
        FormSecClock.Show()
    End Sub

    ''' <summary>
    ''' Fires only on a user choice: index 0 is US and 1 is metric, written to register 1802. The
    ''' cached Unitsnum is not changed here. Instead, PumpDataValid is cleared and UpdateCounter set
    ''' to 10. The reload that rescales limits and decimal places therefore waits at least 10 ticks
    ''' and until the data is marked valid again, which this form never does itself.
    ''' </summary>
    Private Sub BoxUnits_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxUnits.SelectionChangeCommitted

        Dim WriteValue As Short
        If BoxUnits.SelectedIndex >= 0 And BoxUnits.SelectedIndex <= 1 Then
            WriteValue = CShort(BoxUnits.SelectedIndex)


            FormMain.MbusWriteWord2(SelectedPump, 1802, WriteValue)
            'updates setpoints on screen when unit change
            UpdateCounter = 10
            CurrentPumpData(SelectedPump).PumpDataValid = False
        End If
    End Sub
    ''' <summary>
    ''' Writes the mode to register 1818 without touching the cache or the countdown. On the next
    ''' 15-tick resync, the combo follows whatever ControlMode then holds.
    ''' </summary>
    Private Sub BoxControlMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxControlMode.SelectionChangeCommitted
        Dim WriteValue As Short
        If BoxControlMode.SelectedIndex >= 0 And BoxControlMode.SelectedIndex <= 1 Then
            WriteValue = CShort(BoxControlMode.SelectedIndex)

            FormMain.MbusWriteWord2(SelectedPump, 1818, WriteValue)
        End If
    End Sub
    ''' <summary>
    ''' Eleven languages map from indexes 0 to 10 to SelectedLanguage 1 to 11. The choice is saved
    ''' with FormMain.WriteConfigFile before FormMain.Read_Language loads the strings.
    ''' </summary>
    Private Sub boxLanguage_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxLanguage.SelectionChangeCommitted

        Dim WriteValue As Short
        If boxLanguage.SelectedIndex >= 0 And boxLanguage.SelectedIndex <= 10 Then
            WriteValue = CShort(boxLanguage.SelectedIndex + 1)
            SelectedLanguage = WriteValue

            FormMain.WriteConfigFile()

            FormMain.Read_Language(WriteValue)
            ' Setting the counter to 1 only when it is idle at -1 makes the next tick relabel the
            ' form. A countdown that is running or waiting is left alone, since it ends in a
            ' reload too.
            If UpdateCounter < 0 Then
                UpdateCounter = 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes index + 1 because model numbers start at 1, the inverse of the Modelnum - 1 used when
    ''' selecting. The 10-tick countdown gives the new model time to reach CurrentPumpData before
    ''' ReloadConfigForm recomputes the limits. Unlike a units change, PumpDataValid stays set.
    ''' </summary>
    Private Sub BoxModel_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoxModel.SelectionChangeCommitted

        Dim WriteValue As Short

        If BoxModel.SelectedIndex >= 0 And BoxModel.SelectedIndex <= 3 Then

            WriteValue = CShort(BoxModel.SelectedIndex)
            FormMain.MbusWriteWord2(SelectedPump, 1801, WriteValue + 1)
            UpdateCounter = 10
        End If
    End Sub
    ''' <summary>
    ''' Click fires only for user clicks. The cache is set along with the write so the next
    ''' UpdateCheckboxes keeps the new state. Here and in the checkbox handlers below, 1 means on
    ''' and 0 off.
    ''' </summary>
    Private Sub CheckBoxAutoDec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAutoDec.Click
        If CheckBoxAutoDec.Checked = True Then
            CurrentPumpData(SelectedPump).AutoDecrement = True
            FormMain.MbusWriteWord2(SelectedPump, 1820, 1)
        Else
            CurrentPumpData(SelectedPump).AutoDecrement = False
            FormMain.MbusWriteWord2(SelectedPump, 1820, 0)
        End If
    End Sub
    Private Sub CheckBoxAuxOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAuxOn.Click
        If CheckBoxAuxOn.Checked = True Then
            CurrentPumpData(SelectedPump).AuxRlyOn = True
            FormMain.MbusWriteWord2(SelectedPump, 1809, 1)
        Else
            CurrentPumpData(SelectedPump).AuxRlyOn = False
            FormMain.MbusWriteWord2(SelectedPump, 1809, 0)
        End If
    End Sub
    Private Sub CheckBoxCAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCAM.Click
        If CheckBoxCAM.Checked = True Then
            CurrentPumpData(SelectedPump).CamEnable = True
            FormMain.MbusWriteWord2(SelectedPump, 1804, 1)
        Else
            CurrentPumpData(SelectedPump).CamEnable = False
            FormMain.MbusWriteWord2(SelectedPump, 1804, 0)
        End If
    End Sub
    Private Sub CheckBoxAutoCamOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAutoCamOff.Click
        If CheckBoxAutoCamOff.Checked = True Then
            CurrentPumpData(SelectedPump).AutoCamEn = True
            FormMain.MbusWriteWord2(SelectedPump, 1806, 1)
        Else
            CurrentPumpData(SelectedPump).AutoCamEn = False
            FormMain.MbusWriteWord2(SelectedPump, 1806, 0)
        End If
    End Sub
    Private Sub chkAutoXducerFail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoXducerFail.Click
        If chkAutoXducerFail.Checked = True Then
            CurrentPumpData(SelectedPump).AutoXducerFail = True
            FormMain.MbusWriteWord2(SelectedPump, 1828, 1)
        Else
            CurrentPumpData(SelectedPump).AutoXducerFail = False
            FormMain.MbusWriteWord2(SelectedPump, 1828, 0)
        End If
    End Sub
    Private Sub CheckBoxPressMon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPressMon.Click

        If CheckBoxPressMon.Checked = True Then
            CurrentPumpData(SelectedPump).PressMonEn = True
            FormMain.MbusWriteWord2(SelectedPump, 1813, 1)

        Else
            CurrentPumpData(SelectedPump).PressMonEn = False
            FormMain.MbusWriteWord2(SelectedPump, 1813, 0)
        End If

    End Sub
    Private Sub CheckBoxSleepEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSleepEnable.Click
        If CheckBoxSleepEnable.Checked = True Then
            CurrentPumpData(SelectedPump).SleepEnable = True
            FormMain.MbusWriteWord2(SelectedPump, 1816, 1)

        Else
            CurrentPumpData(SelectedPump).SleepEnable = False
            FormMain.MbusWriteWord2(SelectedPump, 1816, 0)
        End If
    End Sub
    ''' <summary>
    ''' Both pressure checkboxes are re-encoded on each click: max adds 1 and min adds 2, so the
    ''' four cases write 0 to 3 to register 1812. Example: max unchecked and min checked writes 2.
    ''' </summary>
    Private Sub chkMaxPress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMaxPress.Click

        If chkMaxPress.Checked = False And chkMinPress.Checked = False Then
            FormMain.MbusWriteWord2(SelectedPump, 1812, 0)

        End If
        If chkMaxPress.Checked = True And chkMinPress.Checked = False Then
            FormMain.MbusWriteWord2(SelectedPump, 1812, 1)

        End If
        If chkMaxPress.Checked = False And chkMinPress.Checked = True Then
            FormMain.MbusWriteWord2(SelectedPump, 1812, 2)

        End If
        If chkMaxPress.Checked = True And chkMinPress.Checked = True Then
            FormMain.MbusWriteWord2(SelectedPump, 1812, 3)

        End If
    End Sub
    ''' <summary>
    ''' Uses the same encoding as chkMaxPress_Click, so either box sends the full combined value.
    ''' </summary>
    Private Sub chkMinPress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinPress.Click

        If chkMaxPress.Checked = False And chkMinPress.Checked = False Then
            FormMain.MbusWriteWord2(SelectedPump, 1812, 0)

        End If
        If chkMaxPress.Checked = True And chkMinPress.Checked = False Then
            FormMain.MbusWriteWord2(SelectedPump, 1812, 1)

        End If
        If chkMaxPress.Checked = False And chkMinPress.Checked = True Then
            FormMain.MbusWriteWord2(SelectedPump, 1812, 2)

        End If
        If chkMaxPress.Checked = True And chkMinPress.Checked = True Then
            FormMain.MbusWriteWord2(SelectedPump, 1812, 3)

        End If
    End Sub
    ''' <summary>
    ''' Fires on every keystroke and also when ReloadConfigForm sets a different name. Each time, it
    ''' stores the name for the current pump and calls FormMain.Write_pump_names.
    ''' </summary>
    Private Sub TxtPumpName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPumpName.TextChanged

        CurrentPumpData(SelectedPump).PumpName = TxtPumpName.Text
        FormMain.Write_pump_names()

    End Sub
End Class
