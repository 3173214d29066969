''' <summary>
''' Shows a 50-row alarm history grid for the selected pump, filled from CurrentPumpData by a timer
''' that fires about every 90 ms. On each tick, if AlarmCtrlFlag is 0 and AlarmCounter is not zero,
''' the alarm code in Data6 is turned into a strTxt description and written with a date and time
''' into row AlarmCounter - 1. AlarmCounter then moves on one row, the new value goes to the device
''' at address 1819 through FormMain.MbusWriteWord2, and the flag is set to 1 until the next alarm
''' arrives. The Refresh button clears the grid and starts again at row 0.
''' </summary>
Public Class FormAlarms

    Public Sub FormAlarms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The 50 rows, indexed 0 to 49, match the refresh loop and the counter limit of 50.
        DataGridAlarm.Rows.Add(50)  'add  new lines
        Timer1.Interval = 90
        Timer1.Enabled = True

    End Sub

    Public Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim AlarmDescription As String = ""
        ' The title and headers are set on every tick, so they follow a change of selected pump or
        ' of strTxt.
        Me.Text = CurrentPumpData(SelectedPump).PumpName & "   IP " & CurrentPumpData(SelectedPump).IPaddress
        DataGridAlarm.Columns(0).HeaderText = strTxt.Datee
        DataGridAlarm.Columns(1).HeaderText = strTxt.Timee
        DataGridAlarm.Columns(2).HeaderText = strTxt.AlarmDesc

        'if pump went offline , hide the form
        If CurrentPumpData(SelectedPump).PumpOnline = False Then
            ' Hiding does not stop the timer or end this tick.
            Me.Hide()
        End If

        If CurrentPumpData(SelectedPump).AlarmCtrlFlag = 0 And AlarmCounter <> 0 Then

            ' Data6 holds the alarm code, and any code outside 0 to 13 leaves the description
            ' empty.
            Select Case CurrentPumpData(SelectedPump).Data6
                Case 0
                    AlarmDescription = strTxt.None
                Case 1
                    AlarmDescription = strTxt.HP
                Case 2
                    AlarmDescription = strTxt.LP
                Case 3
                    AlarmDescription = strTxt.Invalid
                Case 4
                    AlarmDescription = strTxt.NoTDC
                Case 5
                    AlarmDescription = strTxt.MaxFlo
                Case 6
                    AlarmDescription = strTxt.AutoCamOff
                Case 7
                    AlarmDescription = strTxt.StartEvent
                Case 8
                    AlarmDescription = strTxt.StopEvent
                Case 9
                    AlarmDescription = strTxt.AutoXducerFail
                Case 10
                    AlarmDescription = strTxt.MinFlo
                Case 11
                    AlarmDescription = strTxt.POSinbox
                Case 12
                    AlarmDescription = strTxt.AutoCamOffPos
                Case 13
                    AlarmDescription = strTxt.AutoCamOn
                Case Else
            End Select

            ' AlarmCounter counts from 1, so a counter of 1 fills row 0.
            Dim cellDate As DataGridViewCell = DataGridAlarm.Rows(AlarmCounter - 1).Cells(0)
            cellDate.Value = CurrentPumpData(SelectedPump).Data4 & "/" & CurrentPumpData(SelectedPump).Data5 & "/" & CurrentPumpData(SelectedPump).Data3

            Dim cellTime As DataGridViewCell = DataGridAlarm.Rows(AlarmCounter - 1).Cells(1)
            cellTime.Value = CurrentPumpData(SelectedPump).Data0 & ":" & CurrentPumpData(SelectedPump).Data1 & ":" & CurrentPumpData(SelectedPump).Data2

            DataGridAlarm.Rows.Item(AlarmCounter - 1).Cells(2).Value = AlarmDescription


            ' At a counter of 50 the Else branch sets it to 0, which stops filling rows until
            ' Refresh. The flag stays at 0 and nothing is written to the device.
            If AlarmCounter < 50 And AlarmCounter <> 0 Then
                AlarmCounter = AlarmCounter + 1
                FormMain.MbusWriteWord2(SelectedPump, 1819, AlarmCounter) ' reset alarm screen number
                CurrentPumpData(SelectedPump).AlarmCtrlFlag = 1 ' clear alarm indication flag
            Else
                AlarmCounter = 0
            End If

        End If


    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Dim i As Integer = 0

        For i = 0 To 49
            Dim cellDate As DataGridViewCell = DataGridAlarm.Rows(i).Cells(0)
            cellDate.Value = ""

            Dim cellTime As DataGridViewCell = DataGridAlarm.Rows(i).Cells(1)
            cellTime.Value = ""

            DataGridAlarm.Rows.Item(i).Cells(2).Value = ""
        Next i

        ' The next alarm lands in row 0, and setting the flag to 1 waits for a new record from the
        ' device.
        AlarmCounter = 1
        FormMain.MbusWriteWord2(SelectedPump, 1819, AlarmCounter)
        CurrentPumpData(SelectedPump).AlarmCtrlFlag = 1
    End Sub
End Class
