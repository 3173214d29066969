<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PumpName = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.FlowRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pressure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Configuration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Node = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scan = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(253, 505)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(181, 31)
        Me.btnRefresh.TabIndex = 20
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer3
        '
        Me.Timer3.Interval = 200
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PumpName, Me.FlowRate, Me.Pressure, Me.Status, Me.Configuration, Me.IP, Me.Node, Me.Scan})
        Me.DataGridView1.Location = New System.Drawing.Point(3, 1)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.Size = New System.Drawing.Size(680, 496)
        Me.DataGridView1.TabIndex = 124
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 525)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(10, 11)
        Me.Button1.TabIndex = 125
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PumpName
        '
        Me.PumpName.HeaderText = "Pump Name"
        Me.PumpName.Name = "PumpName"
        Me.PumpName.ReadOnly = True
        Me.PumpName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PumpName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PumpName.Width = 150
        '
        'FlowRate
        '
        Me.FlowRate.HeaderText = "Flow Rate"
        Me.FlowRate.Name = "FlowRate"
        Me.FlowRate.ReadOnly = True
        Me.FlowRate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FlowRate.Width = 50
        '
        'Pressure
        '
        Me.Pressure.HeaderText = "Pressure"
        Me.Pressure.Name = "Pressure"
        Me.Pressure.ReadOnly = True
        Me.Pressure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Pressure.Width = 60
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Configuration
        '
        Me.Configuration.HeaderText = "Configuration"
        Me.Configuration.Name = "Configuration"
        Me.Configuration.ReadOnly = True
        Me.Configuration.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'IP
        '
        Me.IP.HeaderText = "IP Address"
        Me.IP.Name = "IP"
        Me.IP.ReadOnly = True
        Me.IP.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Node
        '
        Me.Node.HeaderText = "Node"
        Me.Node.Name = "Node"
        Me.Node.ReadOnly = True
        Me.Node.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Node.Width = 50
        '
        'Scan
        '
        Me.Scan.HeaderText = "Scan"
        Me.Scan.Name = "Scan"
        Me.Scan.ReadOnly = True
        Me.Scan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Scan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Scan.Text = "Scan"
        Me.Scan.UseColumnTextForButtonValue = True
        Me.Scan.Width = 50
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(684, 538)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnRefresh)
        Me.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormMain"
        Me.Text = "Galbenix E-Flo Pump Status"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PumpName As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents FlowRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pressure As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Configuration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Node As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Scan As System.Windows.Forms.DataGridViewButtonColumn
End Class
