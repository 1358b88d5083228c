<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColorDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblRed = New System.Windows.Forms.Label()
        Me.lblGreen = New System.Windows.Forms.Label()
        Me.lblBlue = New System.Windows.Forms.Label()
        Me.nudRed = New System.Windows.Forms.NumericUpDown()
        Me.nudGreen = New System.Windows.Forms.NumericUpDown()
        Me.nudBlue = New System.Windows.Forms.NumericUpDown()
        Me.pcbColor = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'lblRed
        '
        Me.lblRed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRed.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRed.Location = New System.Drawing.Point(10, 82)
        Me.lblRed.Name = "lblRed"
        Me.lblRed.Size = New System.Drawing.Size(70, 20)
        '
        'lblGreen
        '
        Me.lblGreen.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblGreen.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblGreen.Location = New System.Drawing.Point(10, 112)
        Me.lblGreen.Name = "lblGreen"
        Me.lblGreen.Size = New System.Drawing.Size(70, 20)
        '
        'lblBlue
        '
        Me.lblBlue.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblBlue.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblBlue.Location = New System.Drawing.Point(10, 142)
        Me.lblBlue.Name = "lblBlue"
        Me.lblBlue.Size = New System.Drawing.Size(70, 20)
        '
        'nudRed
        '
        Me.nudRed.Location = New System.Drawing.Point(80, 80)
        Me.nudRed.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRed.Name = "nudRed"
        Me.nudRed.Size = New System.Drawing.Size(60, 22)
        Me.nudRed.TabIndex = 0
        '
        'nudGreen
        '
        Me.nudGreen.Location = New System.Drawing.Point(80, 110)
        Me.nudGreen.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudGreen.Name = "nudGreen"
        Me.nudGreen.Size = New System.Drawing.Size(60, 22)
        Me.nudGreen.TabIndex = 1
        '
        'nudBlue
        '
        Me.nudBlue.Location = New System.Drawing.Point(80, 140)
        Me.nudBlue.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudBlue.Name = "nudBlue"
        Me.nudBlue.Size = New System.Drawing.Size(60, 22)
        Me.nudBlue.TabIndex = 2
        '
        'pcbColor
        '
        Me.pcbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbColor.Location = New System.Drawing.Point(155, 80)
        Me.pcbColor.Name = "pcbColor"
        Me.pcbColor.Size = New System.Drawing.Size(80, 82)
        '
        'ColorDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.pcbColor)
        Me.Controls.Add(Me.nudBlue)
        Me.Controls.Add(Me.nudGreen)
        Me.Controls.Add(Me.nudRed)
        Me.Controls.Add(Me.lblBlue)
        Me.Controls.Add(Me.lblGreen)
        Me.Controls.Add(Me.lblRed)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Name = "ColorDialog"
        Me.Text = "iFonz Pick Color"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.ClientSize = Screen.PrimaryScreen.Bounds.Size

    End Sub
    Friend WithEvents lblRed As System.Windows.Forms.Label
    Friend WithEvents lblGreen As System.Windows.Forms.Label
    Friend WithEvents lblBlue As System.Windows.Forms.Label
    Friend WithEvents nudRed As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGreen As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudBlue As System.Windows.Forms.NumericUpDown
    Friend WithEvents pcbColor As System.Windows.Forms.PictureBox
End Class
