<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTest
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnTestEN = New System.Windows.Forms.Button()
        Me.btnTesaAD1 = New System.Windows.Forms.Button()
        Me.btnSet4mA = New System.Windows.Forms.Button()
        Me.btnSet12mA = New System.Windows.Forms.Button()
        Me.btnSet20mA = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnCloseAlarmRly = New System.Windows.Forms.Button()
        Me.btnOpenAlrmRly = New System.Windows.Forms.Button()
        Me.btnCloseAuxRly = New System.Windows.Forms.Button()
        Me.btnOpenAuxRly = New System.Windows.Forms.Button()
        Me.btnStartDigTst = New System.Windows.Forms.Button()
        Me.PanelTest = New System.Windows.Forms.Panel()
        Me.btnTotalCurrent = New System.Windows.Forms.Button()
        Me.btnClearAlarmEE = New System.Windows.Forms.Button()
        Me.btnTest485 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelUtility = New System.Windows.Forms.Panel()
        Me.btnResetACS = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelCalibrate = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSecCh2_12mA = New System.Windows.Forms.Button()
        Me.btnSecCh2_4mA = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSetCh2_20mA = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.lblConnectStatus = New System.Windows.Forms.Label()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.PanelMisc = New System.Windows.Forms.Panel()
        Me.lblACSplcID = New System.Windows.Forms.Label()
        Me.lblACSswRev = New System.Windows.Forms.Label()
        Me.lblPLCid = New System.Windows.Forms.Label()
        Me.lblSWRev = New System.Windows.Forms.Label()
        Me.BtnSecClock = New System.Windows.Forms.Button()
        Me.PanelTest.SuspendLayout()
        Me.PanelUtility.SuspendLayout()
        Me.PanelCalibrate.SuspendLayout()
        Me.PanelMisc.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnTestEN
        '
        Me.btnTestEN.BackColor = System.Drawing.SystemColors.Control
        Me.btnTestEN.Location = New System.Drawing.Point(16, 28)
        Me.btnTestEN.Name = "btnTestEN"
        Me.btnTestEN.Size = New System.Drawing.Size(154, 23)
        Me.btnTestEN.TabIndex = 0
        Me.btnTestEN.Text = "Enable Test Mode"
        Me.btnTestEN.UseVisualStyleBackColor = False
        '
        'btnTesaAD1
        '
        Me.btnTesaAD1.Location = New System.Drawing.Point(16, 113)
        Me.btnTesaAD1.Name = "btnTesaAD1"
        Me.btnTesaAD1.Size = New System.Drawing.Size(154, 23)
        Me.btnTesaAD1.TabIndex = 1
        Me.btnTesaAD1.Text = "Test A/D Channels"
        Me.btnTesaAD1.UseVisualStyleBackColor = True
        '
        'btnSet4mA
        '
        Me.btnSet4mA.Location = New System.Drawing.Point(29, 44)
        Me.btnSet4mA.Name = "btnSet4mA"
        Me.btnSet4mA.Size = New System.Drawing.Size(120, 23)
        Me.btnSet4mA.TabIndex = 2
        Me.btnSet4mA.Text = "Set Ch1 to 4mA"
        Me.btnSet4mA.UseVisualStyleBackColor = True
        '
        'btnSet12mA
        '
        Me.btnSet12mA.Location = New System.Drawing.Point(29, 73)
        Me.btnSet12mA.Name = "btnSet12mA"
        Me.btnSet12mA.Size = New System.Drawing.Size(120, 23)
        Me.btnSet12mA.TabIndex = 3
        Me.btnSet12mA.Text = "Set Ch1 to 12mA"
        Me.btnSet12mA.UseVisualStyleBackColor = True
        '
        'btnSet20mA
        '
        Me.btnSet20mA.Location = New System.Drawing.Point(29, 102)
        Me.btnSet20mA.Name = "btnSet20mA"
        Me.btnSet20mA.Size = New System.Drawing.Size(120, 23)
        Me.btnSet20mA.TabIndex = 4
        Me.btnSet20mA.Text = "Set Ch1 to 20mA"
        Me.btnSet20mA.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'btnCloseAlarmRly
        '
        Me.btnCloseAlarmRly.Location = New System.Drawing.Point(16, 26)
        Me.btnCloseAlarmRly.Name = "btnCloseAlarmRly"
        Me.btnCloseAlarmRly.Size = New System.Drawing.Size(120, 23)
        Me.btnCloseAlarmRly.TabIndex = 5
        Me.btnCloseAlarmRly.Text = "Close Alrm Rly"
        Me.btnCloseAlarmRly.UseVisualStyleBackColor = True
        '
        'btnOpenAlrmRly
        '
        Me.btnOpenAlrmRly.Location = New System.Drawing.Point(16, 55)
        Me.btnOpenAlrmRly.Name = "btnOpenAlrmRly"
        Me.btnOpenAlrmRly.Size = New System.Drawing.Size(120, 23)
        Me.btnOpenAlrmRly.TabIndex = 6
        Me.btnOpenAlrmRly.Text = "Open Alrm Rly"
        Me.btnOpenAlrmRly.UseVisualStyleBackColor = True
        '
        'btnCloseAuxRly
        '
        Me.btnCloseAuxRly.Location = New System.Drawing.Point(16, 84)
        Me.btnCloseAuxRly.Name = "btnCloseAuxRly"
        Me.btnCloseAuxRly.Size = New System.Drawing.Size(120, 23)
        Me.btnCloseAuxRly.TabIndex = 7
        Me.btnCloseAuxRly.Text = "Close Aux Rly"
        Me.btnCloseAuxRly.UseVisualStyleBackColor = True
        '
        'btnOpenAuxRly
        '
        Me.btnOpenAuxRly.Location = New System.Drawing.Point(16, 113)
        Me.btnOpenAuxRly.Name = "btnOpenAuxRly"
        Me.btnOpenAuxRly.Size = New System.Drawing.Size(120, 23)
        Me.btnOpenAuxRly.TabIndex = 8
        Me.btnOpenAuxRly.Text = "Open Aux Rly"
        Me.btnOpenAuxRly.UseVisualStyleBackColor = True
        '
        'btnStartDigTst
        '
        Me.btnStartDigTst.Location = New System.Drawing.Point(16, 84)
        Me.btnStartDigTst.Name = "btnStartDigTst"
        Me.btnStartDigTst.Size = New System.Drawing.Size(154, 23)
        Me.btnStartDigTst.TabIndex = 9
        Me.btnStartDigTst.Text = "Start Digital Test"
        Me.btnStartDigTst.UseVisualStyleBackColor = True
        '
        'PanelTest
        '
        Me.PanelTest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTest.Controls.Add(Me.btnTotalCurrent)
        Me.PanelTest.Controls.Add(Me.btnClearAlarmEE)
        Me.PanelTest.Controls.Add(Me.btnTest485)
        Me.PanelTest.Controls.Add(Me.Label2)
        Me.PanelTest.Controls.Add(Me.btnTestEN)
        Me.PanelTest.Controls.Add(Me.btnStartDigTst)
        Me.PanelTest.Controls.Add(Me.btnTesaAD1)
        Me.PanelTest.Location = New System.Drawing.Point(12, 244)
        Me.PanelTest.Name = "PanelTest"
        Me.PanelTest.Size = New System.Drawing.Size(192, 208)
        Me.PanelTest.TabIndex = 10
        '
        'btnTotalCurrent
        '
        Me.btnTotalCurrent.Location = New System.Drawing.Point(18, 171)
        Me.btnTotalCurrent.Name = "btnTotalCurrent"
        Me.btnTotalCurrent.Size = New System.Drawing.Size(153, 23)
        Me.btnTotalCurrent.TabIndex = 22
        Me.btnTotalCurrent.Text = "Check Total Current"
        Me.btnTotalCurrent.UseVisualStyleBackColor = True
        '
        'btnClearAlarmEE
        '
        Me.btnClearAlarmEE.Location = New System.Drawing.Point(17, 142)
        Me.btnClearAlarmEE.Name = "btnClearAlarmEE"
        Me.btnClearAlarmEE.Size = New System.Drawing.Size(153, 23)
        Me.btnClearAlarmEE.TabIndex = 21
        Me.btnClearAlarmEE.Text = "Clear Alarm EEPROM"
        Me.btnClearAlarmEE.UseVisualStyleBackColor = True
        '
        'btnTest485
        '
        Me.btnTest485.BackColor = System.Drawing.SystemColors.Control
        Me.btnTest485.Location = New System.Drawing.Point(17, 57)
        Me.btnTest485.Name = "btnTest485"
        Me.btnTest485.Size = New System.Drawing.Size(154, 23)
        Me.btnTest485.TabIndex = 11
        Me.btnTest485.Text = "Test RS485, COM5"
        Me.btnTest485.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Unicode MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(60, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 25)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "TEST"
        '
        'PanelUtility
        '
        Me.PanelUtility.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelUtility.Controls.Add(Me.BtnSecClock)
        Me.PanelUtility.Controls.Add(Me.btnResetACS)
        Me.PanelUtility.Controls.Add(Me.Label3)
        Me.PanelUtility.Controls.Add(Me.btnCloseAuxRly)
        Me.PanelUtility.Controls.Add(Me.btnCloseAlarmRly)
        Me.PanelUtility.Controls.Add(Me.btnOpenAuxRly)
        Me.PanelUtility.Controls.Add(Me.btnOpenAlrmRly)
        Me.PanelUtility.Location = New System.Drawing.Point(297, 244)
        Me.PanelUtility.Name = "PanelUtility"
        Me.PanelUtility.Size = New System.Drawing.Size(154, 208)
        Me.PanelUtility.TabIndex = 11
        '
        'btnResetACS
        '
        Me.btnResetACS.Location = New System.Drawing.Point(16, 142)
        Me.btnResetACS.Name = "btnResetACS"
        Me.btnResetACS.Size = New System.Drawing.Size(120, 23)
        Me.btnResetACS.TabIndex = 14
        Me.btnResetACS.Text = "Reset ACS"
        Me.btnResetACS.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Unicode MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 25)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "UTILITY"
        '
        'PanelCalibrate
        '
        Me.PanelCalibrate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCalibrate.Controls.Add(Me.Label7)
        Me.PanelCalibrate.Controls.Add(Me.Label6)
        Me.PanelCalibrate.Controls.Add(Me.Label5)
        Me.PanelCalibrate.Controls.Add(Me.Label4)
        Me.PanelCalibrate.Controls.Add(Me.btnSecCh2_12mA)
        Me.PanelCalibrate.Controls.Add(Me.btnSecCh2_4mA)
        Me.PanelCalibrate.Controls.Add(Me.Label1)
        Me.PanelCalibrate.Controls.Add(Me.btnSetCh2_20mA)
        Me.PanelCalibrate.Controls.Add(Me.btnSet12mA)
        Me.PanelCalibrate.Controls.Add(Me.btnSet4mA)
        Me.PanelCalibrate.Controls.Add(Me.btnSet20mA)
        Me.PanelCalibrate.Location = New System.Drawing.Point(12, 12)
        Me.PanelCalibrate.Name = "PanelCalibrate"
        Me.PanelCalibrate.Size = New System.Drawing.Size(266, 220)
        Me.PanelCalibrate.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(155, 196)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Adjust R18 for 20mA"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(155, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Adjust R22 for 4mA"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(155, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Adjust R5 for 20mA"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(155, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Adjust R9 for 4mA"
        '
        'btnSecCh2_12mA
        '
        Me.btnSecCh2_12mA.Location = New System.Drawing.Point(29, 162)
        Me.btnSecCh2_12mA.Name = "btnSecCh2_12mA"
        Me.btnSecCh2_12mA.Size = New System.Drawing.Size(120, 23)
        Me.btnSecCh2_12mA.TabIndex = 14
        Me.btnSecCh2_12mA.Text = "Set Ch2 to 12mA"
        Me.btnSecCh2_12mA.UseVisualStyleBackColor = True
        '
        'btnSecCh2_4mA
        '
        Me.btnSecCh2_4mA.Location = New System.Drawing.Point(29, 133)
        Me.btnSecCh2_4mA.Name = "btnSecCh2_4mA"
        Me.btnSecCh2_4mA.Size = New System.Drawing.Size(120, 23)
        Me.btnSecCh2_4mA.TabIndex = 13
        Me.btnSecCh2_4mA.Text = "Set Ch2 to 4mA"
        Me.btnSecCh2_4mA.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Unicode MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 25)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "CALIBRATE"
        '
        'btnSetCh2_20mA
        '
        Me.btnSetCh2_20mA.Location = New System.Drawing.Point(29, 191)
        Me.btnSetCh2_20mA.Name = "btnSetCh2_20mA"
        Me.btnSetCh2_20mA.Size = New System.Drawing.Size(120, 23)
        Me.btnSetCh2_20mA.TabIndex = 15
        Me.btnSetCh2_20mA.Text = "Set Ch2 to 20mA"
        Me.btnSetCh2_20mA.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(16, 161)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(120, 23)
        Me.btnExit.TabIndex = 20
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lblConnectStatus
        '
        Me.lblConnectStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectStatus.Location = New System.Drawing.Point(16, 11)
        Me.lblConnectStatus.Name = "lblConnectStatus"
        Me.lblConnectStatus.Size = New System.Drawing.Size(120, 50)
        Me.lblConnectStatus.TabIndex = 22
        Me.lblConnectStatus.Text = "Not Connected"
        Me.lblConnectStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(16, 80)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(120, 49)
        Me.btnConnect.TabIndex = 23
        Me.btnConnect.Text = "Connect to ACS"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'PanelMisc
        '
        Me.PanelMisc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMisc.Controls.Add(Me.btnConnect)
        Me.PanelMisc.Controls.Add(Me.btnExit)
        Me.PanelMisc.Controls.Add(Me.lblConnectStatus)
        Me.PanelMisc.Location = New System.Drawing.Point(297, 13)
        Me.PanelMisc.Name = "PanelMisc"
        Me.PanelMisc.Size = New System.Drawing.Size(154, 218)
        Me.PanelMisc.TabIndex = 24
        '
        'lblACSplcID
        '
        Me.lblACSplcID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblACSplcID.Location = New System.Drawing.Point(133, 464)
        Me.lblACSplcID.Name = "lblACSplcID"
        Me.lblACSplcID.Size = New System.Drawing.Size(71, 20)
        Me.lblACSplcID.TabIndex = 69
        Me.lblACSplcID.Text = "PLC ID"
        Me.lblACSplcID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblACSswRev
        '
        Me.lblACSswRev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblACSswRev.Location = New System.Drawing.Point(133, 496)
        Me.lblACSswRev.Name = "lblACSswRev"
        Me.lblACSswRev.Size = New System.Drawing.Size(71, 20)
        Me.lblACSswRev.TabIndex = 68
        Me.lblACSswRev.Text = "ACS sw  Rev"
        Me.lblACSswRev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPLCid
        '
        Me.lblPLCid.AutoSize = True
        Me.lblPLCid.Location = New System.Drawing.Point(64, 468)
        Me.lblPLCid.Name = "lblPLCid"
        Me.lblPLCid.Size = New System.Drawing.Size(52, 13)
        Me.lblPLCid.TabIndex = 67
        Me.lblPLCid.Text = "ACS ID #"
        '
        'lblSWRev
        '
        Me.lblSWRev.Location = New System.Drawing.Point(16, 496)
        Me.lblSWRev.Name = "lblSWRev"
        Me.lblSWRev.Size = New System.Drawing.Size(110, 20)
        Me.lblSWRev.TabIndex = 66
        Me.lblSWRev.Text = "ACS Software  Rev"
        Me.lblSWRev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSecClock
        '
        Me.BtnSecClock.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSecClock.Location = New System.Drawing.Point(16, 172)
        Me.BtnSecClock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSecClock.Name = "BtnSecClock"
        Me.BtnSecClock.Size = New System.Drawing.Size(120, 23)
        Me.BtnSecClock.TabIndex = 70
        Me.BtnSecClock.Text = "Set Clock"
        Me.BtnSecClock.UseVisualStyleBackColor = True
        '
        'FormTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 525)
        Me.Controls.Add(Me.lblACSplcID)
        Me.Controls.Add(Me.lblACSswRev)
        Me.Controls.Add(Me.lblPLCid)
        Me.Controls.Add(Me.lblSWRev)
        Me.Controls.Add(Me.PanelMisc)
        Me.Controls.Add(Me.PanelCalibrate)
        Me.Controls.Add(Me.PanelUtility)
        Me.Controls.Add(Me.PanelTest)
        Me.Name = "FormTest"
        Me.Text = "FormTest"
        Me.PanelTest.ResumeLayout(False)
        Me.PanelTest.PerformLayout()
        Me.PanelUtility.ResumeLayout(False)
        Me.PanelUtility.PerformLayout()
        Me.PanelCalibrate.ResumeLayout(False)
        Me.PanelCalibrate.PerformLayout()
        Me.PanelMisc.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnTestEN As System.Windows.Forms.Button
    Friend WithEvents btnTesaAD1 As System.Windows.Forms.Button
    Friend WithEvents btnSet4mA As System.Windows.Forms.Button
    Friend WithEvents btnSet12mA As System.Windows.Forms.Button
    Friend WithEvents btnSet20mA As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnCloseAlarmRly As System.Windows.Forms.Button
    Friend WithEvents btnOpenAlrmRly As System.Windows.Forms.Button
    Friend WithEvents btnCloseAuxRly As System.Windows.Forms.Button
    Friend WithEvents btnOpenAuxRly As System.Windows.Forms.Button
    Friend WithEvents btnStartDigTst As System.Windows.Forms.Button
    Friend WithEvents PanelTest As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelUtility As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelCalibrate As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSecCh2_12mA As System.Windows.Forms.Button
    Friend WithEvents btnSecCh2_4mA As System.Windows.Forms.Button
    Friend WithEvents btnSetCh2_20mA As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnResetACS As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnTest485 As System.Windows.Forms.Button
    Friend WithEvents btnClearAlarmEE As System.Windows.Forms.Button
    Friend WithEvents lblConnectStatus As System.Windows.Forms.Label
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents PanelMisc As System.Windows.Forms.Panel
    Friend WithEvents btnTotalCurrent As System.Windows.Forms.Button
    Friend WithEvents lblACSplcID As System.Windows.Forms.Label
    Friend WithEvents lblACSswRev As System.Windows.Forms.Label
    Friend WithEvents lblPLCid As System.Windows.Forms.Label
    Friend WithEvents lblSWRev As System.Windows.Forms.Label
    Friend WithEvents BtnSecClock As System.Windows.Forms.Button
End Class
