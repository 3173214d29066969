<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIPsearch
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.lblVbSwRev = New System.Windows.Forms.Label()
        Me.lblVbSwRevtxt = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(31, 112)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(228, 20)
        Me.TextBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(89, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Searching for Pumps"
        '
        'lblVbSwRev
        '
        Me.lblVbSwRev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVbSwRev.Location = New System.Drawing.Point(188, 185)
        Me.lblVbSwRev.Name = "lblVbSwRev"
        Me.lblVbSwRev.Size = New System.Drawing.Size(71, 20)
        Me.lblVbSwRev.TabIndex = 62
        Me.lblVbSwRev.Text = "Vb   Rev"
        Me.lblVbSwRev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVbSwRevtxt
        '
        Me.lblVbSwRevtxt.Location = New System.Drawing.Point(28, 185)
        Me.lblVbSwRevtxt.Name = "lblVbSwRevtxt"
        Me.lblVbSwRevtxt.Size = New System.Drawing.Size(110, 20)
        Me.lblVbSwRevtxt.TabIndex = 63
        Me.lblVbSwRevtxt.Text = "VB Software  Rev"
        Me.lblVbSwRevtxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormIPsearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.lblVbSwRevtxt)
        Me.Controls.Add(Me.lblVbSwRev)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "FormIPsearch"
        Me.Text = "FormIPsearch"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents lblVbSwRev As System.Windows.Forms.Label
    Friend WithEvents lblVbSwRevtxt As System.Windows.Forms.Label
End Class
