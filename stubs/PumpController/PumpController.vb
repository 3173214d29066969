' STAND-IN: the pump's controller module, which cannot be had here. It serves each address of a
' pump list (EFlow.txt) as its own pump: Modbus TCP on port 502 (functions 3 and 6) and the module's
' HTTP set-up on port 9080. Registers are numbered as the program's Address; a frame carries
' Address - 1.

Module Program
    Sub Main(ByVal args As String())
        Dim list As String = If(args.Length > 0, args(0), "EFlow.txt")
        Dim pumps = Pump.ServeList(list)
        Console.WriteLine("Serving " & pumps.Count & " pumps from " & list & " on ports 502 and 9080")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

Public Class Pump
    Public ReadOnly Address As String
    ' The paths of the HTTP requests received, e.g. "/HOSTLINK/IW05*".
    Public ReadOnly Requests As New List(Of String)
    ' Register values by Address; the clock (513 to 520) is computed when read.
    Private ReadOnly Regs(65536) As Integer
    ' Alarm log, newest first: hour, minute, second, year, month, day, code.
    Private ReadOnly AlarmLog As New List(Of Integer())
    Private ClockOffset As TimeSpan
    Private AlarmRelayClosed As Boolean
    Private AuxRelayClosed As Boolean

    Public Sub New(ByVal address As String, ByVal node As Integer)
        Me.Address = address
        Regs(1902) = 5678 : Regs(1903) = 1234   ' grand total 12345678, low word first
        Regs(1904) = 4321                       ' batch total 4321
        Regs(1907) = 101                        ' software rev
        Regs(1912) = 1                          ' transducer OK
        Regs(1921) = node
        Regs(1924) = 1                          ' heartbeat
        Regs(1947) = 65 : Regs(1948) = 67 : Regs(1949) = 83
        Regs(1801) = 1                          ' model 1
        Regs(1807) = 3000 : Regs(1810) = 100    ' pressure limits, tenths
        Regs(1814) = 20 : Regs(1815) = 50       ' sleep and run setpoints, tenths
        Regs(1817) = 1000                       ' pressure setpoint, tenths
        Regs(1822) = 300 : Regs(1824) = 200 : Regs(1825) = 40
    End Sub

    ''' <summary>Serves every address of a pump list written as Write_pump_names writes it.</summary>
    Public Shared Function ServeList(ByVal listFile As String) As List(Of Pump)
        Dim pumps As New List(Of Pump)
        Using reader As New FileIO.TextFieldParser(listFile)
            reader.SetDelimiters(",")
            While Not reader.EndOfData
                Dim fields = reader.ReadFields()
                Dim p As New Pump(fields(0), pumps.Count + 1)
                p.Start()
                pumps.Add(p)
            End While
        End Using
        Return pumps
    End Function

    Public Sub Start()
        Listen(502, AddressOf ServeModbus)
        Listen(9080, AddressOf ServeHttp)
    End Sub

    Private Sub Listen(ByVal port As Integer, ByVal serve As Action(Of TcpClient))
        Dim listener As New TcpListener(IPAddress.Parse(Address), port)
        listener.Start()
        Dim accept As New Thread(Sub()
                                     Do
                                         Dim client = listener.AcceptTcpClient()
                                         client.NoDelay = True
                                         Dim worker As New Thread(Sub() serve(client))
                                         worker.IsBackground = True
                                         worker.Start()
                                     Loop
                                 End Sub)
        accept.IsBackground = True
        accept.Start()
    End Sub

    Private Sub ServeModbus(ByVal client As TcpClient)
        Using client
            Dim stream = client.GetStream()
            Try
                Do
                    Dim header = ReadBytes(stream, 7)
                    If header Is Nothing Then Exit Do
                    Dim body = ReadBytes(stream, header(4) * 256 + header(5) - 1)
                    If body Is Nothing Then Exit Do
                    Dim reply = Answer(header, body)
                    ' One write, so the whole reply arrives at once.
                    stream.Write(reply, 0, reply.Length)
                Loop
            Catch ex As IO.IOException
            End Try
        End Using
    End Sub

    Private Shared Function ReadBytes(ByVal stream As NetworkStream, ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            Dim n = stream.Read(buffer, got, count - got)
            If n = 0 Then Return Nothing
            got += n
        End While
        Return buffer
    End Function

    ''' <summary>Answers one Modbus TCP request: header is the 7 MBAP bytes, body the PDU.</summary>
    Private Function Answer(ByVal header As Byte(), ByVal body As Byte()) As Byte()
        Dim first As Integer = body(1) * 256 + body(2) + 1
        Dim value As Integer = body(3) * 256 + body(4)
        Dim pdu As Byte()
        SyncLock Me
            Select Case body(0)
                Case 3
                    pdu = New Byte(1 + 2 * value) {}
                    pdu(0) = 3
                    pdu(1) = CByte(2 * value)
                    ' One reading of the clock serves the whole block, so its words agree.
                    Dim time = Clock()
                    For k = 0 To value - 1
                        Dim word = Read(first + k, time)
                        pdu(2 + 2 * k) = CByte(word \ 256)
                        pdu(3 + 2 * k) = CByte(word Mod 256)
                    Next
                Case 6
                    Write(first, value)
                    pdu = body
                Case Else
                    pdu = {CByte(body(0) Or &H80), 1}  ' illegal function
            End Select
        End SyncLock
        Dim reply(6 + pdu.Length) As Byte
        Array.Copy(header, reply, 7)
        reply(4) = CByte((pdu.Length + 1) \ 256)
        reply(5) = CByte((pdu.Length + 1) Mod 256)
        Array.Copy(pdu, 0, reply, 7, pdu.Length)
        Return reply
    End Function

    Private Function Clock() As Date
        Return Date.Now + ClockOffset
    End Function

    Private Function Read(ByVal register As Integer, ByVal time As Date) As Integer
        Dim running As Boolean = Regs(1821) = 1
        Select Case register
            Case 513 : Return time.Hour
            Case 514 : Return time.Minute
            Case 515 : Return time.Second
            Case 517 : Return time.Year
            Case 518 : Return time.Month
            Case 519 : Return time.Day
            Case 516, 520 : Return 0
            Case 1909 : Return If(running, 1, 0)
            Case 1911 : Return If(running, Regs(1815) * 10, 0)   ' flow in hundredths
            Case 1906 : Return If(running, Regs(1817), 0)        ' pressure in tenths
        End Select
        Return Regs(register)
    End Function

    Private Sub Write(ByVal register As Integer, ByVal value As Integer)
        Dim before As Integer = Regs(register)
        Regs(register) = value
        Select Case register
            Case 1821
                If value <> before And (value = 1 Or before = 1) Then LogEvent(If(value = 1, 7, 8))
            Case 1811
                If value = 1 Then Regs(1926) = 0
            Case 1803
                If value = 1 Then Regs(1904) = 0 : Regs(1905) = 0
                If value = 2 Then Regs(1902) = 0 : Regs(1903) = 0
            Case 1819
                If value > 0 Then
                    Dim entry = If(value <= AlarmLog.Count, AlarmLog(value - 1), New Integer(6) {})
                    For k = 0 To 6
                        Regs(1831 + k) = entry(k)
                    Next
                    Regs(1819) = 0
                End If
            Case 1826
                If value = 1 Then
                    Try
                        ClockOffset = New Date(Regs(1834), Regs(1835), Regs(1836), Regs(1831), Regs(1832), Regs(1833)) - Date.Now
                    Catch ex As ArgumentOutOfRangeException
                    End Try
                    Regs(1826) = 0
                End If
            Case 1827
                TestCommand(value)
        End Select
    End Sub

    Private Sub LogEvent(ByVal code As Integer)
        Dim t = Clock()
        AlarmLog.Insert(0, {t.Hour, t.Minute, t.Second, t.Year, t.Month, t.Day, code})
    End Sub

    ''' <summary>The factory test commands, answered as the test fixture wires the module.</summary>
    Private Sub TestCommand(ByVal command As Integer)
        Select Case command
            Case 11
                ' 4, 12 and 20 mA on both input channels, as 12-bit counts (4095 at 20 mA).
                Dim mA = {4, 12, 20, 4, 12, 20}
                For k = 0 To 5
                    Regs(1831 + k) = CInt(mA(k) * 4095 / 20)
                Next
            Case 15 : AlarmRelayClosed = True
            Case 16 : AlarmRelayClosed = False
            Case 17 : AuxRelayClosed = True
            Case 18 : AuxRelayClosed = False
            Case 19 : AlarmRelayClosed = False : AuxRelayClosed = False
            Case 20 To 23
                ' The alarm relay is wired back to inputs 0 and 1, the aux relay to inputs 2 and 3.
                Regs(1831) = If(AlarmRelayClosed, 1, 0) : Regs(1832) = Regs(1831)
                Regs(1833) = If(AuxRelayClosed, 1, 0) : Regs(1834) = Regs(1833)
            Case 30 To 36
            Case 37 : AlarmLog.Clear()
            Case 99
                Dim watchword = {1, 3, 5, 7, 11, 13, 17, 19}
                For k = 0 To 7
                    If Regs(1831 + k) <> watchword(k) Then Return
                Next
            Case Else
                Return
        End Select
        Regs(1827) = command + 100
    End Sub

    Private Sub ServeHttp(ByVal client As TcpClient)
        Using client
            Dim stream = client.GetStream()
            Dim reader As New IO.StreamReader(stream)
            Dim line = reader.ReadLine()
            If line Is Nothing Then Return
            While reader.ReadLine() <> ""
            End While
            Dim path = line.Split(" "c)(1)
            SyncLock Me
                Requests.Add(path)
            End SyncLock
            Dim command = path.Replace("/HOSTLINK/", "")
            Dim answerText As String = If(command.StartsWith("IW"), "IW*", If(command.StartsWith("WVD"), "WVD*", ""))
            Dim status As String = If(answerText = "", "404 Not Found", "200 OK")
            Dim reply = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf &
                "Content-Length: " & answerText.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & answerText)
            stream.Write(reply, 0, reply.Length)
        End Using
    End Sub
End Class
