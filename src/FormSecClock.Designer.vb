<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSecClock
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
        Me.NumHour = New System.Windows.Forms.NumericUpDown()
        Me.LblHour = New System.Windows.Forms.Label()
        Me.LblMinutes = New System.Windows.Forms.Label()
        Me.LblSecond = New System.Windows.Forms.Label()
        Me.LblYear = New System.Windows.Forms.Label()
        Me.LblMonth = New System.Windows.Forms.Label()
        Me.LblDay = New System.Windows.Forms.Label()
        Me.NumMinute = New System.Windows.Forms.NumericUpDown()
        Me.NumSecond = New System.Windows.Forms.NumericUpDown()
        Me.NumYear = New System.Windows.Forms.NumericUpDown()
        Me.NumMonth = New System.Windows.Forms.NumericUpDown()
        Me.NumDay = New System.Windows.Forms.NumericUpDown()
        Me.BtnSetClock = New System.Windows.Forms.Button()
        Me.btnSynClock = New System.Windows.Forms.Button()
        Me.TimerSetClock = New System.Windows.Forms.Timer(Me.components)
        CType(Me.NumHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumHour
        '
        Me.NumHour.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumHour.Location = New System.Drawing.Point(141, 39)
        Me.NumHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumHour.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumHour.Name = "NumHour"
        Me.NumHour.Size = New System.Drawing.Size(124, 24)
        Me.NumHour.TabIndex = 0
        Me.NumHour.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblHour
        '
        Me.LblHour.AutoSize = True
        Me.LblHour.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHour.Location = New System.Drawing.Point(26, 38)
        Me.LblHour.Name = "LblHour"
        Me.LblHour.Size = New System.Drawing.Size(35, 16)
        Me.LblHour.TabIndex = 1
        Me.LblHour.Text = "Hour"
        '
        'LblMinutes
        '
        Me.LblMinutes.AutoSize = True
        Me.LblMinutes.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMinutes.Location = New System.Drawing.Point(26, 69)
        Me.LblMinutes.Name = "LblMinutes"
        Me.LblMinutes.Size = New System.Drawing.Size(45, 16)
        Me.LblMinutes.TabIndex = 2
        Me.LblMinutes.Text = "Minute"
        '
        'LblSecond
        '
        Me.LblSecond.AutoSize = True
        Me.LblSecond.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSecond.Location = New System.Drawing.Point(26, 103)
        Me.LblSecond.Name = "LblSecond"
        Me.LblSecond.Size = New System.Drawing.Size(50, 16)
        Me.LblSecond.TabIndex = 3
        Me.LblSecond.Text = "Second"
        '
        'LblYear
        '
        Me.LblYear.AutoSize = True
        Me.LblYear.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblYear.Location = New System.Drawing.Point(26, 131)
        Me.LblYear.Name = "LblYear"
        Me.LblYear.Size = New System.Drawing.Size(34, 16)
        Me.LblYear.TabIndex = 4
        Me.LblYear.Text = "Year"
        '
        'LblMonth
        '
        Me.LblMonth.AutoSize = True
        Me.LblMonth.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMonth.Location = New System.Drawing.Point(26, 164)
        Me.LblMonth.Name = "LblMonth"
        Me.LblMonth.Size = New System.Drawing.Size(42, 16)
        Me.LblMonth.TabIndex = 5
        Me.LblMonth.Text = "Month"
        '
        'LblDay
        '
        Me.LblDay.AutoSize = True
        Me.LblDay.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDay.Location = New System.Drawing.Point(26, 196)
        Me.LblDay.Name = "LblDay"
        Me.LblDay.Size = New System.Drawing.Size(30, 16)
        Me.LblDay.TabIndex = 6
        Me.LblDay.Text = "Day"
        '
        'NumMinute
        '
        Me.NumMinute.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumMinute.Location = New System.Drawing.Point(141, 69)
        Me.NumMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumMinute.Name = "NumMinute"
        Me.NumMinute.Size = New System.Drawing.Size(124, 24)
        Me.NumMinute.TabIndex = 7
        '
        'NumSecond
        '
        Me.NumSecond.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumSecond.Location = New System.Drawing.Point(141, 103)
        Me.NumSecond.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumSecond.Name = "NumSecond"
        Me.NumSecond.Size = New System.Drawing.Size(124, 24)
        Me.NumSecond.TabIndex = 8
        '
        'NumYear
        '
        Me.NumYear.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumYear.Location = New System.Drawing.Point(141, 131)
        Me.NumYear.Maximum = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.NumYear.Minimum = New Decimal(New Integer() {2011, 0, 0, 0})
        Me.NumYear.Name = "NumYear"
        Me.NumYear.Size = New System.Drawing.Size(124, 24)
        Me.NumYear.TabIndex = 9
        Me.NumYear.Value = New Decimal(New Integer() {2011, 0, 0, 0})
        '
        'NumMonth
        '
        Me.NumMonth.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumMonth.Location = New System.Drawing.Point(141, 164)
        Me.NumMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumMonth.Name = "NumMonth"
        Me.NumMonth.Size = New System.Drawing.Size(124, 24)
        Me.NumMonth.TabIndex = 10
        Me.NumMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumDay
        '
        Me.NumDay.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumDay.Location = New System.Drawing.Point(141, 196)
        Me.NumDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumDay.Name = "NumDay"
        Me.NumDay.Size = New System.Drawing.Size(124, 24)
        Me.NumDay.TabIndex = 11
        Me.NumDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BtnSetClock
        '
        Me.BtnSetClock.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetClock.Location = New System.Drawing.Point(29, 1)
        Me.BtnSetClock.Name = "BtnSetClock"
        Me.BtnSetClock.Size = New System.Drawing.Size(236, 31)
        Me.BtnSetClock.TabIndex = 12
        Me.BtnSetClock.Text = "Set Clock"
        Me.BtnSetClock.UseVisualStyleBackColor = True
        '
        'btnSynClock
        '
        Me.btnSynClock.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSynClock.Location = New System.Drawing.Point(29, 238)
        Me.btnSynClock.Name = "btnSynClock"
        Me.btnSynClock.Size = New System.Drawing.Size(240, 31)
        Me.btnSynClock.TabIndex = 13
        Me.btnSynClock.Text = "Sync Clock to PC"
        Me.btnSynClock.UseVisualStyleBackColor = True
        '
        'FormSecClock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 281)
        Me.Controls.Add(Me.btnSynClock)
        Me.Controls.Add(Me.BtnSetClock)
        Me.Controls.Add(Me.NumDay)
        Me.Controls.Add(Me.NumMonth)
        Me.Controls.Add(Me.NumYear)
        Me.Controls.Add(Me.NumSecond)
        Me.Controls.Add(Me.NumMinute)
        Me.Controls.Add(Me.LblDay)
        Me.Controls.Add(Me.LblMonth)
        Me.Controls.Add(Me.LblYear)
        Me.Controls.Add(Me.LblSecond)
        Me.Controls.Add(Me.LblMinutes)
        Me.Controls.Add(Me.LblHour)
        Me.Controls.Add(Me.NumHour)
        Me.Name = "FormSecClock"
        Me.Text = "FormSecClock"
        CType(Me.NumHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSecond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NumHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblHour As System.Windows.Forms.Label
    Friend WithEvents LblMinutes As System.Windows.Forms.Label
    Friend WithEvents LblSecond As System.Windows.Forms.Label
    Friend WithEvents LblYear As System.Windows.Forms.Label
    Friend WithEvents LblMonth As System.Windows.Forms.Label
    Friend WithEvents LblDay As System.Windows.Forms.Label
    Friend WithEvents NumMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSecond As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnSetClock As System.Windows.Forms.Button
    Friend WithEvents btnSynClock As System.Windows.Forms.Button
    Friend WithEvents TimerSetClock As System.Windows.Forms.Timer
End Class
