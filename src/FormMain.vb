' Monitors a set of pumps over Modbus TCP and shows one grid row per pump. On load it reads the
' language choice and localized strings from text files, then pump addresses and names from
' EFlow.txt. Refresh pings each address and opens a socket on port 502, keeping the client and
' stream in tcpCon and Stream under the pump's index. Timer3 then polls one pump per tick through
' UpdatePumpStructure, which makes three holding-register reads with ModbusRead2 and copies the
' words into CurrentPumpData. Repeated failures raise IOfailCount until the pump is marked
' offline, and clicks on the grid open a control form or reconnect a single pump.
Imports System.Net
Imports System.Threading

Imports Microsoft.VisualBasic
Imports System.IO.Ports
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

''' <summary>
''' The timer, clicks and refreshes all run on the UI thread and call the blocking socket methods
''' directly, so the form does not respond while a pump's wait loop runs.
''' </summary>
Public Class FormMain
    ''' <summary>
    ''' Closes every client and stream from index 0 through MaxPumps. Each close has its own Try, so
    ''' a slot that was never connected or is already closed does not stop the rest from closing.
    ''' </summary>
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        For i As Integer = 0 To MaxPumps
            Try
                tcpCon(i).Close()
            Catch ex As Exception

            End Try
            'Close the stream
            Try
                Stream(i).Close()
            Catch ex As Exception

            End Try
        Next
    End Sub

    ''' <summary>
    ''' Order matters here. ReadConfigFile sets SelectedLanguage before Read_Language uses it, and
    ''' check_for_IPlist settles strIPSavePath before Read_pump_names opens it. Load itself opens no
    ''' pump connection.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadConfigFile()
        Read_Language(SelectedLanguage)

        check_for_IPlist()
        Read_pump_names()

        SelectedPump = 0

        ' A Windows Forms timer ticks only from the message loop, so the first tick comes after
        ' Load has returned and the grid rows exist. Each tick handles one pump, so a full pass
        ' takes at least MaxPumps ticks plus the time of each blocking exchange.
        Timer3.Interval = 10
        Timer3.Enabled = True

        ' Row index and pump index are the same number in Timer3_Tick and CellClick, so rows must
        ' not be reordered or inserted.
        DataGridView1.Rows.Add(MaxPumps)
        ' The title relies on strTxt, which is valid only after Read_Language has run.
        Me.Text = strTxt.Main
    End Sub

    Sub Read_Language(ByVal Lang As Integer)
        Dim cnt1 As Integer

        Dim strRow(200) As String
        Dim msgtxt As String
        Dim strfields() As String
        Dim strSelectedLang As String = ""

        ' If File Not finds, display message
        strCurPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        msgtxt = strCurPath & "\Language.txt"

        ' Any index outside 0 to 11 falls back to column 0, so both 12 and -1 load the first
        ' column.
        If Lang > 11 Or Lang < 0 Then
            Lang = 0
        End If

        ReDim strfields(200)

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(msgtxt)
            MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            MyReader.SetDelimiters(Chr(9))
            Dim currentRow As String()

            'Loop through all fields in the file. 
            'If any lines are corrupt, report an error and continue parsing. 
            cnt1 = 0
            ' cnt1 advances only on a parsed line, so the fixed mapping below assumes every line
            ' parses. A skipped line shifts each later string up one slot. A line with fewer than
            ' Lang+1 fields makes GetValue throw IndexOutOfRangeException, and the Catch here does
            ' not handle that exception.
            While Not MyReader.EndOfData
                Try
                    currentRow = MyReader.ReadFields()
                    strRow(cnt1) = currentRow.GetValue(Lang)
                    cnt1 = cnt1 + 1
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
        End Using

        ' Each index is a line position in Language.txt counted from 0. Adding a string means
        ' adding a line and an assignment at that index.
        strTxt.Main = strRow(1)
        strTxt.Name = strRow(2)
        strTxt.Flow = strRow(3)
        strTxt.Press = strRow(4)
        strTxt.Status = strRow(5)
        strTxt.Config = strRow(6)
        strTxt.IP = strRow(7)
        strTxt.Node = strRow(8)
        strTxt.Run = strRow(9)
        strTxt.Stopped = strRow(10)
        strTxt.Offline = strRow(11)
        strTxt.EF4000 = strRow(12)
        strTxt.EF3000 = strRow(13)
        strTxt.EF2000 = strRow(14)
        strTxt.EF1500 = strRow(15)
        strTxt.Hz = strRow(16)
        strTxt.None = strRow(17)
        strTxt.HP = strRow(18)
        strTxt.LP = strRow(19)
        strTxt.Invalid = strRow(20)
        strTxt.NoTDC = strRow(21)
        strTxt.MaxFlo = strRow(22)
        strTxt.AutoCamOff = strRow(23)
        strTxt.StartEvent = strRow(24)
        strTxt.StopEvent = strRow(25)
        strTxt.StopBtn = strRow(26)
        strTxt.RunBtn = strRow(27)
        strTxt.Datee = strRow(28)
        strTxt.Timee = strRow(29)
        strTxt.AlarmDesc = strRow(30)
        strTxt.Refresh = strRow(31)
        strTxt.US = strRow(32)
        strTxt.Metric = strRow(33)
        strTxt.PSI = strRow(34)
        strTxt.BAR = strRow(35)
        strTxt.GPM = strRow(36)
        strTxt.LPM = strRow(37)
        strTxt.PresPSI = strRow(38)
        strTxt.PresBAR = strRow(39)
        strTxt.CPM = strRow(40)
        strTxt.MotorCMD = strRow(41)
        strTxt.Fault = strRow(42)
        strTxt.ClrFlt = strRow(43)
        strTxt.SetPt = strRow(44)
        strTxt.Cnfg = strRow(45)
        strTxt.I0 = strRow(46)
        strTxt.Alarms = strRow(47)
        strTxt.Modellab = strRow(48)
        strTxt.Unitslab = strRow(49)
        strTxt.CtrlModelab = strRow(50)
        strTxt.PressStptlab = strRow(51)
        strTxt.PumpNamelab = strRow(52)
        strTxt.Flowlab = strRow(53)
        strTxt.AutoDecchk = strRow(54)
        strTxt.AuxRlychk = strRow(55)
        strTxt.CAMenablechk = strRow(56)
        strTxt.AutoCamOffchk = strRow(57)
        strTxt.SleepENchk = strRow(58)
        strTxt.SleepSetptlab = strRow(59)
        strTxt.RunSetptlab = strRow(60)
        strTxt.CalHiPSIlab = strRow(61)
        strTxt.CalLoPSIlab = strRow(62)
        strTxt.CalHimAlab = strRow(63)
        strTxt.CalLomAlab = strRow(64)
        strTxt.CalXducerbtn = strRow(65)
        strTxt.GTlbl = strRow(66)
        strTxt.BTlbl = strRow(67)
        strTxt.RstBatchbtn = strRow(68)
        strTxt.ResetGTbtn = strRow(69)
        strTxt.MonPresschk = strRow(70)
        strTxt.AlarmENchk = strRow(71)
        strTxt.HighAlrms = strRow(72)
        strTxt.LowAlrms = strRow(73)
        strTxt.POSinbox = strRow(74)
        strTxt.MaxPresslbl = strRow(75)
        strTxt.MinPresslbl = strRow(76)
        strTxt.SysStatuslbl = strRow(77)
        strTxt.MotorRunningbox = strRow(78)
        strTxt.ACSHeartbeatbox = strRow(79)
        strTxt.MaxFloWarnbox = strRow(80)
        strTxt.AutoSlpInbox = strRow(81)
        strTxt.RstInbox = strRow(82)
        strTxt.TDCinbox = strRow(83)
        strTxt.AuxRlybox = strRow(84)
        strTxt.AlarmRlyBox = strRow(85)
        strTxt.ACS_IPlbl = strRow(86)
        strTxt.ACS_IDlbl = strRow(87)
        strTxt.ACSswRevlbl = strRow(88)
        strTxt.Exitbtn = strRow(89)
        strTxt.SetClkbtn = strRow(90)
        strTxt.MtrStopped = strRow(91)
        strTxt.VB_Sw_Rev = strRow(92)
        strTxt.Hour = strRow(93)
        strTxt.Minute = strRow(94)
        strTxt.Second = strRow(95)
        strTxt.Year = strRow(96)
        strTxt.Month = strRow(97)
        strTxt.Day = strRow(98)
        strTxt.WriteClkValsBtn = strRow(99)
        strTxt.SyncClkBtn = strRow(100)
        strTxt.AreYouSure = strRow(101)
        strTxt.Warning = strRow(102)
        strTxt.Yes = strRow(103)
        strTxt.No = strRow(104)
        strTxt.Language = strRow(105)
        strTxt.XducerOK = strRow(106)
        strTxt.AutoXducerFail = strRow(107)
        strTxt.Cycles = strRow(108)
        strTxt.MinFloWarnbox = strRow(109)
        strTxt.MinFlo = strRow(110)
        strTxt.AutoCamOffPos = strRow(111)
        strTxt.AutoCamOn = strRow(112)

        strTxt.English = strRow(130)
        strTxt.French = strRow(131)
        strTxt.German = strRow(132)
        strTxt.Chinese = strRow(133)
        strTxt.Japanese = strRow(134)
        strTxt.Korean = strRow(135)
        strTxt.Spanish = strRow(136)
        strTxt.Italian = strRow(137)
        strTxt.Polish = strRow(138)
        strTxt.Russian = strRow(139)
        strTxt.Swedish = strRow(140)
    End Sub

    ''' <summary>
    ''' Reads Config.txt in the format WriteConfigFile writes: a label field followed by the
    ''' language number. Only the second field is used. A missing file makes FileOpen throw, and a
    ''' non-numeric value makes CInt throw; either stops Load.
    ''' </summary>
    Private Sub ReadConfigFile()
        Dim msgtxt As String
        Dim Line1 As String = ""
        Dim Line2 As String = ""

        ' If File Not finds, display message
        strCurPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        msgtxt = strCurPath & "\Config.txt"

        ' Open file with FileOpen 
        FileOpen(2, msgtxt, OpenMode.Input)

        ' Read line of text and save into variable
        Input(2, Line1)
        ' Input splits the line on commas and strips the quotes that WriteLine put around each
        ' field, so Line2 comes back as bare digits.
        Input(2, Line2)
        FileClose(2)

        ' This value must be set before Read_Language is called with it.
        SelectedLanguage = CInt(Line2)
    End Sub

    ''' <summary>
    ''' Overwrites Config.txt with a single line. For SelectedLanguage 3 the line is "Language","3",
    ''' and ReadConfigFile reads it back on the next start.
    ''' </summary>
    Public Sub WriteConfigFile()
        Dim msgtxt As String
        Dim Line1 As String = "Language"
        Dim Line2 As String = ""

        msgtxt = ""

        Line2 = SelectedLanguage.ToString

        ' If File Not finds, display message
        strCurPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        msgtxt = strCurPath & "\Config.txt"

        ' Open file with FileOpen 
        FileOpen(2, msgtxt, OpenMode.Output)

        ' Print one line of text to the file stored at variable
        WriteLine(2, Line1, Line2)
        FileClose(2)
    End Sub

    ''' <summary>
    ''' Decides where the pump list lives. C:\EFlow.txt wins when it exists; otherwise EFlow.txt
    ''' beside the executable is used, and that file is created with default entries if it is
    ''' missing.
    ''' </summary>
    Private Sub check_for_IPlist()
        strCurPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        strIPSavePath = strCurPath & "\EFlow.txt"

        Try
            If System.IO.File.Exists("C:\EFlow.txt") = True Then
                strIPSavePath = "C:\EFlow.txt"
            End If

            If System.IO.File.Exists(strIPSavePath) = False Then
                ' CreateText returns an open writer. Closing it at once releases the file so
                ' Write_default_IPs can reopen it with FileOpen.
                System.IO.File.CreateText(strIPSavePath).Close()
                Write_default_IPs()
            End If
        Catch ex As Exception

            ' On any failure the path is set to C:\EFlow.txt before the exception is rethrown, so
            ' a caller that catches it and continues uses that path.
            strIPSavePath = "C:\EFlow.txt"

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Fills slots 0 through MaxPumps with a default address and name and saves them as one quoted
    ''' pair per line. Slot i gets the fixed prefix with last octet i+5 and the name Pump followed
    ''' by i. Slot 0 therefore ends in .5 and is named Pump0; slot 3 ends in .8.
    ''' </summary>
    Private Sub Write_default_IPs()

        FileOpen(1, strIPSavePath, OpenMode.Output)

        For i As Integer = 0 To MaxPumps
            CurrentPumpData(i).IPaddress = "192.168.1." & CStr(i + 5)
            CurrentPumpData(i).PumpName = "Pump" & CStr(i)
            WriteLine(1, CurrentPumpData(i).IPaddress, CurrentPumpData(i).PumpName)
        Next

        FileClose(1)
    End Sub

    ''' <summary>
    ''' Reads address/name pairs in file order, so line n configures pump n. Slots past the last
    ''' line keep what they held. cnt has no upper bound, so the file may hold no more pairs than
    ''' CurrentPumpData has slots.
    ''' </summary>
    Private Sub Read_pump_names()
        Dim cnt As Integer = 0

        FileOpen(1, strIPSavePath, OpenMode.Input)

        While Not EOF(1)
            Input(1, CurrentPumpData(cnt).IPaddress)
            Input(1, CurrentPumpData(cnt).PumpName)
            cnt = cnt + 1
        End While

        FileClose(1)
    End Sub

    ''' <summary>
    ''' Rewrites the whole list from slots 0 through MaxPumps, in the format Read_pump_names reads,
    ''' so changes made to CurrentPumpData persist across restarts.
    ''' </summary>
    Public Sub Write_pump_names()
        FileOpen(1, strIPSavePath, OpenMode.Output)

        For i As Integer = 0 To MaxPumps
            WriteLine(1, CurrentPumpData(i).IPaddress, CurrentPumpData(i).PumpName)
        Next

        FileClose(1)
    End Sub

    ''' <summary>
    ''' The pump list is reread before reconnecting, so addresses edited in EFlow.txt take effect
    ''' without a restart.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        Me.Cursor = Cursors.WaitCursor

        check_for_IPlist()
        Read_pump_names()
        RefreshIP()

        Me.Cursor = Cursors.Default 'change cursor to default form BusyCursor.
    End Sub

    ''' <summary>
    ''' Drops every connection and reconnects the pumps one at a time. Each pump is pinged,
    ''' MakeTCPconnection opens its socket if it answered, and its address is compared with this
    ''' PC's own addresses. Every pump leaves with PumpDataValid False and IOfailCount 0, so
    ''' Timer3_Tick starts polling from a clean state.
    ''' </summary>
    Public Sub RefreshIP()

        Dim i As Integer
        Dim L As Integer
        Dim j As Short
        Dim ping As System.Net.NetworkInformation.Ping
        Dim HostName As String
        Dim Reply As System.Net.NetworkInformation.PingReply

        'Checks if there are classes with that IP address on the host PC
        '****************************************************************************
        HostName = Dns.GetHostName()
        ' L counts this host's addresses. PC_IPaddress gets L+1 slots, of which only 0 to L-1 are
        ' filled and compared.
        L = Dns.GetHostByName(HostName).AddressList.Length
        'There needs to be a loop here for some reason otherwise does not return array
        Dim PC_IPaddress(L) As String
        For j = 0 To L - 1
            PC_IPaddress(j) = Dns.GetHostByName(HostName).AddressList(j).ToString
        Next
        '****************************************************************************

        For i = 0 To MaxPumps
            ' The reset covers slots 0 through MaxPumps. The ping loop below covers 0 through
            ' MaxPumps-1, the same range Timer3_Tick polls.
            CurrentPumpData(i).PumpOnline = False
            CurrentPumpData(i).PumpDataValid = False
            CurrentPumpData(i).IOfailCount = 0

            ' The old socket is released before MakeTCPconnection replaces tcpCon(i). The empty
            ' Catch absorbs slots that were never connected.
            Try
                tcpCon(i).Close()
            Catch ex As Exception
            End Try
            Try
                Stream(i).Close()
            Catch ex As Exception
            End Try
        Next

        ping = New System.Net.NetworkInformation.Ping()

        ' FormIPsearch shows which pump is being tried. DoEvents lets it repaint inside this
        ' blocking loop, and Dispose closes it at the end.
        FormIPsearch.Show()

        For i = 0 To MaxPumps - 1
            FormIPsearch.TextBox1.Text = CurrentPumpData(i).PumpName & "  IP: " & CurrentPumpData(i).IPaddress
            Application.DoEvents()

            ' Send blocks for up to about 10 ms per pump, which keeps the whole scan short. Only
            ' IPStatus.Success leads to a TCP connect.
            Reply = ping.Send(CurrentPumpData(i).IPaddress, 10) 'Ping the class for 10ms

            If Reply.Status = IPStatus.Success Then
                MakeTCPconnection(i)
            Else
                CurrentPumpData(i).PumpOnline = False
            End If

            ' A pump configured with one of this PC's own addresses would be reached on the PC
            ' itself, so each match shows a warning. The check runs whether or not the ping
            ' succeeded.
            For j = 0 To L - 1
                'Check if a class matches the host PC
                If PC_IPaddress(j) = CurrentPumpData(i).IPaddress Then
                    MessageBox.Show("Host PC has claimed this IP address")
                End If
            Next
        Next

        FormIPsearch.Dispose()

    End Sub

    ''' <summary>
    ''' Does the same steps as RefreshIP for one pump, for the column 7 click: reset its state,
    ''' close its socket, ping, connect on success and warn if its address belongs to this PC. No
    ''' progress form is shown; the wait cursor stands in for it.
    ''' </summary>
    Public Sub RefreshIPsingle(ByVal PumpNum As Integer) 'refresh just one pump by reconnecting

        Dim L As Integer
        Dim j As Short
        Dim ping As System.Net.NetworkInformation.Ping
        Dim HostName As String
        Dim Reply As System.Net.NetworkInformation.PingReply

        'Checks if there are classes with that IP address on the host PC
        '****************************************************************************
        HostName = Dns.GetHostName()
        L = Dns.GetHostByName(HostName).AddressList.Length
        'There needs to be a loop here for some reason otherwise does not return array
        Dim PC_IPaddress(L) As String
        For j = 0 To L - 1
            PC_IPaddress(j) = Dns.GetHostByName(HostName).AddressList(j).ToString
        Next
        '****************************************************************************
        Cursor = Cursors.WaitCursor 'set cursor to BusyCursor

        ' Clearing PumpDataValid and IOfailCount starts the failure count fresh for the new
        ' connection.
        CurrentPumpData(PumpNum).PumpOnline = False
        CurrentPumpData(PumpNum).PumpDataValid = False
        CurrentPumpData(PumpNum).IOfailCount = 0

        Try
            tcpCon(PumpNum).Close()
        Catch ex As Exception
        End Try
        Try
            Stream(PumpNum).Close()
        Catch ex As Exception
        End Try

        ping = New System.Net.NetworkInformation.Ping()
        Application.DoEvents()
        Reply = ping.Send(CurrentPumpData(PumpNum).IPaddress, 10) 'Ping the class for 10ms
        If Reply.Status = IPStatus.Success Then
            MakeTCPconnection(PumpNum)
        Else
            CurrentPumpData(PumpNum).PumpOnline = False
        End If

        For j = 0 To L - 1
            'Check if a class matches the host PC
            If PC_IPaddress(j) = CurrentPumpData(PumpNum).IPaddress Then
                MessageBox.Show("Host PC has claimed this IP address")
            End If
        Next

        Cursor = Cursors.Default 'change cursor to default form BusyCursor.


    End Sub

    ''' <summary>
    ''' Opens a socket to the pump on port 502, the standard Modbus TCP port. The client is kept in
    ''' tcpCon and its NetworkStream in Stream, which both Modbus methods use. PumpOnline becomes
    ''' True only when the connect succeeds and the stream can both read and write. Every failure
    ''' path leaves it False, and the first two failures also show a message box.
    ''' </summary>
    Public Sub MakeTCPconnection(ByVal PumpNum As Integer)

        tcpCon(PumpNum) = New System.Net.Sockets.TcpClient() 'Create the client for this pump
        Try
            ' These timeouts bound a stalled send or receive on the socket. Connect is not bound
            ' by them and blocks until it succeeds or fails.
            tcpCon(PumpNum).SendTimeout = 1000
            tcpCon(PumpNum).ReceiveTimeout = 1000
            tcpCon(PumpNum).Connect(CurrentPumpData(PumpNum).IPaddress, 502)  'Connect
        Catch ex As Exception
            MessageBox.Show("IP Address Conflict" & PumpNum.ToString, CurrentPumpData(PumpNum).IPaddress)
            CurrentPumpData(PumpNum).PumpOnline = False
            Exit Sub
        End Try

        Try
            Stream(PumpNum) = tcpCon(PumpNum).GetStream
        Catch ex As Exception
            MessageBox.Show("Can't create stream Pump#" & PumpNum.ToString, CurrentPumpData(PumpNum).IPaddress)
            CurrentPumpData(PumpNum).PumpOnline = False
            Exit Sub
        End Try

        Try
            If Stream(PumpNum).CanWrite And Stream(PumpNum).CanRead Then
                CurrentPumpData(PumpNum).PumpOnline = True
            Else
                CurrentPumpData(PumpNum).PumpOnline = False
            End If
        Catch ex As Exception
            CurrentPumpData(PumpNum).PumpOnline = False 'can't write to stream, must be broken
        End Try

    End Sub

    ''' <summary>
    ''' Reads NumWords holding registers, starting at the 1-based register Address, with function 3,
    ''' and stores them in Words(0) to Words(NumWords-1). It returns True only for a reply with the
    ''' same transaction ID and exactly the expected length. A write or read exception marks the
    ''' pump offline. A timeout or unmatched reply just returns False and leaves counting to the
    ''' caller, while a good reply lowers IOfailCount by one. Words must hold at least NumWords
    ''' entries.
    ''' </summary>
    Public Function ModbusRead2(ByVal Pump As Integer, ByVal TransID As UInt16, ByVal Address As UInt16, ByVal NumWords As UInt16, ByVal Words() As Integer) As Boolean


        Dim RecData() As Byte 'This is the received array of raw data received from the pump
        Dim Timeout As Object

        ModbusRead2 = False

        If CurrentPumpData(Pump).PumpOnline <> True Then
            Exit Function 'if pump is offline exit
        End If

        ' The 12-byte request is the 7-byte MBAP header (transaction ID, protocol 0, length, unit
        ' ID), then the function code and 4 data bytes. The length value 6 counts the unit ID, the
        ' function code and those 4 bytes.
        Dim SendData(11) As Byte 'This is the binary array of data to send

        'Example
        'Command: read holding register 40001, address 1900, 50 words

        SendData(0) = CByte(TransID \ 256) 'Transaction
        ' Multi-byte fields go high byte first, so TransID 900 is sent as 3 and 132.
        SendData(1) = CByte(TransID Mod 256)
        SendData(2) = 0 'Protocol
        SendData(3) = 0
        SendData(4) = 0 'Length
        SendData(5) = 6
        SendData(6) = 0 'Unit ID
        SendData(7) = 3 'Function
        'Data
        SendData(8) = CByte((Address - 1) \ 256)
        SendData(9) = CByte((Address - 1) Mod 256)
        ' The word count uses the same high/low split, so 50 is sent as 0 and 50.
        SendData(10) = CByte(NumWords \ 256)
        SendData(11) = CByte(NumWords Mod 256)

        Try
            Stream(Pump).Write(SendData, 0, SendData.Length) 'write SendDataes to pump
        Catch ex As Exception
            CurrentPumpData(Pump).PumpOnline = False
            Exit Function
        End Try



        ' ReadTimeout bounds the Read call below. The wait loop counts iterations rather than
        ' time, so how long it waits depends on CPU speed.
        Stream(Pump).ReadTimeout = 500
        Timeout = 0
        ' Busy-waits until any reply bytes arrive or the counter passes 100000. Timeout is an
        ' Object, so each increment is late-bound.
        Do 'wait here for response
            If Stream(Pump).DataAvailable Then
                Exit Do
            End If
            Timeout = Timeout + 1
        Loop Until Timeout > 100000

        ' On timeout the function returns False and leaves PumpOnline and IOfailCount alone;
        ' UpdatePumpStructure counts the failure.
        If Timeout > 100000 Then
            Exit Function
        End If

        'A response is ready
        ReDim RecData(tcpCon(Pump).Available)
        Try
            Stream(Pump).Read(RecData, 0, RecData.Length - 1) 'read SendDataes from pump into RecData
        Catch ex As Exception
            CurrentPumpData(Pump).PumpOnline = False
            Exit Function
        End Try

        ' A function 3 reply holds the 7-byte header, the function code and a byte count before
        ' the data, so the first register's high byte is at index 9.
        Dim bytecnt As Short = 0
        Dim databytes As Short = 9
        Dim TheTransID As UInt16

        'Check for validity of response
        TheTransID = 256 * RecData(0) + RecData(1)
        ' The expected length is 9 header bytes, plus 2 per word, plus the spare element from the
        ' ReDim. For 50 words, 109 bytes arrive and RecData.Length is 110, which equals 50*2+10. A
        ' reply that had only partly arrived when Available was read, or one with extra bytes,
        ' fails here.
        If TransID = TheTransID And RecData.Length = (NumWords * 2 + 10) Then
            Do While bytecnt < NumWords 'read returned values into the Words array
                ' Registers are big-endian, so bytes 1 and 44 become 300.
                Words(bytecnt) = (256 * RecData(databytes) + RecData(databytes + 1)) 'next word
                bytecnt = bytecnt + 1 'increment indexes
                databytes = databytes + 2
            Loop
            ' A good read pays back one earlier failure, so IOfailCount is failures net of
            ' successes and never drops below 0.
            If CurrentPumpData(Pump).IOfailCount > 0 Then 'count bad reads
                CurrentPumpData(Pump).IOfailCount = CurrentPumpData(Pump).IOfailCount - 1
            End If
            ModbusRead2 = True 'response processed correctly
            Exit Function 'exit

        End If

    End Function

    ''' <summary>
    ''' Writes one holding register with function 6. Address is 1-based as in ModbusRead2. Word must
    ''' lie in 0 to 65535, because each CByte below throws outside 0 to 255. Every request uses
    ''' transaction ID 77, and success means only that the reply echoes 77. Unlike ModbusRead2, a
    ''' timeout here counts toward IOfailCount.
    ''' </summary>
    Public Function MbusWriteWord2(ByVal Pump As Integer, ByVal Address As UInt16, ByVal Word As Integer) As Boolean

        Dim RecData() As Byte
        Dim TransID As UInt16 = 77 'This is arbitrary. The expected Response TransID matches this if Address is too large
        Dim SendData(11) As Byte 'This is the written SendDataes
        Dim TheTransID As UInt16
        Dim Timeout As Object

        MbusWriteWord2 = False

        If CurrentPumpData(Pump).PumpOnline <> True Then
            Exit Function 'if not pump online then exit
        End If

        SendData(0) = CByte(TransID \ 256) 'Transaction
        SendData(1) = CByte(TransID Mod 256)
        SendData(2) = 0 'Protocol
        SendData(3) = 0
        SendData(4) = 0 'Length
        SendData(5) = 6
        SendData(6) = 0 'Unit ID
        SendData(7) = 6 'Function
        SendData(8) = CByte((Address - 1) \ 256)  'Data index
        SendData(9) = CByte((Address - 1) Mod 256)  'Data index
        ' Word 1000 is sent as 3 and 232.
        SendData(10) = CByte(Word \ 256) 'Write SendData
        SendData(11) = CByte(Word Mod 256)

        Try
            Stream(Pump).Write(SendData, 0, SendData.Length) 'Write SendDataes to pump
        Catch ex As Exception
            CurrentPumpData(Pump).PumpOnline = False
            Exit Function
        End Try


        Stream(Pump).ReadTimeout = 500
        Timeout = 0
        Do 'wait here for response
            If Stream(Pump).DataAvailable Then
                Exit Do
            End If
            Timeout = Timeout + 1
        Loop Until Timeout > 100000 'if timeout up then exit loop

        ' When the net failure count reaches 6 (greater than 5), the pump goes offline, its data
        ' is marked invalid and the counter resets.
        If Timeout > 100000 Then
            CurrentPumpData(Pump).IOfailCount = CurrentPumpData(Pump).IOfailCount + 1
            If CurrentPumpData(Pump).IOfailCount > 5 Then
                CurrentPumpData(Pump).PumpOnline = False
                CurrentPumpData(Pump).IOfailCount = 0
                CurrentPumpData(Pump).PumpDataValid = False
            End If
            Exit Function
        End If

        ' The buffer is sized as in ModbusRead2, with one spare element past the received bytes.
        ReDim RecData(tcpCon(Pump).Available)
        Try
            Stream(Pump).Read(RecData, 0, RecData.Length - 1) 'Read SendDataes from pump into RecData
        Catch ex As Exception
            CurrentPumpData(Pump).PumpOnline = False
            Exit Function
        End Try


        'Check for validity of response
        TheTransID = 256 * RecData(0) + RecData(1)


        ' Only the first two bytes are compared, so any reply carrying ID 77 counts as success.
        If TransID = TheTransID Then
            'If the response is good set return value to true
            MbusWriteWord2 = True 'response processed correctly
            Exit Function 'exit
        End If

    End Function

    ''' <summary>
    ''' Refreshes one pump's CurrentPumpData entry with three reads in a fixed order. First come 50
    ''' status words from register 1900 into wrdRcvBuf, then 50 configuration words from 1800 into
    ''' wrdWrtBuf, then 8 clock words from &amp;H201. Each read has its own transaction ID, so a
    ''' stale reply to one read is not accepted for another. A failed read jumps to ReadFailed,
    ''' possibly after some fields were already updated; only a full pass sets PumpDataValid True.
    ''' </summary>
    Public Function UpdatePumpStructure(ByVal PumpNum As Integer) As Boolean
        UpdatePumpStructure = False

        If ModbusRead2(PumpNum, 900, 1900, 50, wrdRcvBuf) = False Then GoTo ReadFailed '1st read opposite write 2
        CurrentPumpData(PumpNum).CPM = wrdRcvBuf(1) 'Cycles rate
        ' Totals span two registers in base 10000, with the high part at the higher index. Words
        ' 3=12 and 2=345 give 120345.
        CurrentPumpData(PumpNum).GrandTotal = 10000 * wrdRcvBuf(3) + (wrdRcvBuf(2)) 'GT
        CurrentPumpData(PumpNum).BatchTotal = 10000 * wrdRcvBuf(5) + wrdRcvBuf(4) 'BT
        CurrentPumpData(PumpNum).Pressure = wrdRcvBuf(6) 'Pressure
        CurrentPumpData(PumpNum).SoftwareRev = wrdRcvBuf(7) 'Software Rev
        CurrentPumpData(PumpNum).CurrentEvent = wrdRcvBuf(8) 'Current Event

        ' Word 9 equal to 1 means running; any other value is shown as stopped.
        If wrdRcvBuf(9) = 1 Then ' Sys status
            CurrentPumpData(PumpNum).Status = strTxt.Run
            CurrentPumpData(PumpNum).MotorRunning = True
        Else
            CurrentPumpData(PumpNum).Status = strTxt.Stopped
            CurrentPumpData(PumpNum).MotorRunning = False
        End If

        CurrentPumpData(PumpNum).FlowRate = wrdRcvBuf(11) 'Flow
        CurrentPumpData(PumpNum).XducerValidFlg = wrdRcvBuf(12)
        CurrentPumpData(PumpNum).Node = wrdRcvBuf(21).ToString 'Node
        CurrentPumpData(PumpNum).ResetPin = wrdRcvBuf(22) 'Reset pin
        CurrentPumpData(PumpNum).AutoSleepPin = wrdRcvBuf(10) 'Autosleep
        CurrentPumpData(PumpNum).POSPin = wrdRcvBuf(20) 'POSpin
        CurrentPumpData(PumpNum).TDCPin = wrdRcvBuf(23) 'TDCPin
        CurrentPumpData(PumpNum).HeartBeat = wrdRcvBuf(24)
        CurrentPumpData(PumpNum).MaxFloWarn = wrdRcvBuf(27) 'MaxFloWarn
        CurrentPumpData(PumpNum).MinFloWarn = wrdRcvBuf(30) 'MinFloWarn
        CurrentPumpData(PumpNum).BPRrelayStat = wrdRcvBuf(28) 'BPRrelay
        CurrentPumpData(PumpNum).AlarmRlyStat = wrdRcvBuf(29) 'Alarm
        CurrentPumpData(PumpNum).DriveCommand = wrdRcvBuf(25) 'Drive CMD
        CurrentPumpData(PumpNum).CurrentAlarm = wrdRcvBuf(26) 'Current Alarm 

        ' Codes 0 to 13 map to localized alarm text. Any other code leaves CurrentAlarmTxt as it
        ' was after the previous read.
        Select Case wrdRcvBuf(26)
            Case 0
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.None
            Case 1
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.HP
            Case 2
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.LP
            Case 3
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.Invalid
            Case 4
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.NoTDC
            Case 5
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.MaxFlo
            Case 6
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.AutoCamOff
            Case 7
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.StartEvent
            Case 8
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.StopEvent
            Case 9
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.AutoXducerFail
            Case 10
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.MinFlo
            Case 11
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.POSinbox
            Case 12
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.AutoCamOffPos
            Case 13
                CurrentPumpData(PumpNum).CurrentAlarmTxt = strTxt.AutoCamOn
        End Select

        CurrentPumpData(PumpNum).ID1 = wrdRcvBuf(47)
        CurrentPumpData(PumpNum).ID2 = wrdRcvBuf(48)
        CurrentPumpData(PumpNum).ID3 = wrdRcvBuf(49)

        ' Words 47 to 49 must read 65, 67 and 83. Otherwise the device at this address is not
        ' treated as a pump and is taken offline at once, rather than after repeated failures.
        If CurrentPumpData(PumpNum).ID1 <> 65 Or CurrentPumpData(PumpNum).ID2 <> 67 Or CurrentPumpData(PumpNum).ID3 <> 83 Then
            'Not the desired slave
            CurrentPumpData(PumpNum).PumpOnline = False
            GoTo ReadFailed
        End If

        If ModbusRead2(PumpNum, 800, 1800, 50, wrdWrtBuf) = False Then GoTo ReadFailed '2nd read opposite write 1

        CurrentPumpData(PumpNum).Unitsnum = wrdWrtBuf(2)
        ' Units codes 0 and 1 pick the localized text; other values keep the previous UnitsStr.
        Select Case wrdWrtBuf(2)
            Case 0
                CurrentPumpData(PumpNum).UnitsStr = strTxt.US
            Case 1
                CurrentPumpData(PumpNum).UnitsStr = strTxt.Metric
        End Select

        CurrentPumpData(PumpNum).CamEnable = wrdWrtBuf(4)
        CurrentPumpData(PumpNum).SetPoint = wrdWrtBuf(5)
        CurrentPumpData(PumpNum).AutoCamEn = wrdWrtBuf(6)
        CurrentPumpData(PumpNum).AuxRlyOn = wrdWrtBuf(9)
        CurrentPumpData(PumpNum).PressMonEn = wrdWrtBuf(13) 'Configuration 
        CurrentPumpData(PumpNum).SleepEnable = wrdWrtBuf(16)
        CurrentPumpData(PumpNum).AutoDecrement = wrdWrtBuf(20)
        CurrentPumpData(PumpNum).ControlMode = wrdWrtBuf(18)
        CurrentPumpData(PumpNum).PressAlarmEn = wrdWrtBuf(12)
        CurrentPumpData(PumpNum).MaxPressLim = wrdWrtBuf(7)
        CurrentPumpData(PumpNum).MinPressLim = wrdWrtBuf(10)
        CurrentPumpData(PumpNum).SleepSetpt = wrdWrtBuf(14)
        CurrentPumpData(PumpNum).RunSetpt = wrdWrtBuf(15)
        CurrentPumpData(PumpNum).PressSetpt = wrdWrtBuf(17)
        CurrentPumpData(PumpNum).RunStop = wrdWrtBuf(21)
        CurrentPumpData(PumpNum).Modelnum = wrdWrtBuf(1)

        ' Model codes 0 to 4 map to localized names, with 0 showing the Hz label. Other codes keep
        ' the previous Modelstr.
        Select Case wrdWrtBuf(1)
            Case 0
                CurrentPumpData(PumpNum).Modelstr = strTxt.Hz
            Case 1
                CurrentPumpData(PumpNum).Modelstr = strTxt.EF1500
            Case 2
                CurrentPumpData(PumpNum).Modelstr = strTxt.EF2000
            Case 3
                CurrentPumpData(PumpNum).Modelstr = strTxt.EF3000
            Case 4
                CurrentPumpData(PumpNum).Modelstr = strTxt.EF4000
        End Select

        CurrentPumpData(PumpNum).CalPhigh = wrdWrtBuf(22) 'Calibrate
        CurrentPumpData(PumpNum).CalPlow = wrdWrtBuf(23)
        CurrentPumpData(PumpNum).CalIhigh = wrdWrtBuf(24)
        CurrentPumpData(PumpNum).CalIlow = wrdWrtBuf(25)
        CurrentPumpData(PumpNum).SelfTestFlg = wrdWrtBuf(27)
        CurrentPumpData(PumpNum).AutoXducerFail = wrdWrtBuf(28)

        CurrentPumpData(PumpNum).AlarmCtrlFlag = wrdWrtBuf(19)

        CurrentPumpData(PumpNum).Data0 = wrdWrtBuf(31)
        CurrentPumpData(PumpNum).Data1 = wrdWrtBuf(32)
        CurrentPumpData(PumpNum).Data2 = wrdWrtBuf(33)
        CurrentPumpData(PumpNum).Data3 = wrdWrtBuf(34)
        CurrentPumpData(PumpNum).Data4 = wrdWrtBuf(35)
        CurrentPumpData(PumpNum).Data5 = wrdWrtBuf(36)
        CurrentPumpData(PumpNum).Data6 = wrdWrtBuf(37)
        CurrentPumpData(PumpNum).Data7 = wrdWrtBuf(38)
        CurrentPumpData(PumpNum).Data8 = wrdWrtBuf(39)
        CurrentPumpData(PumpNum).Data9 = wrdWrtBuf(40)
        CurrentPumpData(PumpNum).Data10 = wrdWrtBuf(41)
        CurrentPumpData(PumpNum).Data11 = wrdWrtBuf(42)
        CurrentPumpData(PumpNum).Data12 = wrdWrtBuf(43)
        CurrentPumpData(PumpNum).Data13 = wrdWrtBuf(44)
        CurrentPumpData(PumpNum).Data14 = wrdWrtBuf(45)
        CurrentPumpData(PumpNum).Data15 = wrdWrtBuf(46)

        ' The array has nine slots for the eight words read, and clock word 3 is not used.
        Dim tempdata(8) As Integer
        If ModbusRead2(PumpNum, &H201, &H201, 8, tempdata) = False Then GoTo ReadFailed 'Read clock
        CurrentPumpData(PumpNum).Hour = tempdata(0)
        CurrentPumpData(PumpNum).Minute = tempdata(1)
        CurrentPumpData(PumpNum).Second = tempdata(2)
        '3 is skip
        CurrentPumpData(PumpNum).Year = tempdata(4)
        CurrentPumpData(PumpNum).Month = tempdata(5)
        CurrentPumpData(PumpNum).Day = tempdata(6)
        ' Fields are joined month/day/year without zero padding, so minute 5 shows as 5 rather
        ' than 05.
        CurrentPumpData(PumpNum).DateAndTime = CurrentPumpData(PumpNum).Month.ToString & "/" & CurrentPumpData(PumpNum).Day.ToString & "/" & CurrentPumpData(PumpNum).Year.ToString & "  " & CurrentPumpData(PumpNum).Hour.ToString & ":" & CurrentPumpData(PumpNum).Minute.ToString & ":" & CurrentPumpData(PumpNum).Second.ToString

        ' This is reached only after all three reads and the identity check pass.
        CurrentPumpData(PumpNum).PumpDataValid = True
        If CurrentPumpData(PumpNum).IOfailCount > 0 Then 'count bad reads
            CurrentPumpData(PumpNum).IOfailCount = CurrentPumpData(PumpNum).IOfailCount - 1
        End If
        UpdatePumpStructure = True

        Exit Function

' Shared failure path. Each failed pass adds one to IOfailCount, and when the count exceeds 5 the
' pump goes offline and the count resets. Since each success pays one back, six net failures are
' needed before Timer3_Tick shows the pump offline.
ReadFailed:
        'If we get to this point there has been an error of some kind
        CurrentPumpData(PumpNum).PumpDataValid = False
        CurrentPumpData(PumpNum).IOfailCount = CurrentPumpData(PumpNum).IOfailCount + 1 'count bad reads
        If CurrentPumpData(PumpNum).IOfailCount > 5 Then
            CurrentPumpData(PumpNum).PumpOnline = False
            CurrentPumpData(PumpNum).IOfailCount = 0
        End If
        Return False

    End Function

    ''' <summary>
    ''' Handles one pump per tick in round-robin order, using PumpBeingPolled as the cursor, then
    ''' moves it to the next pump.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        'Calls read every tick
        'When the call gets an error the pump is set to not online
        'If the pump is online but updatePumpStructure is failing we want to see it 

        Dim ReadError As Boolean

        ' Headers and button text are reapplied every tick, so a change to strTxt shows without
        ' rebuilding the grid.
        btnRefresh.Text = strTxt.Refresh
        DataGridView1.Columns(0).HeaderText = strTxt.Name
        DataGridView1.Columns(1).HeaderText = strTxt.Flow
        DataGridView1.Columns(2).HeaderText = strTxt.Press
        DataGridView1.Columns(3).HeaderText = strTxt.Status
        DataGridView1.Columns(4).HeaderText = strTxt.Config
        DataGridView1.Columns(5).HeaderText = strTxt.IP
        DataGridView1.Columns(6).HeaderText = strTxt.Node

        ' A failed update skips the redraw, so the row keeps its last values. If the failure took
        ' the pump offline, the offline row appears on that pump's next turn.
        If CurrentPumpData(PumpBeingPolled).PumpOnline = True Then
            ReadError = UpdatePumpStructure(PumpBeingPolled) 'access slave for updates
            If ReadError = False Then GoTo NextPump 'If read error skip the display update and go to the next pump
        End If

        ' Offline pumps get zeroed readings and the Offline status, so the row never shows stale
        ' values.
        If CurrentPumpData(PumpBeingPolled).PumpOnline = False Then
            'Set all fields to nothing
            CurrentPumpData(PumpBeingPolled).FlowRate = 0
            CurrentPumpData(PumpBeingPolled).Pressure = 0
            CurrentPumpData(PumpBeingPolled).Node = ""
            CurrentPumpData(PumpBeingPolled).Modelstr = ""
            CurrentPumpData(PumpBeingPolled).Status = strTxt.Offline
            CurrentPumpData(PumpBeingPolled).CurrentAlarm = 0
            CurrentPumpData(PumpBeingPolled).MotorRunning = False
        End If

        DataGridView1.Rows(PumpBeingPolled).Cells(0).Value = CurrentPumpData(PumpBeingPolled).PumpName
        ' Raw words are fixed-point: FlowRate 1250 displays as 12.5 and Pressure 873 as 87.3.
        DataGridView1.Rows(PumpBeingPolled).Cells(1).Value = CurrentPumpData(PumpBeingPolled).FlowRate / 100
        DataGridView1.Rows(PumpBeingPolled).Cells(2).Value = CurrentPumpData(PumpBeingPolled).Pressure / 10
        DataGridView1.Rows(PumpBeingPolled).Cells(3).Value = CurrentPumpData(PumpBeingPolled).Status
        DataGridView1.Rows(PumpBeingPolled).Cells(4).Value = CurrentPumpData(PumpBeingPolled).Modelstr
        DataGridView1.Rows(PumpBeingPolled).Cells(5).Value = CurrentPumpData(PumpBeingPolled).IPaddress
        DataGridView1.Rows(PumpBeingPolled).Cells(6).Value = CurrentPumpData(PumpBeingPolled).Node
        ' CellClick treats a click in column 7 as a request to reconnect that pump.
        DataGridView1.Rows(PumpBeingPolled).Cells(7).Value = "Scan" & PumpBeingPolled.ToString

        'Set the background of the flow and pressure columns on the main page
        If CurrentPumpData(PumpBeingPolled).PumpOnline = True Then
            ' ControlMode 0 highlights the flow cell; any other mode highlights the pressure cell.
            If CurrentPumpData(PumpBeingPolled).ControlMode = 0 Then
                DataGridView1.Rows(PumpBeingPolled).Cells(1).Style.BackColor = Color.Aqua
                DataGridView1.Rows(PumpBeingPolled).Cells(2).Style.BackColor = Color.White
            Else
                DataGridView1.Rows(PumpBeingPolled).Cells(1).Style.BackColor = Color.White
                DataGridView1.Rows(PumpBeingPolled).Cells(2).Style.BackColor = Color.Aqua
            End If
        Else
            DataGridView1.Rows(PumpBeingPolled).Cells(1).Style.BackColor = Color.White
            DataGridView1.Rows(PumpBeingPolled).Cells(2).Style.BackColor = Color.White
        End If

        'Set the background of the status colum
        If CurrentPumpData(PumpBeingPolled).CurrentAlarm > 0 Then

            ' Alarm codes 5, 6 and 9 (MaxFlo, AutoCamOff and AutoXducerFail) get yellow, and every
            ' other nonzero code gets red. With no alarm, a running motor is green, an idle online
            ' pump gray and an offline pump dark gray.
            If CurrentPumpData(PumpBeingPolled).CurrentAlarm = 5 Or CurrentPumpData(PumpBeingPolled).CurrentAlarm = 6 Or CurrentPumpData(PumpBeingPolled).CurrentAlarm = 9 Then
                DataGridView1.Rows(PumpBeingPolled).Cells(3).Style.BackColor = Color.Yellow
            Else
                DataGridView1.Rows(PumpBeingPolled).Cells(3).Style.BackColor = Color.Red
            End If

        ElseIf CurrentPumpData(PumpBeingPolled).MotorRunning Then
            DataGridView1.Rows(PumpBeingPolled).Cells(3).Style.BackColor = Color.LightGreen
        ElseIf CurrentPumpData(PumpBeingPolled).PumpOnline Then
            DataGridView1.Rows(PumpBeingPolled).Cells(3).Style.BackColor = Color.Gray
        ElseIf CurrentPumpData(PumpBeingPolled).PumpOnline = False Then
            DataGridView1.Rows(PumpBeingPolled).Cells(3).Style.BackColor = Color.DarkGray
        End If

