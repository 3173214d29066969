''' <summary>
''' Runs a pump controller's self-test panel: button handlers send command codes through
''' FormMain.MbusWriteWord2, mostly to word 1827, and a 100 ms timer reads
''' CurrentPumpData(SelectedPump).SelfTestFlg back to colour buttons and advance multi-step tests.
''' The sequence labelled as entering test mode writes fixed values to 1831–1838 and then 99, and
''' writing 0 to 1827 leaves it; load, reset and flag code 199 all do that. The digital and
''' total-current tests are tick-driven state machines: a click sets a running flag and a tick
''' countdown, and each tick answers the current flag code with the next command until a final code
''' arrives or the countdown ends. Colours follow one scheme: gray while waiting or on failure,
''' light green on success, light yellow when the RS485 port cannot be opened. The RS485 check
''' stands apart, opening the serial port configured at load and sending a hand-built Modbus RTU
''' read with its own CRC16.
''' </summary>
Public Class FormTest

    Dim AutoSleepIn As Boolean
    Dim ResetIn As Boolean
    Dim TDCin As Boolean
    Dim ToothIn As Boolean



    Dim DigTestResult As Boolean
    Dim DigTestRunning As Boolean = False
    ''' <summary>
    ''' Counts Timer1 ticks of 100 ms, so the 100 set when the test starts gives about ten seconds
    ''' before the digital test stops being driven.
    ''' </summary>
    Dim DigTestTimeout As Integer = 0

    Dim MaxCurrentTestResult = False
    Dim MaxCurrentTestRunning As Boolean = False
    ''' <summary>
    ''' Same tick units as DigTestTimeout; the current test also gets a 100-tick window.
    ''' </summary>
    Dim MaxCurrentTestTimeout As Integer = 0

    Public Sub FormTest_Load(ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every result and button colour on this form is updated from this timer's Tick. The other
        ' forms' timers are switched off so they do not run alongside it.
        Timer1.Interval = 100
        Timer1.Enabled = True
        FormControl.TimerControl.Enabled = False
        FormConfig.TimerConfig.Enabled = False
        FormAlarms.Timer1.Enabled = False
        FormSecClock.TimerSetClock.Enabled = False
        FormMain.Hide()
        FormConfig.Hide()
        FormSecClock.Hide()
        FormControl.Hide()
        FormAlarms.Hide()

        ' setup RS485 port
        RS485Comm.BaudRate = 19200
        ' The port is only configured here: 19200 baud, 8 data bits, no parity, two stop bits, and
        ' 500 ms timeouts that bound each Write and ReadByte. It is opened on demand by
        ' btnTest485_Click and closed on exit or form closing.
        RS485Comm.DataBits = 8
        RS485Comm.Parity = IO.Ports.Parity.None
        RS485Comm.StopBits = IO.Ports.StopBits.Two
        RS485Comm.Handshake = IO.Ports.Handshake.None
        RS485Comm.ReadTimeout = 500
        RS485Comm.WriteTimeout = 500
        RS485Comm.PortName = "COM5"


        ' Writing 0 to word 1827 on load takes the controller out of test mode, and clearing
        ' SelfTestFlg stops the first tick from acting on a code already held in the pump data.
        FormMain.MbusWriteWord2(SelectedPump, 1827, 0)  ' exit test mode
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
    End Sub

    Private Sub FormTest_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Same shutdown as btnExit_Click, without the reset commands that handler sends first.
        RS485Comm.Close()
        FormMain.Dispose()
    End Sub

    ''' <summary>
    ''' All eight fixed values go to words 1831–1838 before the 99 command is written. Words
    ''' 1831–1836 are the same ones BtnSecClock_Click fills with the clock, so setting the clock
    ''' afterwards overwrites six of these values.
    ''' </summary>
    Private Sub btnTestEN_Click(sender As Object, e As EventArgs) Handles btnTestEN.Click
        ' setup watchword            
        FormMain.MbusWriteWord2(SelectedPump, 1831, 1)  ' hr
        FormMain.MbusWriteWord2(SelectedPump, 1832, 3)  ' min
        FormMain.MbusWriteWord2(SelectedPump, 1833, 5)  ' sec
        FormMain.MbusWriteWord2(SelectedPump, 1834, 7)  ' year
        FormMain.MbusWriteWord2(SelectedPump, 1835, 11)  ' month
        FormMain.MbusWriteWord2(SelectedPump, 1836, 13)  ' day
        FormMain.MbusWriteWord2(SelectedPump, 1837, 17)  ' fc0de
        FormMain.MbusWriteWord2(SelectedPump, 1838, 19)  ' data0 (password) needs to be 19

        FormMain.MbusWriteWord2(SelectedPump, 1827, 99)  ' enter test mode
    End Sub

    ''' <summary>
    ''' Command 11 starts the analogue check; the button stays gray until the tick sees code 111 and
    ''' grades the readings. The six calibration buttons are reset so highlights from earlier
    ''' calibration codes do not remain.
    ''' </summary>
    Private Sub btnTesaAD1_Click(sender As Object, e As EventArgs) Handles btnTesaAD1.Click
        btnTesaAD1.BackColor = Color.Gray
        FormMain.MbusWriteWord2(SelectedPump, 1827, 11)  ' ADC
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
        btnSet4mA.BackColor = DefaultBackColor
        btnSet12mA.BackColor = DefaultBackColor
        btnSet20mA.BackColor = DefaultBackColor
        btnSecCh2_4mA.BackColor = DefaultBackColor
        btnSecCh2_12mA.BackColor = DefaultBackColor
        btnSetCh2_20mA.BackColor = DefaultBackColor

    End Sub

    ''' <summary>
    ''' Works purely from the current SelfTestFlg: the flag has one value at a time, but several
    ''' blocks can answer the same code, e.g. 115 colours the alarm relay buttons and also drives
    ''' the current and digital tests if they are running. Any action whose flag is not cleared
    ''' repeats on every tick while the flag keeps that value.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim Result As Integer = 0
        ' Pump count and selection are forced to one pump, index 0, on every tick, so from the
        ' first tick on every write from this form targets pump 0 whatever was selected elsewhere.
        MaxPumps = 1
        SelectedPump = 0
        Text = CurrentPumpData(SelectedPump).PumpName & "   IP " & CurrentPumpData(SelectedPump).IPaddress & "    " & CurrentPumpData(SelectedPump).DateAndTime


        ' Test window info         
        lblACSswRev.Text = CurrentPumpData(SelectedPump).SoftwareRev
        lblACSplcID.Text = CurrentPumpData(SelectedPump).Node

        If CurrentPumpData(SelectedPump).PumpOnline = True Then
            lblConnectStatus.Text = "Connected"
            lblConnectStatus.BackColor = Color.LightGreen
        Else
            lblConnectStatus.Text = "Not Connected"
            lblConnectStatus.BackColor = Color.Gray
            ' While offline the flag and all colours are cleared every tick; 0 matches none of the
            ' codes checked below, so no test step runs, though the test countdowns keep running.
            CurrentPumpData(SelectedPump).SelfTestFlg = 0
            ClearButtonColors()
        End If


        ' Code 199 makes the form leave test mode and show the enable button green after clearing
        ' the other colours; clearing the flag stops the exit write repeating next tick.
        If CurrentPumpData(SelectedPump).SelfTestFlg = 199 Then
            FormMain.MbusWriteWord2(SelectedPump, 1827, 0)  ' exit test mode
            CurrentPumpData(SelectedPump).SelfTestFlg = 0
            ClearButtonColors()
            btnTestEN.BackColor = Color.LightGreen
        End If

        ' Codes 130–132 pick which of btnSet4mA, btnSet12mA and btnSet20mA is green, and 133–135
        ' do the same for the three Ch2 buttons; the group is reset first so only one shows green.
        ' These flags are not cleared, so the highlight is repainted each tick.
        If CurrentPumpData(SelectedPump).SelfTestFlg = 130 Then
            btnSet4mA.BackColor = DefaultBackColor
            btnSet12mA.BackColor = DefaultBackColor
            btnSet20mA.BackColor = DefaultBackColor
            btnSet4mA.BackColor = Color.LightGreen
        End If

        If CurrentPumpData(SelectedPump).SelfTestFlg = 131 Then
            btnSet4mA.BackColor = DefaultBackColor
            btnSet12mA.BackColor = DefaultBackColor
            btnSet20mA.BackColor = DefaultBackColor
            btnSet12mA.BackColor = Color.LightGreen
        End If

        If CurrentPumpData(SelectedPump).SelfTestFlg = 132 Then
            btnSet4mA.BackColor = DefaultBackColor
            btnSet12mA.BackColor = DefaultBackColor
            btnSet20mA.BackColor = DefaultBackColor
            btnSet20mA.BackColor = Color.LightGreen
        End If

        If CurrentPumpData(SelectedPump).SelfTestFlg = 133 Then
            btnSecCh2_4mA.BackColor = DefaultBackColor
            btnSecCh2_12mA.BackColor = DefaultBackColor
            btnSetCh2_20mA.BackColor = DefaultBackColor
            btnSecCh2_4mA.BackColor = Color.LightGreen
        End If

        If CurrentPumpData(SelectedPump).SelfTestFlg = 134 Then
            btnSecCh2_4mA.BackColor = DefaultBackColor
            btnSecCh2_12mA.BackColor = DefaultBackColor
            btnSetCh2_20mA.BackColor = DefaultBackColor
            btnSecCh2_12mA.BackColor = Color.LightGreen
        End If

        If CurrentPumpData(SelectedPump).SelfTestFlg = 135 Then
            btnSecCh2_4mA.BackColor = DefaultBackColor
            btnSecCh2_12mA.BackColor = DefaultBackColor
            btnSetCh2_20mA.BackColor = DefaultBackColor
            btnSetCh2_20mA.BackColor = Color.LightGreen
        End If

        ' Codes 115–118 each turn one relay button green and its partner for the same relay back
        ' to default, leaving the other relay's pair untouched.
        If CurrentPumpData(SelectedPump).SelfTestFlg = 115 Then
            btnCloseAlarmRly.BackColor = Color.LightGreen
            btnOpenAlrmRly.BackColor = DefaultBackColor
        End If

        If CurrentPumpData(SelectedPump).SelfTestFlg = 116 Then
            btnOpenAlrmRly.BackColor = Color.LightGreen
            btnCloseAlarmRly.BackColor = DefaultBackColor
        End If

        If CurrentPumpData(SelectedPump).SelfTestFlg = 117 Then
            btnCloseAuxRly.BackColor = Color.LightGreen
            btnOpenAuxRly.BackColor = DefaultBackColor
        End If

        If CurrentPumpData(SelectedPump).SelfTestFlg = 118 Then
            btnOpenAuxRly.BackColor = Color.LightGreen
            btnCloseAuxRly.BackColor = DefaultBackColor
        End If

        ' Code 137 only adds green; the button returns to default only through ClearButtonColors.
        If CurrentPumpData(SelectedPump).SelfTestFlg = 137 Then
            btnClearAlarmEE.BackColor = Color.LightGreen
        End If


        ' Code 111 grades six readings against exclusive windows and passes only when all six are
        ' inside: Data0 and Data3 must be 789–870, Data1 and Data4 2365–2612, Data2 and Data5
        ' 3941–4095. For example Data2 = 4095 counts and 4096 does not. Result starts at 0 on
        ' every tick, so counts never carry over.
        If CurrentPumpData(SelectedPump).SelfTestFlg = 111 Then
            If CurrentPumpData(SelectedPump).Data0 > 788 And CurrentPumpData(SelectedPump).Data0 < 871 Then
                Result = Result + 1
            End If
            If CurrentPumpData(SelectedPump).Data1 > 2364 And CurrentPumpData(SelectedPump).Data1 < 2613 Then
                Result = Result + 1
            End If
            If CurrentPumpData(SelectedPump).Data2 > 3940 And CurrentPumpData(SelectedPump).Data2 < 4096 Then
                Result = Result + 1
            End If
            If CurrentPumpData(SelectedPump).Data3 > 788 And CurrentPumpData(SelectedPump).Data3 < 871 Then
                Result = Result + 1
            End If
            If CurrentPumpData(SelectedPump).Data4 > 2364 And CurrentPumpData(SelectedPump).Data4 < 2613 Then
                Result = Result + 1
            End If
            If CurrentPumpData(SelectedPump).Data5 > 3940 And CurrentPumpData(SelectedPump).Data5 < 4096 Then
                Result = Result + 1
            End If
            If (Result = 6) Then
                btnTesaAD1.BackColor = Color.LightGreen
            Else
                btnTesaAD1.BackColor = Color.Gray
            End If
            ' Writing 0 and clearing the flag make the grading run once per 111 code instead of on
            ' every tick.
            FormMain.MbusWriteWord2(SelectedPump, 1827, 0)  ' ADC
            CurrentPumpData(SelectedPump).SelfTestFlg = 0
        End If

        ' The countdown is checked before the flag, so on the tick it runs out the running flag
        ' drops but that tick's code is still answered. After that the test is no longer driven
        ' and the button keeps whatever colour it had.
        If MaxCurrentTestRunning = True Then
            If MaxCurrentTestTimeout > 0 Then
                MaxCurrentTestTimeout -= 1
            Else
                MaxCurrentTestRunning = False
            End If
            ' Intermediate codes are answered with the next command (115 gives 17, 117 gives 32,
            ' 132 gives 35), and each write repeats every tick until the flag changes; 135 ends
            ' the test by leaving test mode and prompting a manual measurement.
            If CurrentPumpData(SelectedPump).SelfTestFlg = 115 Then
                FormMain.MbusWriteWord2(SelectedPump, 1827, 17)
            End If
            If CurrentPumpData(SelectedPump).SelfTestFlg = 117 Then
                FormMain.MbusWriteWord2(SelectedPump, 1827, 32)
            End If
            If CurrentPumpData(SelectedPump).SelfTestFlg = 132 Then
                FormMain.MbusWriteWord2(SelectedPump, 1827, 35)
            End If
            If CurrentPumpData(SelectedPump).SelfTestFlg = 135 Then
                btnTotalCurrent.BackColor = Color.LightYellow
                btnTotalCurrent.Text = "Measure The Current Now"
                btnTotalCurrent.BackColor = Color.LightGreen   ' manually measure current
                FormMain.MbusWriteWord2(SelectedPump, 1827, 0)
                CurrentPumpData(SelectedPump).SelfTestFlg = 0
                MaxCurrentTestRunning = False
            End If
        End If

        ' Stages alternate between a relay command and a check of Data0–Data3 in that state: 25
        ' opens both (19), 119 sends 20, 120 checks then sends 15, 115 sends 21, 121 checks then
        ' sends 17, 117 sends 22, 122 checks then sends 16, 116 sends 23, 123 does the final check
        ' and sends 50. Checks can only lower DigTestResult after 25 raised it, so one failing
        ' stage fails the whole test.
        If (DigTestRunning = True) Then
            If (DigTestTimeout > 0) Then
                DigTestTimeout -= 1
            Else
                DigTestRunning = False
            End If

            If (CurrentPumpData(SelectedPump).SelfTestFlg = 25) Then   ' digital test activated
                DigTestResult = True
                OpenBothRelay()
            End If
            If (CurrentPumpData(SelectedPump).SelfTestFlg = 119) Then
                FormMain.MbusWriteWord2(SelectedPump, 1827, 20)  ' close both relay contacts
            End If
            ' The four values are ORed bitwise, so any set bit in any of them fails this stage;
            ' e.g. 0, 0, 1, 0 gives 1 and fails.
            If (CurrentPumpData(SelectedPump).SelfTestFlg = 120) Then
                ' all inputs should be off
                If ((CurrentPumpData(SelectedPump).Data0 Or _
                    CurrentPumpData(SelectedPump).Data1 Or _
                    CurrentPumpData(SelectedPump).Data2 Or _
                    CurrentPumpData(SelectedPump).Data3) <> 0) Then
                    DigTestResult = False
                End If
                CloseAlarmRly()
            End If
            If (CurrentPumpData(SelectedPump).SelfTestFlg = 115) Then
                FormMain.MbusWriteWord2(SelectedPump, 1827, 21)  ' Open ALARM relay
            End If
            If (CurrentPumpData(SelectedPump).SelfTestFlg = 121) Then
                ' Unlike stage 120, stages 121–123 test each value on its own against 0 or -1, so
                ' a value such as 5 matches neither and passes either kind of test.
                If (CurrentPumpData(SelectedPump).Data0 = 0) _
                    Or (CurrentPumpData(SelectedPump).Data1 = 0) _
                        Or (CurrentPumpData(SelectedPump).Data2 = -1) _
                            Or (CurrentPumpData(SelectedPump).Data3 = -1) Then
                    DigTestResult = False
                End If
                CloseAuxRly()
            End If
            If (CurrentPumpData(SelectedPump).SelfTestFlg = 117) Then
                FormMain.MbusWriteWord2(SelectedPump, 1827, 22)  ' open aux, close alarm relay
            End If
            If (CurrentPumpData(SelectedPump).SelfTestFlg = 122) Then
                If (CurrentPumpData(SelectedPump).Data0 = 0) _
                    Or (CurrentPumpData(SelectedPump).Data1 = 0) _
                        Or (CurrentPumpData(SelectedPump).Data2 = 0) _
                            Or (CurrentPumpData(SelectedPump).Data3 = 0) Then
                    DigTestResult = False
                End If
                OpenAlrmRly()
            End If
            If (CurrentPumpData(SelectedPump).SelfTestFlg = 116) Then
                FormMain.MbusWriteWord2(SelectedPump, 1827, 23)  ' open both relay 
            End If
            If (CurrentPumpData(SelectedPump).SelfTestFlg = 123) Then
                If (CurrentPumpData(SelectedPump).Data0 = -1) _
                    Or (CurrentPumpData(SelectedPump).Data1 = -1) _
                        Or (CurrentPumpData(SelectedPump).Data2 = 0) _
                            Or (CurrentPumpData(SelectedPump).Data3 = 0) Then
                    DigTestResult = False
                End If
                ' Command 50 is sent whatever the outcome, and clearing DigTestRunning here, not
                ' the countdown, is what normally ends the test.
                FormMain.MbusWriteWord2(SelectedPump, 1827, 50)
                If DigTestResult Then
                    btnStartDigTst.BackColor = Color.LightGreen
                Else
                    btnStartDigTst.BackColor = Color.Gray
                End If
                DigTestRunning = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Command 15 starts the current test with a 100-tick countdown; the tick then steps it through
    ''' codes 115, 117, 132 and 135.
    ''' </summary>
    Private Sub btnTotalCurrent_Click(sender As Object, e As EventArgs) Handles btnTotalCurrent.Click
        btnTotalCurrent.Text = "Please Wait"        ' Manually measure current
        btnTotalCurrent.BackColor = Color.Gray
        MaxCurrentTestResult = False
        MaxCurrentTestTimeout = 100
        MaxCurrentTestRunning = True
        FormMain.MbusWriteWord2(SelectedPump, 1827, 15)
    End Sub

    ''' <summary>
    ''' DigTestResult starts False and only becomes True when code 25 comes back, so a test that
    ''' never reaches that stage just times out with the button left gray.
    ''' </summary>
    Private Sub btnStartDigTst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartDigTst.Click
        DigTestResult = False
        DigTestTimeout = 100
        btnStartDigTst.BackColor = Color.Gray
        DigTestRunning = True
        FormMain.MbusWriteWord2(SelectedPump, 1827, 25)  ' start digital test

    End Sub
    ''' <summary>
    ''' Each relay helper writes one command code to word 1827 for the selected pump; the tick calls
    ''' them to move the digital test between stages.
    ''' </summary>
    Private Sub CloseAlarmRly()
        FormMain.MbusWriteWord2(SelectedPump, 1827, 15)  ' Close ALARM relay
    End Sub

    Private Sub OpenAlrmRly()
        FormMain.MbusWriteWord2(SelectedPump, 1827, 16)  ' Open ALARM relay
    End Sub

    Private Sub CloseAuxRly()
        FormMain.MbusWriteWord2(SelectedPump, 1827, 17)  ' Close the AUX relay
    End Sub

    Private Sub OpenAuxRelay()
        FormMain.MbusWriteWord2(SelectedPump, 1827, 18)  ' Open the AUX relay
    End Sub

    Private Sub OpenBothRelay()
        FormMain.MbusWriteWord2(SelectedPump, 1827, 19)  ' open both relay 
    End Sub

    ''' <summary>
    ''' The manual relay buttons go gray on click and are turned green by the tick when the matching
    ''' code 115–118 appears.
    ''' </summary>
    Private Sub btnCloseAlarmRly_Click(sender As Object, e As EventArgs) Handles btnCloseAlarmRly.Click
        btnCloseAlarmRly.BackColor = Color.Gray                                 ' manually close the selected relay
        FormMain.MbusWriteWord2(SelectedPump, 1827, 15)  ' Close ALARM relay
    End Sub

    Private Sub btnOpenAlrmRly_Click(sender As Object, e As EventArgs) Handles btnOpenAlrmRly.Click
        btnOpenAlrmRly.BackColor = Color.Gray
        FormMain.MbusWriteWord2(SelectedPump, 1827, 16)  ' Open ALARM relay
    End Sub

    Private Sub btnCloseAuxRly_Click(sender As Object, e As EventArgs) Handles btnCloseAuxRly.Click
        btnCloseAuxRly.BackColor = Color.Gray
        FormMain.MbusWriteWord2(SelectedPump, 1827, 17)  ' Close the AUX relay
    End Sub

    Private Sub btnOpenAuxRly_Click(sender As Object, e As EventArgs) Handles btnOpenAuxRly.Click
        btnOpenAuxRly.BackColor = Color.Gray
        FormMain.MbusWriteWord2(SelectedPump, 1827, 18)  ' Open the AUX relay
    End Sub

    ''' <summary>
    ''' Calibration commands 30–35 clear SelfTestFlg straight after writing, so the tick highlights
    ''' nothing in the group until a new 130–135 code appears.
    ''' </summary>
    Private Sub btnSet4mA_Click(sender As Object, e As EventArgs) Handles btnSet4mA.Click
        FormMain.MbusWriteWord2(SelectedPump, 1827, 30)  ' ADC adjust 4mA
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
    End Sub

    Private Sub btnSet12mA_Click(sender As Object, e As EventArgs) Handles btnSet12mA.Click
        FormMain.MbusWriteWord2(SelectedPump, 1827, 31)  ' ADC adjust 12 mA
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
    End Sub

    Private Sub btnSet20mA_Click(sender As Object, e As EventArgs) Handles btnSet20mA.Click
        FormMain.MbusWriteWord2(SelectedPump, 1827, 32)  ' ADC adjust 20 mA
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
    End Sub

    Private Sub btnSecCh2_4mA_Click(sender As Object, e As EventArgs) Handles btnSecCh2_4mA.Click
        FormMain.MbusWriteWord2(SelectedPump, 1827, 33)  ' adjust 4 mA
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
    End Sub

    Private Sub btnSecCh2_12mA_Click(sender As Object, e As EventArgs) Handles btnSecCh2_12mA.Click
        FormMain.MbusWriteWord2(SelectedPump, 1827, 34)  ' adjust 12 mA
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
    End Sub

    Private Sub btnSetCh2_20mA_Click(sender As Object, e As EventArgs) Handles btnSetCh2_20mA.Click
        FormMain.MbusWriteWord2(SelectedPump, 1827, 35)  ' adjust 20 mA
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
    End Sub

    Private Sub btnClearAlarmEE_Click(sender As Object, e As EventArgs) Handles btnClearAlarmEE.Click
        ' Gray until the tick sees code 137 and turns it green.
        btnClearAlarmEE.BackColor = Color.Gray
        FormMain.MbusWriteWord2(SelectedPump, 1827, 37) ' clear alarm EEPROM
    End Sub

    ''' <summary>
    ''' Test mode is exited with 0 before the reset command 36 is sent, and ClearButtonColors then
    ''' returns the whole panel to its starting look. btnExit_Click runs this handler through
    ''' PerformClick.
    ''' </summary>
    Private Sub btnResetACS_Click(sender As Object, e As EventArgs) Handles btnResetACS.Click
        FormMain.MbusWriteWord2(SelectedPump, 1827, 0)  ' exit test mode
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
        FormMain.MbusWriteWord2(SelectedPump, 1827, 36)  ' ACS reset
        CurrentPumpData(SelectedPump).SelfTestFlg = 0
        ClearButtonColors()

    End Sub
    ''' <summary>
    ''' Restores every button to the form's default colour and puts back the caption that
    ''' btnTotalCurrent_Click and the tick replace.
    ''' </summary>
    Private Sub ClearButtonColors()
        btnSet4mA.BackColor = DefaultBackColor
        btnSet12mA.BackColor = DefaultBackColor
        btnSet20mA.BackColor = DefaultBackColor
        btnSecCh2_4mA.BackColor = DefaultBackColor
        btnSecCh2_12mA.BackColor = DefaultBackColor
        btnSetCh2_20mA.BackColor = DefaultBackColor
        btnTestEN.BackColor = DefaultBackColor
        btnStartDigTst.BackColor = DefaultBackColor
        btnTesaAD1.BackColor = DefaultBackColor
        btnTest485.BackColor = DefaultBackColor
        btnClearAlarmEE.BackColor = DefaultBackColor
        btnCloseAlarmRly.BackColor = DefaultBackColor
        btnOpenAlrmRly.BackColor = DefaultBackColor
        btnCloseAuxRly.BackColor = DefaultBackColor
        btnOpenAuxRly.BackColor = DefaultBackColor
        btnResetACS.BackColor = DefaultBackColor
        btnTotalCurrent.BackColor = DefaultBackColor
        btnTotalCurrent.Text = "Check Total Current"
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' PerformClick raises the reset handler's Click directly, so the exit and reset commands
        ' are written before the port is closed and FormMain disposed.
        btnResetACS.PerformClick()
        RS485Comm.Close()
        FormMain.Dispose()
    End Sub

    ''' <summary>
    ''' Yellow means the port could not be opened; gray means a failed write, no reply or a
    ''' mismatched reply; green means an exact match with the expected answer. The port is left open
    ''' after the test, so later runs skip Open.
    ''' </summary>
    Public Sub btnTest485_Click(sender As Object, e As EventArgs) Handles btnTest485.Click
        btnTest485.BackColor = Color.Gray
        If Not RS485Comm.IsOpen Then
            Try
                RS485Comm.Open()
            Catch ex As Exception
                ' Closing after a failed Open leaves IsOpen False, so control falls through to the
                ' connection-failure lines at the end.
                btnTest485.BackColor = Color.LightYellow
                RS485Comm.Close()
            End Try
        End If
        If RS485Comm.IsOpen Then
            Dim SlaveNum As Byte = 1
            Dim FuncCode As UInt16 = 3 ' function code-Read
            ' The address is held 1-based and the 1 removed when packed: 1920 = 7 × 256 + 128, so
            ' the address bytes are 7 and 128, and the count of 1 packs as 0 and 1.
            Dim StartAddress As UInt16 = 1920 + 1    ' starting address
            Dim RegCount As UInt16 = 1                  ' # of registers to read
            Dim MBmessage(7) As Byte
            Dim WriteByte1 As Byte = (StartAddress - 1) \ 256 ' integer division 
            Dim WriteByte2 As Byte = (StartAddress - 1) Mod 256 ' modulo
            Dim WriteByte3 As Byte = RegCount \ 256
            Dim WriteByte4 As Byte = RegCount Mod 256
            Dim CRC As UInt16
            Dim CRCHigh As Byte
            Dim CRCLow As Byte

            MBmessage(0) = SlaveNum
            MBmessage(1) = FuncCode
            MBmessage(2) = WriteByte1
            MBmessage(3) = WriteByte2
            MBmessage(4) = WriteByte3
            MBmessage(5) = WriteByte4

            ' CRC16 covers only the first six bytes; Modbus RTU sends the CRC low byte first,
            ' hence low at index 6 and high at index 7.
            CRC = CRC16(MBmessage, 6)   ' Calculate CRC
            CRCHigh = CRC \ 256
            CRCLow = CRC Mod 256
            MBmessage(6) = CRCLow
            MBmessage(7) = CRCHigh
            ' Dropping pending input first keeps bytes from an earlier exchange from being read as
            ' this reply.
            RS485Comm.DiscardInBuffer()
            Try
                RS485Comm.Write(MBmessage, 0, 8)
            Catch
                GoTo ComFailure
            End Try

            Dim reply As Integer
            Dim AdamInbytes(10) As Byte

            reply = 0
            ' The limit counts loop passes, not time, and the loop runs on the UI thread, so the
            ' form does not repaint while it waits; fewer than seven bytes in that span ends at
            ' ComFailure.
            While (RS485Comm.BytesToRead < 7)
                reply += 1
                If reply > 100000 Then GoTo ComFailure
            End While

            For x = 0 To 6
                AdamInbytes(x) = RS485Comm.ReadByte
            Next

            ' The expected reply is slave 1, function 3, byte count 2, data bytes 0 and 1, then
            ' two CRC bytes; only this exact seven-byte sequence counts as a pass.
            If ((AdamInbytes(0) = 1) And (AdamInbytes(1) = 3) And (AdamInbytes(2) = 2) _
                And (AdamInbytes(3) = 0) And (AdamInbytes(4) = 1) And (AdamInbytes(5) = 121) And (AdamInbytes(6) = 132)) Then

                btnTest485.BackColor = Color.LightGreen
                Exit Sub
            End If
' Write failures, the wait limit and a mismatched reply all end here and leave the port open.
ComFailure:

            btnTest485.BackColor = Color.Gray
            Exit Sub
        End If
        'Connection failure
        RS485Comm.Close()
        btnTest485.BackColor = Color.LightYellow
    End Sub


    ''' <summary>
    ''' Computes the Modbus CRC-16: start at &amp;HFFFF, XOR each byte into the low eight bits, then
    ''' shift right eight times, XORing in &amp;HA001 whenever the bit shifted out was 1. Length
    ''' counts bytes from index 0 and, being a Byte, is at most 255.
    ''' </summary>
    Function CRC16(ByVal Message() As Byte, ByVal Length As Byte) As UInt16
        Dim CRC As UInt16
        Dim LowBit As Boolean
        Dim ByteIndex As Byte
        Dim BitIndex As Byte

        CRC = &HFFFF
        For ByteIndex = 0 To Length - 1
            CRC = (CRC And &HFF00) Or ((CRC And &HFF) Xor Message(ByteIndex))
            For BitIndex = 1 To 8
                LowBit = CRC And 1
                ' Masking with &HFFFE before the division and &H7FFF after makes this a logical
                ' right shift by one bit, with a 0 entering at the top.
                CRC = ((CRC And &HFFFE) \ 2) And &H7FFF

                If LowBit Then
                    CRC = &HA001 Xor CRC
                End If
            Next
        Next
        CRC16 = CRC
    End Function

    Private Sub btnConnect_Click(sender As Object, e As EventArgs) Handles btnConnect.Click
        FormMain.RefreshIP()        ' Try to connect to pump to get IP address, etc Ethernet
    End Sub

    Private Sub BtnSecClock_Click(sender As Object, e As EventArgs) Handles BtnSecClock.Click

        ' The clock is read once so all six fields come from the same instant; e.g. at 14:05:09
        ' the hour, minute and second words get 14, 5 and 9.
        PCDateTime = Now              'Get The Current Date and Time      Changed from "My.Computer.Clock.LocalTime" because Windows 7 returns 10:30.00 AFM as 22:30
        ' **************************************************************************************************
        ' **************************************************************************************************

        FormMain.MbusWriteWord2(SelectedPump, 1831, PCDateTime.Hour)  ' Set PLC Date/Time HOUR

        FormMain.MbusWriteWord2(SelectedPump, 1832, PCDateTime.Minute)  ' Set PLC Date/Time MINUTES

        FormMain.MbusWriteWord2(SelectedPump, 1833, PCDateTime.Second)  ' Set PLC Date/Time SECONDS

        FormMain.MbusWriteWord2(SelectedPump, 1834, PCDateTime.Year)  ' Set PLC Date/Time YEAR

        FormMain.MbusWriteWord2(SelectedPump, 1835, PCDateTime.Month)  ' Set PLC Date/Time MONTH

        FormMain.MbusWriteWord2(SelectedPump, 1836, PCDateTime.Day)  ' Set PLC Date/Time DAY

        ' Writing 1 to word 1826 comes after all six fields, so the full time is already in place
        ' when the instruction code is set.
        FormMain.MbusWriteWord2(SelectedPump, 1826, 1)  ' set date time instruction code, set point DBint                      
    End Sub
End Class
