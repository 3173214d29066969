Imports System.IO

''' <summary>The main window and the pump stand-in on the loopback pump list, started once.</summary>
Module Pumps
    Private Served As List(Of PumpController.Pump)

    ReadOnly Property Main As FormMain
        Get
            Return Global.CalraVan.My.MyProject.Forms.FormMain
        End Get
    End Property

    ReadOnly Property Forms As Global.CalraVan.My.MyProject.MyForms
        Get
            Return Global.CalraVan.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Serves the list, shows the main window and scans pump 0; returns its stand-in.</summary>
    Function Connect() As PumpController.Pump
        If Served Is Nothing Then
            Served = PumpController.Pump.ServeList(Path.Combine(Path.GetDirectoryName(GetType(FormMain).Assembly.Location), "EFlow.txt"))
        End If
        Main.Show()
        Main.RefreshIPsingle(0)
        Assert.True(CurrentPumpData(0).PumpOnline)
        Return Served(0)
    End Function

    ''' <summary>Opens pump 0's control screen as a click on its name does.</summary>
    Function OpenControl() As FormControl
        Connect()
        Main.dataGridView1_CellClick(Main.DataGridView1, New DataGridViewCellEventArgs(0, 0))
        Return Forms.FormControl
    End Function

    Sub Poll()
        Assert.True(Main.UpdatePumpStructure(0))
    End Sub
End Module