NextPump: PumpBeingPolled = PumpBeingPolled + 1

        ' The wrap means only indices 0 to MaxPumps-1 are polled, matching the grid rows.
        If PumpBeingPolled >= MaxPumps Then PumpBeingPolled = 0
    End Sub


    ''' <summary>
    ''' A click in column 0 of an online pump's row selects that pump and opens FormControl. A click
    ''' in column 7 reconnects that single pump and reports a failure. RowIndex -1 is the header
    ''' row, which is why both branches check for &gt;= 0.
    ''' </summary>
    Public Sub dataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        Dim RowIndex As Integer = e.RowIndex
        Dim ColIndex As Integer = e.ColumnIndex

        If ColIndex = 0 And RowIndex >= 0 Then
            If CurrentPumpData(RowIndex).PumpOnline = True Then
                SelectedPump = RowIndex
                SelectedPumpChanged = True 'this flag is here should other part of system wish to use it
                FormControl.Show()
            End If
        ElseIf ColIndex = 7 And RowIndex >= 0 Then
            'Try That Pump
            RefreshIPsingle(RowIndex)
            ' RefreshIPsingle leaves PumpOnline False whenever the ping, the connect or the stream
            ' check failed, so this one test covers all three.
            If CurrentPumpData(RowIndex).PumpOnline = False Then
                MsgBox("Connection to " & CurrentPumpData(RowIndex).IPaddress & " failed")
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FormPassword.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MbusWriteWord2(SelectedPump, 1800 + 27, 40)
    End Sub
End Class
