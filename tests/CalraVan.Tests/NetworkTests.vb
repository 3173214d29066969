''' <summary>The module's network set-up from the control screen, over HTTP to the stand-in.</summary>
Public Class NetworkTests
    <Fact>
    Sub Setting_the_device_id_and_address_reaches_the_module()
        UI.Run(Sub()
                   Dim pump = Pumps.Connect()
                   Pumps.OpenControl().btnNwkConfig.PerformClick()
                   Dim network = Pumps.Forms.FormNwkConfig
                   ' The ID goes out as two digits after IW, so 9 gives the IW09 path that the
                   ' served pump records.
                   network.newIDval.Value = 9
                   Assert.Equal({"Set Device ID Successful, ACS module must be power cycled to take effect."},
                                UI.MessageBoxes(Sub() network.setID.PerformClick()))
                   Assert.Contains("/HOSTLINK/IW09*", pump.Requests)
                   ' The module answers WVD*, so the success message must follow; the exact path
                   ' built from 40 is checked below.
                   network.newIPval.Value = 40
                   Assert.Equal({"Set IP Address Successful, ACS module must be power cycled to take effect."},
                                UI.MessageBoxes(Sub() network.setIP.PerformClick()))
                   Assert.Contains("/HOSTLINK/WVD03420028*", pump.Requests)
               End Sub)
    End Sub

    <Fact>
    Sub A_module_that_does_not_answer_reports_no_success()
        UI.Run(Sub()
                   Pumps.OpenControl().btnNwkConfig.PerformClick()
                   Dim network = Pumps.Forms.FormNwkConfig
                   Dim saved = CurrentPumpData(0).IPaddress
                   ' Nothing listens at this address, so both requests fail and neither click may
                   ' report success.
                   CurrentPumpData(0).IPaddress = "127.0.0.250"
                   Try
                       Assert.Empty(UI.MessageBoxes(Sub() network.setID.PerformClick()))
                       Assert.Empty(UI.MessageBoxes(Sub() network.setIP.PerformClick()))
                   Finally
                       ' Restored in Finally so later tests reach pump 0 even when an assertion
                       ' fails.
                       CurrentPumpData(0).IPaddress = saved
                   End Try
               End Sub)
    End Sub
End Class
