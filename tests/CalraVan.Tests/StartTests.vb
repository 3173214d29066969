Imports System.IO

''' <summary>The start job: FormMain reads the config, the language file and the pump list.</summary>
Public Class StartTests
    ''' <summary>
    ''' The directory of the assembly that holds FormMain, where the tests expect the program's
    ''' EFlow.txt pump list to be.
    ''' </summary>
    ReadOnly Folder As String = Path.GetDirectoryName(GetType(FormMain).Assembly.Location)

    <Fact>
    Sub Loading_the_main_window_shows_the_language_texts_and_the_pump_list()
        ' UI.Run runs the body on the shared STA thread, so Pumps.Main here is the same default
        ' instance that the other tests use.
        UI.Run(Sub()
                   Dim main = Pumps.Main
                   main.Show()
                   Assert.Equal("Pump Status", main.Text)
                   Assert.Equal("English", strTxt.English)
                   Assert.Equal("Swedish", strTxt.Swedish)
                   Assert.Equal("127.0.0.5", CurrentPumpData(0).IPaddress)
                   Assert.Equal("Pump59", CurrentPumpData(59).PumpName)
               End Sub)
    End Sub

    <Fact>
    Sub Without_a_pump_list_the_default_list_is_written_and_read_back()
        UI.Run(Sub()
                   Dim main = Pumps.Main
                   Dim list = Path.Combine(Folder, "EFlow.txt")
                   ' A copy of the entries is taken before anything changes, so the Finally block
                   ' can put them back into the shared array that later tests read.
                   Dim saved = CType(CurrentPumpData.Clone(), PumpData())
                   ' Moving the list aside makes the file absent, so check_for_IPlist has to write
                   ' the default list; the Finally block restores it even if an assert fails.
                   File.Move(list, list & ".keep")
                   Try
                       CallPrivate(main, "check_for_IPlist")
                       ' Blanking every address, indices 0 to MaxPumps, means the values asserted
                       ' below can only come from Read_pump_names reading the newly written file.
                       For i = 0 To MaxPumps
                           CurrentPumpData(i).IPaddress = ""
                       Next
                       CallPrivate(main, "Read_pump_names")
                       Assert.Equal(MaxPumps + 1, File.ReadAllLines(list).Length)
                       Assert.Equal("""192.168.1.5"",""Pump0""", File.ReadAllLines(list)(0))
                       Assert.Equal("192.168.1.64", CurrentPumpData(59).IPaddress)
                       Assert.Equal("Pump59", CurrentPumpData(59).PumpName)
                   Finally
                       ' The generated file is deleted first because File.Move throws when the
                       ' destination already exists.
                       File.Delete(list)
                       File.Move(list & ".keep", list)
                       Array.Copy(saved, CurrentPumpData, saved.Length)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub The_language_chosen_on_the_configuration_screen_is_shown_and_kept()
        UI.Run(Sub()
                   Pumps.Main.Show()
                   Dim config = Pumps.Forms.FormConfig
                   config.Show()
                   Try
                       config.boxLanguage.SelectedIndex = 1
                       ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so
                       ' the handler is invoked directly, as a user's choice would invoke it.
                       CallPrivate(config, "boxLanguage_SelectionChangeCommitted", config.boxLanguage, EventArgs.Empty)
                       Assert.Equal("État des pompes", strTxt.Main)
                       ' SelectedLanguage is cleared and the config is read again, so the assert
                       ' of 2 shows the choice was written to the config file. Index 1 in the box
                       ' ends up as language 2.
                       SelectedLanguage = 0
                       CallPrivate(Pumps.Main, "ReadConfigFile")
                       Assert.Equal(2, SelectedLanguage)
                   Finally
                       ' English is chosen and committed again so the config file and texts are as
                       ' they were for the other tests.
                       config.boxLanguage.SelectedIndex = 0
                       CallPrivate(config, "boxLanguage_SelectionChangeCommitted", config.boxLanguage, EventArgs.Empty)
                   End Try
                   Assert.Equal("Pump Status", strTxt.Main)
               End Sub)
    End Sub

    Shared Sub CallPrivate(target As Object, name As String, ParamArray args As Object())
        ' GetMethod returns Nothing for an unknown name, so the Invoke call then throws. Any
        ' exception from the method arrives wrapped in a TargetInvocationException.
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub
End Class
