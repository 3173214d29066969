''' <summary>
''' A pump control window that refreshes every 200 ms from the shared CurrentPumpData entry selected
''' by SelectedPump, showing motor state, scaled live values, setpoints and alarm state, and sending
''' commands for that pump through FormMain.MbusWriteWord2. The load handler starts the timer, and
''' each tick redraws everything, including all captions from strTxt, so changes there appear within
''' one tick. When the pump goes offline the tick hides this form and closes FormNwkConfig. Buttons
''' either open other forms or write a word to registers 1811, 1819 or 1821 of the selected pump.
''' </summary>
Public Class FormControl

    Private Sub FormControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TimerControl.Interval = 200
        TimerControl.Enabled = True
    End Sub

    Private Sub TimerControl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerControl.Tick

        ' Hiding does not end the tick; the rest of the handler still runs, so the labels keep
        ' updating while the form is hidden.
        If CurrentPumpData(SelectedPump).PumpOnline = False Then
            Me.Hide()
            FormNwkConfig.Close()
        End If

        Me.Text = CurrentPumpData(SelectedPump).PumpName & "   IP " & CurrentPumpData(SelectedPump).IPaddress & "    " & CurrentPumpData(SelectedPump).DateAndTime

        ' Motor Running

        If CurrentPumpData(SelectedPump).MotorRunning = True Then
            LblMotorRunning.BackColor = Color.LightGreen
            LblMotorRunning.Text = strTxt.MotorRunningbox
        Else
            LblMotorRunning.BackColor = Color.Gray
            LblMotorRunning.Text = strTxt.Stopped
        End If

        '  Main Live Data Text Boxes

        LabelCPM.Text = CurrentPumpData(SelectedPump).CPM / 100
        ' CPM and FlowRate arrive scaled by 100, so a raw 1234 is shown as 12.34.
        LabelFlowRate.Text = CurrentPumpData(SelectedPump).FlowRate / 100
        ' Convert Pressure raw value to either BAR or PSI depending on config selection
        If CurrentPumpData(SelectedPump).Unitsnum = 0 Then
            ' With Unitsnum 0 (PSI captions below), Int drops the fraction, so a raw 655 shows 65;
            ' other units keep one decimal, so 655 shows 65.5.
            lblPress.Text = Int(CurrentPumpData(SelectedPump).Pressure / 10).ToString
        Else
            lblPress.Text = CurrentPumpData(SelectedPump).Pressure / 10
        End If
        lblCMDhz.Text = CurrentPumpData(SelectedPump).DriveCommand / 10
        LabelFaultDisp.Text = CurrentPumpData(SelectedPump).CurrentAlarmTxt
        If CurrentPumpData(SelectedPump).CurrentAlarm <> 0 Then
            ' Alarm codes 5, 6 and 9 are shown yellow, any other nonzero code red, and code 0
            ' green.
            If CurrentPumpData(SelectedPump).CurrentAlarm = 5 Or CurrentPumpData(SelectedPump).CurrentAlarm = 6 Or CurrentPumpData(SelectedPump).CurrentAlarm = 9 Then
                LabelFaultDisp.BackColor = Color.Yellow
            Else
                LabelFaultDisp.BackColor = Color.Red
            End If
        Else
            LabelFaultDisp.BackColor = Color.LightGreen
        End If

        lblMotorCmdHz.Text = strTxt.MotorCMD
        lblCPM.Text = strTxt.CPM
        lblFlowRate.Text = strTxt.Flow
        lblRunSetpt.Text = strTxt.RunSetptlab
        lblSleepSetpt.Text = strTxt.SleepSetptlab
        lblPressSetpt.Text = strTxt.PressStptlab
        lblFreq.Text = strTxt.Hz

        If CurrentPumpData(SelectedPump).Unitsnum = 0 Then
            lblFlo1.Text = strTxt.GPM
            lblFlo2.Text = strTxt.GPM
            lblFlo3.Text = strTxt.GPM
            lblPress1.Text = strTxt.PSI
            lblPress2.Text = strTxt.PSI
            lblPressure.Text = strTxt.PresPSI

        Else
            lblFlo1.Text = strTxt.LPM
            lblFlo2.Text = strTxt.LPM
            lblFlo3.Text = strTxt.LPM
            lblPress1.Text = strTxt.BAR
            lblPress2.Text = strTxt.BAR
            lblPressure.Text = strTxt.PresBAR
        End If

        lblRun.Text = CurrentPumpData(SelectedPump).RunSetpt / 10
        lblSleep.Text = CurrentPumpData(SelectedPump).SleepSetpt / 10
        ' CInt rounds half to even, unlike the Int truncation used for live pressure: 645 gives 64
        ' and 655 gives 66.
        lblPressSet.Text = CInt(CurrentPumpData(SelectedPump).PressSetpt / 10)
        lblFault.Text = strTxt.Fault
        BtnClearFault.Text = strTxt.ClrFlt
        BtnConfig.Text = strTxt.Cnfg
        btnStart.Text = strTxt.RunBtn
        btnStop.Text = strTxt.StopBtn
        ' The button matching the current run state is drawn flat and the other one raised.
        If CurrentPumpData(SelectedPump).RunStop Then
            btnStart.FlatStyle = FlatStyle.Flat
            btnStop.FlatStyle = FlatStyle.Popup
        Else
            btnStop.FlatStyle = FlatStyle.Flat
            btnStart.FlatStyle = FlatStyle.Popup
        End If
        btnAlarms.Text = strTxt.Alarms

    End Sub

    Private Sub BtnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConfig.Click

        FormConfig.Show()

    End Sub
    '
    Private Sub BtnClearFault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearFault.Click
        ' Writes 1 to register 1811 of the selected pump.
        FormMain.MbusWriteWord2(SelectedPump, 1811, 1)
    End Sub

    Private Sub btnAlarms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlarms.Click
        FormAlarms.Show()
        ' AlarmCounter is reset to 1 before it is written to register 1819, and the shared
        ' record's AlarmCtrlFlag is set for other code to read.
        AlarmCounter = 1
        FormMain.MbusWriteWord2(SelectedPump, 1819, AlarmCounter)
        CurrentPumpData(SelectedPump).AlarmCtrlFlag = 1

    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' Start and stop share register 1821: 1 here, 0 in btnStop_Click.
        FormMain.MbusWriteWord2(SelectedPump, 1821, 1)
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        FormMain.MbusWriteWord2(SelectedPump, 1821, 0)
    End Sub

    Private Sub btnNwkConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNwkConfig.Click
        FormNwkConfig.Show()
    End Sub

End Class
