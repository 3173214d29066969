''' <summary>The main window's Refresh and its closing, against the stand-in serving the loopback list.</summary>
Public Class MainWindowTests
    <Fact>
    Sub Refresh_connects_the_pumps_and_the_timer_shows_each_row()
        UI.Run(Sub()
                   Pumps.Connect()
                   Dim main = Pumps.Main
                   ' UI.MessageBoxes collects the texts shown during the click; a Refresh that
                   ' reaches every served pump shows none.
                   Assert.Empty(UI.MessageBoxes(Sub() main.btnRefresh.PerformClick()))
                   ' Pump 0 is stopped and pump 1 run straight through register 1821, so the two
                   ' rows must differ.
                   main.MbusWriteWord2(0, 1821, 0)
                   main.MbusWriteWord2(1, 1821, 1)
                   Dim grid = main.DataGridView1
                   ' Blanking the first cells makes the wait see a fresh pass of the timer rather
                   ' than values left from before.
                   grid.Rows(0).Cells(0).Value = Nothing
                   grid.Rows(1).Cells(0).Value = Nothing
                   UI.WaitUntil(Function() grid.Rows(0).Cells(0).Value IsNot Nothing AndAlso grid.Rows(1).Cells(0).Value IsNot Nothing)
                   Dim shown = Function(row As Integer) Array.ConvertAll(Of Integer, Object)({0, 1, 2, 3, 4, 5, 6}, Function(c) grid.Rows(row).Cells(c).FormattedValue)
                   ' Columns are name, flow, pressure, status, model, address, node: pump 1's 500
                   ' hundredths and 1000 tenths show as 5 and 100.
                   Assert.Equal(New Object() {"Pump1", "5", "100", "Running", "EF1500", "127.0.0.6", "2"}, shown(1))
                   Assert.Equal(Drawing.Color.LightGreen, grid.Rows(1).Cells(3).Style.BackColor)
                   Assert.Equal(New Object() {"Pump0", "0", "0", "Stopped", "EF1500", "127.0.0.5", "1"}, shown(0))
                   Assert.Equal(Drawing.Color.Gray, grid.Rows(0).Cells(3).Style.BackColor)
               End Sub)
    End Sub

    <Fact>
    Sub Closing_the_main_window_closes_every_connection()
        UI.Run(Sub()
                   Pumps.Connect()
                   Try
                       Pumps.Main.Close()
                       Assert.DoesNotContain(tcpCon, Function(c) c IsNot Nothing AndAlso c.Connected)
                   Finally
                       ' Dropping the default instance makes the next test build a fresh main
                       ' window.
                       Pumps.Forms.FormMain = Nothing
                   End Try
               End Sub)
    End Sub
End Class
