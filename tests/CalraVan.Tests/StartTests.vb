Imports System.IO

''' <summary>The start job: FormMain reads the config, the language file and the pump list.</summary>
Public Class StartTests
    ReadOnly Folder As String = Path.GetDirectoryName(GetType(FormMain).Assembly.Location)

    <Fact>
    Sub Loading_the_main_window_shows_the_language_texts_and_the_pump_list()
        UI.Run(Sub()
                   Dim main = Global.CalraVan.My.MyProject.Forms.FormMain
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
                   Dim main = Global.CalraVan.My.MyProject.Forms.FormMain
                   Dim list = Path.Combine(Folder, "EFlow.txt")
                   Dim saved = CType(CurrentPumpData.Clone(), PumpData())
                   File.Move(list, list & ".keep")
                   Try
                       CallPrivate(main, "check_for_IPlist")
                       For i = 0 To MaxPumps
                           CurrentPumpData(i).IPaddress = ""
                       Next
                       CallPrivate(main, "Read_pump_names")
                       Assert.Equal(MaxPumps + 1, File.ReadAllLines(list).Length)
                       Assert.Equal("""192.168.1.5"",""Pump0""", File.ReadAllLines(list)(0))
                       Assert.Equal("192.168.1.64", CurrentPumpData(59).IPaddress)
                       Assert.Equal("Pump59", CurrentPumpData(59).PumpName)
                   Finally
                       File.Delete(list)
                       File.Move(list & ".keep", list)
                       Array.Copy(saved, CurrentPumpData, saved.Length)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub The_language_choice_is_kept_in_the_config_file()
        UI.Run(Sub()
                   Dim main = Global.CalraVan.My.MyProject.Forms.FormMain
                   Try
                       SelectedLanguage = 3
                       main.WriteConfigFile()
                       SelectedLanguage = 0
                       CallPrivate(main, "ReadConfigFile")
                       Assert.Equal(3, SelectedLanguage)
                   Finally
                       SelectedLanguage = 1
                       main.WriteConfigFile()
                   End Try
               End Sub)
    End Sub

    Shared Sub CallPrivate(target As Object, name As String)
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, Nothing)
    End Sub
End Class
