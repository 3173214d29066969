''' <summary>The jobs that talk to a pump, against the stand-in on 127.0.0.5.</summary>
Public Class PumpTests
    <Fact>
    Sub Scanning_and_polling_a_pump_fills_its_fields()
        UI.Run(Sub()
                   Pumps.Connect()
                   ' Poll fails the test unless UpdatePumpStructure returns True.
                   Pumps.Poll()
                   Assert.Equal("1", CurrentPumpData(0).Node)
                   Assert.Equal("EF1500", CurrentPumpData(0).Modelstr)
                   ' The served pump holds 5678 low and 1234 high, which combine to 12345678.
                   Assert.Equal(12345678, CurrentPumpData(0).GrandTotal)
                   ' The served pump's clock follows the PC until something sets it.
                   Assert.Equal(Date.Now.Year, CurrentPumpData(0).Year)
                   Assert.True(CurrentPumpData(0).PumpDataValid)
               End Sub)
    End Sub

    <Fact>
    Sub Scanning_an_address_that_refuses_the_connection_reports_it()
        UI.Run(Sub()
                   Pumps.Connect()
                   Dim saved = CurrentPumpData(1).IPaddress
                   CurrentPumpData(1).IPaddress = "127.0.0.250"
                   Try
                       ' A click on column 7 of row 1 rescans pump 1; the conflict text comes
                       ' first, then the failed connection.
                       Dim texts = UI.MessageBoxes(Sub() Main.dataGridView1_CellClick(Main.DataGridView1, New DataGridViewCellEventArgs(7, 1)))
                       Assert.Equal({"IP Address Conflict1", "Connection to 127.0.0.250 failed"}, texts)
                       Assert.False(CurrentPumpData(1).PumpOnline)
                   Finally
                       CurrentPumpData(1).IPaddress = saved
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub Start_and_stop_on_the_control_screen_run_the_pump()
        UI.Run(Sub()
                   Dim control = Pumps.OpenControl()
                   control.btnStart.PerformClick()
                   Pumps.Poll()
                   Assert.True(CurrentPumpData(0).MotorRunning)
                   Assert.Equal("Running", CurrentPumpData(0).Status)
                   ' Flow is in hundredths and the setpoint in tenths, so setpoint 50 gives 500.
                   Assert.Equal(CurrentPumpData(0).RunSetpt * 10, CurrentPumpData(0).FlowRate)
                   control.btnStop.PerformClick()
                   Pumps.Poll()
                   Assert.False(CurrentPumpData(0).MotorRunning)
                   Assert.Equal(0, CurrentPumpData(0).FlowRate)
               End Sub)
    End Sub

    <Fact>
    Sub Clear_fault_clears_the_current_alarm()
        UI.Run(Sub()
                   Dim control = Pumps.OpenControl()
                   ' Code 4 written into the alarm register reads back as No TDC Signal.
                   Main.MbusWriteWord2(0, 1926, 4)
                   Pumps.Poll()
                   Assert.Equal("No TDC Signal", CurrentPumpData(0).CurrentAlarmTxt)
                   ' The served pump clears register 1926 only on a write of 1 to 1811, so this
                   ' checks that the button sends that write.
                   control.BtnClearFault.PerformClick()
                   Pumps.Poll()
                   Assert.Equal(0, CurrentPumpData(0).CurrentAlarm)
                   Assert.Equal("None", CurrentPumpData(0).CurrentAlarmTxt)
               End Sub)
    End Sub

    <Fact>
    Sub The_alarm_screen_lists_the_log_newest_first()
        UI.Run(Sub()
                   Dim control = Pumps.OpenControl()
                   ' Start and stop each log an event, newest first, so row 0 must be the stop.
                   control.btnStart.PerformClick()
                   control.btnStop.PerformClick()
                   control.btnAlarms.PerformClick()
                   Dim grid = Pumps.Forms.FormAlarms.DataGridAlarm
                   UI.WaitUntil(Function() AlarmCounter = 0 OrElse AlarmCounter > 3, 30)
                   Assert.Equal("Stop Event", grid.Rows(0).Cells(2).Value)
                   Assert.Equal("Start Event", grid.Rows(1).Cells(2).Value)
                   ' The date column has no leading zeros, e.g. 6/15/2030.
                   Assert.Equal(Date.Now.Month & "/" & Date.Now.Day & "/" & Date.Now.Year, grid.Rows(0).Cells(0).Value)
               End Sub)
    End Sub

    <Fact>
    Sub The_configuration_screen_writes_settings_that_the_next_poll_reads_back()
        UI.Run(Sub()
                   Pumps.OpenControl().BtnConfig.PerformClick()
                   Dim config = Pumps.Forms.FormConfig
                   UI.WaitUntil(Function() Not SelectedPumpChanged)
                   ' The control shows units and the pump holds tenths: 7.5 becomes 75.
                   config.NumericUpDownRunSetpt.Value = 7.5D
                   config.BtnBatchReset.PerformClick()
                   Pumps.Poll()
                   Assert.Equal(75, CurrentPumpData(0).RunSetpt)
                   Assert.Equal(0, CurrentPumpData(0).BatchTotal)
                   ' Pump 2 is metric: 30.0 l/min and 20.0 bar, within its limits (36.7 and 29.3).
                   Main.RefreshIPsingle(2)
                   Main.MbusWriteWord2(2, 1802, 1)
                   Main.MbusWriteWord2(2, 1815, 300)
                   Main.MbusWriteWord2(2, 1817, 200)
                   Assert.True(Main.UpdatePumpStructure(2))
                   Try
                       ' From pump 0's 100 psi to pump 2: the reload keeps its 20.0 bar.
                       Assert.Equal(100D, config.NumericUpDownPressSetpt.Value)
                       SelectedPump = 2
                       config.ReloadConfigForm()
                       Assert.Equal(20D, config.NumericUpDownPressSetpt.Value)
                       ' Back on pump 0 (at most 9.7 gpm), the refresh meets pump 2's 30.0 l/min.
                       SelectedPump = 0
                       ' The fields reload for pump 0, then the selection moves without a reload,
                       ' so each tick refreshes while the fields still carry pump 0's limits.
                       config.ReloadConfigForm()
                       SelectedPump = 2
                       For tick = 1 To 16
                           StartTests.CallPrivate(config, "UpdateNumericFields")
                       Next
                       ' Pump 2's stored setpoints must come through those ticks unchanged.
                       Assert.True(Main.UpdatePumpStructure(2))
                       Assert.Equal(200, CurrentPumpData(2).PressSetpt)
                       Assert.Equal(300, CurrentPumpData(2).RunSetpt)
                   Finally
                       ' Put back in Finally so later tests open the screen on pump 0.
                       SelectedPump = 0
                       config.ReloadConfigForm()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub The_clock_screen_reads_sets_and_syncs_the_pump_clock()
        UI.Run(Sub()
                   Pumps.OpenControl().BtnConfig.PerformClick()
                   Dim config = Pumps.Forms.FormConfig
                   config.BtnSecClock.PerformClick()
                   Dim clock = Pumps.Forms.FormSecClock
                   Assert.Equal(Date.Now.Year, clock.NumYear.Value)
                   clock.NumHour.Value = 0
                   clock.NumYear.Value = 2030
                   clock.NumMonth.Value = 6
                   clock.NumDay.Value = 15
                   clock.BtnSetClock.PerformClick()
                   Pumps.Poll()
                   ' Hour 0 must survive the write and poll, giving "6/15/2030  0" before the
                   ' first colon.
                   Assert.Equal("6/15/2030  0", CurrentPumpData(0).DateAndTime.Split(":"c)(0))
                   ' A new screen reads the clock at load, midnight hour included.
                   Pumps.Forms.FormSecClock = Nothing
                   config.BtnSecClock.PerformClick()
                   clock = Pumps.Forms.FormSecClock
                   Assert.Equal(2030, clock.NumYear.Value)
                   ' The hour goes no higher than 23.
                   clock.NumHour.Value = 23
                   ' UpButton at 23 must leave the value at 23.
                   clock.NumHour.UpButton()
                   Assert.Equal(23D, clock.NumHour.Value)
                   ' The sync sets the pump clock back to the PC's date and time.
                   clock.btnSynClock.PerformClick()
                   Pumps.Poll()
                   Assert.Equal(Date.Now.Year, CurrentPumpData(0).Year)
                   Assert.Equal(Date.Now.Day, CurrentPumpData(0).Day)
               End Sub)
    End Sub
End Class
