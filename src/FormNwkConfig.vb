Public Class FormNwkConfig
    Private Sub FormNwkConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The window closes for an offline pump, as the control screen closes it when its pump goes
        ' offline; Hide here would not keep it from being shown after Load.
        If CurrentPumpData(SelectedPump).PumpOnline <> True Then
            Me.Close()
        End If
        lblIPaddress.Text = CurrentPumpData(SelectedPump).IPaddress
        lblDeviceID.Text = CurrentPumpData(SelectedPump).Node
    End Sub


    Private Sub setID_Click(sender As Object, e As EventArgs) Handles setID.Click
        ' If the MSXML2 object can't be created, the older ProgID is tried. If both fail, xmlHttp
        ' stays Nothing and the click ends.
        On Error Resume Next
        Dim xmlHttp As Object
        xmlHttp = CreateObject("MSXML2.XMLHTTP")
        If Err.Number Then
            xmlHttp = CreateObject("MSXML.XMLHTTPRequest")
            MsgBox("Error 0 has occured while creating a MSXML.XMLHTTPRequest object")
        End If
        On Error GoTo 0
        If xmlHttp Is Nothing Then
            MsgBox("For some reason I wasn't able to make a MSXML2.XMLHTTP object")
            Exit Sub
        End If

        Dim tmp As String
        Dim url As String
        Dim idstr As String

        ' Pads the device number to two hex digits. The control allows 1 to 64, so 9 gives "09"
        ' and 40 gives "28".
        If newIDval.Value < 16 Then
            idstr = "0" & Hex(newIDval.Value)
        Else
            idstr = "" & Hex(newIDval.Value)
        End If

        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/IW" & idstr & "*"
        ' The request is synchronous, so the window waits for the module's reply. A module that
        ' does not answer ends the click, as a reply other than IW* does.
        On Error GoTo NoReply
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText


        ' No message is shown when the reply differs.
        If tmp = "IW*" Then
            MsgBox("Set Device ID Successful, ACS module must be power cycled to take effect.")
        End If

NoReply:
    End Sub

    Private Sub setIP_Click(sender As Object, e As EventArgs) Handles setIP.Click
        On Error Resume Next
        Dim xmlHttp As Object
        xmlHttp = CreateObject("MSXML2.XMLHTTP")
        If Err.Number Then
            xmlHttp = CreateObject("MSXML.XMLHTTPRequest")
            MsgBox("Error 0 has occured while creating a MSXML.XMLHTTPRequest object")
        End If
        On Error GoTo 0
        If xmlHttp Is Nothing Then
            MsgBox("For some reason I wasn't able to make a MSXML2.XMLHTTP object")
            Exit Sub
        End If

        Dim tmp As String
        Dim url As String
        Dim idstr As String

        ' Pads the new address ending to four hex digits. The control allows 5 to 64, so 10 gives
        ' "000A" and 40 gives "0028".
        If newIPval.Value < 16 Then
            idstr = "000" & Hex(newIPval.Value)
        Else

            idstr = "00" & Hex(newIPval.Value)
        End If


        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/WVD033F00C0*"
        ' A module that does not answer, or a reply other than WVD*, ends the click before the
        ' next write.
        On Error GoTo NoReply
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText
        If tmp <> "WVD*" Then Exit Sub

        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/WVD034000A8*"
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText
        If tmp <> "WVD*" Then Exit Sub

        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/WVD03410001*"
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText
        If tmp <> "WVD*" Then Exit Sub


        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/WVD0342" + idstr + "*"
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText
        If tmp <> "WVD*" Then Exit Sub

        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/WVD03430001*"
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText
        If tmp <> "WVD*" Then Exit Sub

        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/WVD03440002*"
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText
        If tmp <> "WVD*" Then Exit Sub


        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/WVD03450003*"
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText
        If tmp <> "WVD*" Then Exit Sub


        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/WVD03460004*"
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText
        If tmp <> "WVD*" Then Exit Sub


        url = "http://" & CurrentPumpData(SelectedPump).IPaddress & ":9080/HOSTLINK/WVD033B0062*"
        xmlHttp.Open("GET", url, False)
        xmlHttp.Send()
        tmp = xmlHttp.responseText

        ' Every earlier reply was WVD*, so success is judged from the last one here. No message is
        ' shown when it differs.
        If tmp = "WVD*" Then
            MsgBox("Set IP Address Successful, ACS module must be power cycled to take effect.")
        End If


NoReply:
    End Sub
End Class
