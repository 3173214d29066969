''' <summary>
''' Shows and sets the clock of the pump chosen by the shared SelectedPump, which must be set before
''' the form loads. On load it makes one FormMain.ModbusRead2 call and copies hour, minute, second,
''' year, month and day into CurrentPumpData and the numeric controls. Either button writes the six
''' values to registers 1831 to 1836, then writes 1 to register 1826, and hides the form. A 300 ms
''' timer keeps the labels, button text and title in step with strTxt and the pump's name and IP
''' address.
''' </summary>
Public Class FormSecClock

    Private Sub FormSecClock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ReadStatus As Boolean
        ' Index 3 is skipped when copying, so year, month and day come from indexes 4, 5 and 6.
        Dim ReadData(8) As Integer

        TimerSetClock.Interval = 300
        TimerSetClock.Enabled = True

        ' When ReadStatus is False nothing is stored, so CurrentPumpData and the controls keep
        ' their earlier values.
        ReadStatus = FormMain.ModbusRead2(SelectedPump, 513, 513, 8, ReadData)


        If ReadStatus = True Then
            CurrentPumpData(SelectedPump).Hour = ReadData(0)
            CurrentPumpData(SelectedPump).Minute = ReadData(1)
            CurrentPumpData(SelectedPump).Second = ReadData(2)

            CurrentPumpData(SelectedPump).Year = ReadData(4)
            CurrentPumpData(SelectedPump).Month = ReadData(5)
            CurrentPumpData(SelectedPump).Day = ReadData(6)


            ' Setting Value outside a control's Minimum..Maximum throws, so that control alone
            ' keeps its earlier value and the next one is set, while CurrentPumpData above is
            ' already updated.
            On Error Resume Next
            NumHour.Value = ReadData(0)
            NumMinute.Value = ReadData(1)
            NumSecond.Value = ReadData(2)
            NumYear.Value = ReadData(4)
            NumMonth.Value = ReadData(5)
            NumDay.Value = ReadData(6)
            On Error GoTo 0

        End If

    End Sub

    Private Sub BtnSetClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetClock.Click
        FormMain.MbusWriteWord2(SelectedPump, 1831, NumHour.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1832, NumMinute.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1833, NumSecond.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1834, NumYear.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1835, NumMonth.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1836, NumDay.Value)

        ' Register 1826 gets 1 only after all six field writes, so keep it last. No write result
        ' is checked before the form hides.
        FormMain.MbusWriteWord2(SelectedPump, 1826, 1)

        Me.Hide()
    End Sub

    Private Sub btnSynClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynClock.Click
        ' Now is read once, so all six fields come from one instant. A rollover such as 12:59:59
        ' to 13:00:00 cannot mix hours and minutes.
        PCDateTime = Now()

        NumHour.Value = PCDateTime.Hour
        NumMinute.Value = PCDateTime.Minute
        NumSecond.Value = PCDateTime.Second
        NumYear.Value = PCDateTime.Year
        NumMonth.Value = PCDateTime.Month
        NumDay.Value = PCDateTime.Day

        FormMain.MbusWriteWord2(SelectedPump, 1831, NumHour.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1832, NumMinute.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1833, NumSecond.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1834, NumYear.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1835, NumMonth.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1836, NumDay.Value)

        FormMain.MbusWriteWord2(SelectedPump, 1826, 1)


        Me.Hide()
    End Sub

    ''' <summary>
    ''' strTxt is read again on every tick, so a language change made elsewhere shows while this
    ''' form stays open.
    ''' </summary>
    Private Sub TimerSetClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSetClock.Tick

        LblHour.Text = strTxt.Hour
        LblMinutes.Text = strTxt.Minute
        LblSecond.Text = strTxt.Second
        LblYear.Text = strTxt.Year
        LblMonth.Text = strTxt.Month
        LblDay.Text = strTxt.Day
        BtnSetClock.Text = strTxt.SetClkbtn
        btnSynClock.Text = strTxt.SyncClkBtn
        Me.Text = CurrentPumpData(SelectedPump).PumpName & "   IP " & CurrentPumpData(SelectedPump).IPaddress

    End Sub

End Class
