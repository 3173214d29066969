<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNwkConfig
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
        Me.CurrentIP = New System.Windows.Forms.Label()
        Me.Subnet = New System.Windows.Forms.Label()
        Me.newIPval = New System.Windows.Forms.NumericUpDown()
        Me.setIP = New System.Windows.Forms.Button()
        Me.lblIPaddress = New System.Windows.Forms.Label()
        Me.NewIP = New System.Windows.Forms.Label()
        Me.CurrentDeviceID = New System.Windows.Forms.Label()
        Me.NewDeviceID = New System.Windows.Forms.Label()
        Me.lblDeviceID = New System.Windows.Forms.Label()
        Me.newIDval = New System.Windows.Forms.NumericUpDown()
        Me.setID = New System.Windows.Forms.Button()
        CType(Me.newIPval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.newIDval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CurrentIP
        '
        Me.CurrentIP.AutoSize = True
        Me.CurrentIP.Location = New System.Drawing.Point(20, 23)
        Me.CurrentIP.Name = "CurrentIP"
        Me.CurrentIP.Size = New System.Drawing.Size(95, 13)
        Me.CurrentIP.TabIndex = 0
        Me.CurrentIP.Text = "Current IP Address"
        '
        'Subnet
        '
        Me.Subnet.AutoSize = True
        Me.Subnet.Location = New System.Drawing.Point(140, 69)
        Me.Subnet.Name = "Subnet"
        Me.Subnet.Size = New System.Drawing.Size(58, 13)
        Me.Subnet.TabIndex = 1
        Me.Subnet.Text = "192.168.1."
        '
        'newIPval
        '
        Me.newIPval.Location = New System.Drawing.Point(195, 67)
        Me.newIPval.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.newIPval.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.newIPval.Name = "newIPval"
        Me.newIPval.Size = New System.Drawing.Size(33, 20)
        Me.newIPval.TabIndex = 2
        Me.newIPval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.newIPval.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'setIP
        '
        Me.setIP.Location = New System.Drawing.Point(234, 63)
        Me.setIP.Name = "setIP"
        Me.setIP.Size = New System.Drawing.Size(41, 25)
        Me.setIP.TabIndex = 3
        Me.setIP.Text = "Set"
        Me.setIP.UseVisualStyleBackColor = True
        '
        'lblIPaddress
        '
        Me.lblIPaddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIPaddress.Location = New System.Drawing.Point(143, 23)
        Me.lblIPaddress.Name = "lblIPaddress"
        Me.lblIPaddress.Size = New System.Drawing.Size(85, 15)
        Me.lblIPaddress.TabIndex = 4
        Me.lblIPaddress.Text = "IPaddress"
        '
        'NewIP
        '
        Me.NewIP.AutoSize = True
        Me.NewIP.Location = New System.Drawing.Point(20, 69)
        Me.NewIP.Name = "NewIP"
        Me.NewIP.Size = New System.Drawing.Size(83, 13)
        Me.NewIP.TabIndex = 5
        Me.NewIP.Text = "New IP Address"
        '
        'CurrentDeviceID
        '
        Me.CurrentDeviceID.AutoSize = True
        Me.CurrentDeviceID.Location = New System.Drawing.Point(20, 118)
        Me.CurrentDeviceID.Name = "CurrentDeviceID"
        Me.CurrentDeviceID.Size = New System.Drawing.Size(92, 13)
        Me.CurrentDeviceID.TabIndex = 6
        Me.CurrentDeviceID.Text = "Current Device ID"
        '
        'NewDeviceID
        '
        Me.NewDeviceID.AutoSize = True
        Me.NewDeviceID.Location = New System.Drawing.Point(23, 164)
        Me.NewDeviceID.Name = "NewDeviceID"
        Me.NewDeviceID.Size = New System.Drawing.Size(80, 13)
        Me.NewDeviceID.TabIndex = 7
        Me.NewDeviceID.Text = "New Device ID"
        '
        'lblDeviceID
        '
        Me.lblDeviceID.AutoSize = True
        Me.lblDeviceID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeviceID.Location = New System.Drawing.Point(143, 116)
        Me.lblDeviceID.Name = "lblDeviceID"
        Me.lblDeviceID.Size = New System.Drawing.Size(54, 15)
        Me.lblDeviceID.TabIndex = 8
        Me.lblDeviceID.Text = "DeviceID"
        '
        'newIDval
        '
        Me.newIDval.Location = New System.Drawing.Point(195, 157)
        Me.newIDval.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.newIDval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.newIDval.Name = "newIDval"
        Me.newIDval.Size = New System.Drawing.Size(33, 20)
        Me.newIDval.TabIndex = 9
        Me.newIDval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.newIDval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'setID
        '
        Me.setID.Location = New System.Drawing.Point(234, 152)
        Me.setID.Name = "setID"
        Me.setID.Size = New System.Drawing.Size(41, 25)
        Me.setID.TabIndex = 10
        Me.setID.Text = "Set"
        Me.setID.UseVisualStyleBackColor = True
        '
        'FormNwkConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(287, 212)
        Me.Controls.Add(Me.setID)
        Me.Controls.Add(Me.newIDval)
        Me.Controls.Add(Me.lblDeviceID)
        Me.Controls.Add(Me.NewDeviceID)
        Me.Controls.Add(Me.CurrentDeviceID)
        Me.Controls.Add(Me.NewIP)
        Me.Controls.Add(Me.lblIPaddress)
        Me.Controls.Add(Me.setIP)
        Me.Controls.Add(Me.newIPval)
        Me.Controls.Add(Me.Subnet)
        Me.Controls.Add(Me.CurrentIP)
        Me.Name = "FormNwkConfig"
        Me.Text = "Network Configuration"
        CType(Me.newIPval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.newIDval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CurrentIP As System.Windows.Forms.Label
    Friend WithEvents Subnet As System.Windows.Forms.Label
    Friend WithEvents newIPval As System.Windows.Forms.NumericUpDown
    Friend WithEvents setIP As System.Windows.Forms.Button
    Friend WithEvents lblIPaddress As System.Windows.Forms.Label
    Friend WithEvents NewIP As System.Windows.Forms.Label
    Friend WithEvents CurrentDeviceID As System.Windows.Forms.Label
    Friend WithEvents NewDeviceID As System.Windows.Forms.Label
    Friend WithEvents lblDeviceID As System.Windows.Forms.Label
    Friend WithEvents newIDval As System.Windows.Forms.NumericUpDown
    Friend WithEvents setID As System.Windows.Forms.Button
End Class
