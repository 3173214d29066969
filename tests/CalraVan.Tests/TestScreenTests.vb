Imports System.Drawing
Imports System.Linq

''' <summary>The factory test screen, behind FormPassword, against the pump stand-in.</summary>
Public Class TestScreenTests
    Shared Function TestScreenOpen() As Boolean
        Return Application.OpenForms.OfType(Of FormTest)().Any(Function(f) f.Visible)
    End Function

    ''' <summary>Opens the test screen from the main window's hidden button, as a user does.</summary>
    Shared Function OpenTestScreen() As FormTest
        Pumps.Connect()
        Pumps.Main.Button1.PerformClick()
        Dim password = Pumps.Forms.FormPassword
        password.TextPassword.Text = "CalraTest"
        password.btnOK.PerformClick()
        Dim screen = Pumps.Forms.FormTest
        ' Its timer narrows the pump list to pump 0.
        UI.WaitUntil(Function() MaxPumps = 1)
        screen.btnConnect.PerformClick()
        Return screen
    End Function

    ''' <summary>
    ''' Puts the program back as it was before the test screen took over: the screens whose timers
    ''' it stopped are made anew.
    ''' </summary>
    Shared Sub CloseTestScreen()
        Pumps.Forms.FormTest = Nothing
        Pumps.Forms.FormControl = Nothing
        Pumps.Forms.FormConfig = Nothing
        Pumps.Forms.FormAlarms = Nothing
        Pumps.Forms.FormSecClock = Nothing
        MaxPumps = 59
        Assert.False(Pumps.Main.IsDisposed)
        Pumps.Main.Show()
    End Sub

    <Fact>
    Sub Only_the_right_password_opens_the_test_screen()
        UI.Run(Sub()
                   Pumps.Main.Show()
                   Pumps.Main.Button1.PerformClick()
                   Dim password = Pumps.Forms.FormPassword
                   password.TextPassword.Text = "guess"
                   Assert.Equal({"Wrong password"}, UI.MessageBoxes(Sub() password.btnOK.PerformClick()))
                   Assert.False(TestScreenOpen())
                   Try
                       password.TextPassword.Text = "CalraTest"
                       password.btnOK.PerformClick()
                       Assert.True(TestScreenOpen())
                       Assert.True(password.IsDisposed)
                   Finally
                       CloseTestScreen()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub Enabling_test_mode_is_acknowledged()
        UI.Run(Sub()
                   Try
                       Dim screen = OpenTestScreen()
                       screen.btnTestEN.PerformClick()
                       UI.WaitUntil(Function() screen.btnTestEN.BackColor = Color.LightGreen)
                   Finally
                       CloseTestScreen()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub The_AD_and_digital_tests_pass_on_the_wired_fixture()
        UI.Run(Sub()
                   Try
                       Dim screen = OpenTestScreen()
                       screen.btnTesaAD1.PerformClick()
                       UI.WaitUntil(Function() screen.btnTesaAD1.BackColor = Color.LightGreen)
                       screen.btnStartDigTst.PerformClick()
                       UI.WaitUntil(Function() screen.btnStartDigTst.BackColor = Color.LightGreen, 15)
                   Finally
                       CloseTestScreen()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub CRC16_is_the_Modbus_RTU_CRC_of_the_RS485_request()
        UI.Run(Sub()
                   ' Slave 1, read one register from 1920: CRC 9684, sent low byte first.
                   Assert.Equal(&H9684US, Pumps.Forms.FormTest.CRC16({1, 3, 7, 128, 0, 1, 0, 0}, 6))
               End Sub)
    End Sub
End Class
