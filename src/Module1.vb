''' <summary>
''' Globals shared by every form: the pump table, the Modbus connections and buffers, the RS485 port
''' and the language texts.
''' </summary>
Module Module1

    ' Pump i's default address ends in i+5, so the 60 pumps 0 to 59 take .5 to .64.
    Public MaxPumps As Integer = 59

    ''' <summary>
    ''' Index into CurrentPumpData of the pump the open screens work on; the configuration screen
    ''' picks up a new value when ReloadConfigForm runs.
    ''' </summary>
    Public SelectedPump As Integer
    ''' <summary>
    ''' The tests treat the configuration screen as ready only once this reads False again after the
    ''' screen opens.
    ''' </summary>
    Public SelectedPumpChanged As Boolean
    Public PumpBeingPolled As Integer
    Public SelectedLanguage As Integer
    Public AlarmCounter As Integer
    Public UpdateCounter As Integer

    Public strCurPath As String
    Public strIPSavePath As String
    Public PCDateTime As Date

    ' One entry, connection and stream for each pump 0 to MaxPumps.
    Public CurrentPumpData(MaxPumps) As PumpData
    ''' <summary>
    ''' Each array is sized from MaxPumps when the module initializes, so it holds indexes 0 to
    ''' MaxPumps, and a later change to MaxPumps does not resize it; index i in tcpCon, Stream and
    ''' CurrentPumpData is the same pump.
    ''' </summary>
    Public tcpCon(MaxPumps) As System.Net.Sockets.TcpClient
    Public Stream(MaxPumps) As System.Net.Sockets.NetworkStream

    ' The 1900 (read) and 1800 (write) register blocks of the pump being polled, 50 words each.
    Public wrdRcvBuf(50) As Integer
    ''' <summary>
    ''' Both buffers are declared with upper bound 50, so each has 51 slots, one more than the 50
    ''' words of a block.
    ''' </summary>
    Public wrdWrtBuf(50) As Integer

    ''' <summary>
    ''' Created unopened, with the SerialPort defaults, when the module initializes.
    ''' </summary>
    Public RS485Comm As New System.IO.Ports.SerialPort

    Public strTxt As LanguageText

    ''' <summary>
    ''' A structure, so CurrentPumpData(i).Field = x changes the table's element in place, while
    ''' copying an element to a local and changing that leaves the table untouched.
    ''' </summary>
    Public Structure PumpData
        Public PumpName As String
        Public IPaddress As String
        ''' <summary>
        ''' Kept as text; pump 0 polls as "1" in the tests.
        ''' </summary>
        Public Node As String
        ''' <summary>
        ''' "Running" or "Stopped"; the grid colours that cell green or gray.
        ''' </summary>
        Public Status As String
        ''' <summary>
        ''' Text for Modelnum, e.g. EF1500 for model number 1.
        ''' </summary>
        Public Modelstr As String
        Public UnitsStr As String
        ''' <summary>
        ''' Text for CurrentAlarm: code 4 reads "No TDC Signal" and 0 reads "None".
        ''' </summary>
        Public CurrentAlarmTxt As String
        ''' <summary>
        ''' Pump clock as text: month/day/year, two spaces, then the hour before the first colon,
        ''' e.g. "6/15/2030  0".
        ''' </summary>
        Public DateAndTime As String

        ''' <summary>
        ''' False once a connection to IPaddress fails.
        ''' </summary>
        Public PumpOnline As Boolean
        Public PumpDataValid As Boolean
        ''' <summary>
        ''' True once a start command has been polled, False after stop.
        ''' </summary>
        Public MotorRunning As Boolean
        Public CamEnable As Boolean
        Public AutoCamEn As Boolean
        Public AuxRlyOn As Boolean
        Public PressMonEn As Boolean
        Public SleepEnable As Boolean
        Public AutoDecrement As Boolean
        Public AutoXducerFail As Boolean
        Public XducerValidFlg As Boolean
        Public AutoSleepPin As Boolean
        Public ResetPin As Boolean
        Public TDCPin As Boolean
        Public POSPin As Boolean
        Public HeartBeat As Boolean
        Public MaxFloWarn As Boolean
        Public MinFloWarn As Boolean
        Public BPRrelayStat As Boolean
        Public AlarmRlyStat As Boolean

        Public IOfailCount As Integer
        Public CPM As Integer
        ''' <summary>
        ''' Polled from two words, low first, joined in tens of thousands: 5678 and 1234 give
        ''' 12345678.
        ''' </summary>
        Public GrandTotal As Integer
        Public BatchTotal As Integer
        ''' <summary>
        ''' Tenths: 1000 shows as 100 in the grid.
        ''' </summary>
        Public Pressure As Integer
        ''' <summary>
        ''' Hundredths, so 500 shows as 5 in the grid; while running it polls as RunSetpt * 10, e.g.
        ''' setpoint 50 gives 500, and 0 when stopped.
        ''' </summary>
        Public FlowRate As Integer
        Public SoftwareRev As Integer
        Public CurrentEvent As Integer
        Public DriveCommand As Integer
        Public CurrentAlarm As Integer
        Public ID1 As Integer
        Public ID2 As Integer
        Public ID3 As Integer
        Public Unitsnum As Integer
        Public Modelnum As Integer
        Public SetPoint As Integer
        Public ControlMode As Integer
        Public PressAlarmEn As Integer
        Public MaxPressLim As Integer
        Public MinPressLim As Integer
        Public SleepSetpt As Integer
        ''' <summary>
        ''' Tenths: 7.5 on the configuration screen is 75; on a metric pump 300 is 30.0 l/min.
        ''' </summary>
        Public RunSetpt As Integer
        ''' <summary>
        ''' Tenths: 1000 shows as 100 psi, and on a metric pump 200 shows as 20.0 bar.
        ''' </summary>
        Public PressSetpt As Integer
        Public RunStop As Integer
        Public CalPhigh As Integer
        Public CalPlow As Integer
        Public CalIhigh As Integer
        Public CalIlow As Integer
        Public SelfTestFlg As Integer
        Public AlarmCtrlFlag As Integer
        Public Data0 As Integer
        Public Data1 As Integer
        Public Data2 As Integer
        Public Data3 As Integer
        Public Data4 As Integer
        Public Data5 As Integer
        Public Data6 As Integer
        Public Data7 As Integer
        Public Data8 As Integer
        Public Data9 As Integer
        Public Data10 As Integer
        Public Data11 As Integer
        Public Data12 As Integer
        Public Data13 As Integer
        Public Data14 As Integer
        Public Data15 As Integer
        Public Hour As Integer
        Public Minute As Integer
        Public Second As Integer
        Public Year As Integer
        Public Month As Integer
        Public Day As Integer
    End Structure

    ' The texts of the selected language, filled by FormMain.Read_Language.
    Public Structure LanguageText
        Public Main As String
        Public Name As String
        Public Flow As String
        Public Press As String
        Public Status As String
        Public Config As String
        Public IP As String
        Public Node As String
        Public Run As String
        Public Stopped As String
        Public Offline As String
        Public EF4000 As String
        Public EF3000 As String
        Public EF2000 As String
        Public EF1500 As String
        Public Hz As String
        Public None As String
        Public HP As String
        Public LP As String
        Public Invalid As String
        Public NoTDC As String
        Public MaxFlo As String
        Public AutoCamOff As String
        Public StartEvent As String
        Public StopEvent As String
        Public StopBtn As String
        Public RunBtn As String
        Public Datee As String
        Public Timee As String
        Public AlarmDesc As String
        Public Refresh As String
        Public US As String
        Public Metric As String
        Public PSI As String
        Public BAR As String
        Public GPM As String
        Public LPM As String
        Public PresPSI As String
        Public PresBAR As String
        Public CPM As String
        Public MotorCMD As String
        Public Fault As String
        Public ClrFlt As String
        Public SetPt As String
        Public Cnfg As String
        Public I0 As String
        Public Alarms As String
        Public Modellab As String
        Public Unitslab As String
        Public CtrlModelab As String
        Public PressStptlab As String
        Public PumpNamelab As String
        Public Flowlab As String
        Public AutoDecchk As String
        Public AuxRlychk As String
        Public CAMenablechk As String
        Public AutoCamOffchk As String
        Public SleepENchk As String
        Public SleepSetptlab As String
        Public RunSetptlab As String
        Public CalHiPSIlab As String
        Public CalLoPSIlab As String
        Public CalHimAlab As String
        Public CalLomAlab As String
        Public CalXducerbtn As String
        Public GTlbl As String
        Public BTlbl As String
        Public RstBatchbtn As String
        Public ResetGTbtn As String
        Public MonPresschk As String
        Public AlarmENchk As String
        Public HighAlrms As String
        Public LowAlrms As String
        Public POSinbox As String
        Public MaxPresslbl As String
        Public MinPresslbl As String
        Public SysStatuslbl As String
        Public MotorRunningbox As String
        Public ACSHeartbeatbox As String
        Public MaxFloWarnbox As String
        Public AutoSlpInbox As String
        Public RstInbox As String
        Public TDCinbox As String
        Public AuxRlybox As String
        Public AlarmRlyBox As String
        Public ACS_IPlbl As String
        Public ACS_IDlbl As String
        Public ACSswRevlbl As String
        Public Exitbtn As String
        Public SetClkbtn As String
        Public MtrStopped As String
        Public VB_Sw_Rev As String
        Public Hour As String
        Public Minute As String
        Public Second As String
        Public Year As String
        Public Month As String
        Public Day As String
        Public WriteClkValsBtn As String
        Public SyncClkBtn As String
        Public AreYouSure As String
        Public Warning As String
        Public Yes As String
        Public No As String
        Public Language As String
        Public XducerOK As String
        Public AutoXducerFail As String
        Public Cycles As String
        Public MinFloWarnbox As String
        Public MinFlo As String
        Public AutoCamOffPos As String
        Public AutoCamOn As String
        Public English As String
        Public French As String
        Public German As String
        Public Chinese As String
        Public Japanese As String
        Public Korean As String
        Public Spanish As String
        Public Italian As String
        Public Polish As String
        Public Russian As String
        Public Swedish As String
    End Structure

End Module
