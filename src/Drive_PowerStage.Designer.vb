<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Drive_PowerStage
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.M_PL = New System.Windows.Forms.TextBox()
        Me.M_VL = New System.Windows.Forms.TextBox()
        Me.M_CL = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.M_FREQUENCY = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.M_OVERVOLTAGE = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.M_UNDERVOLTAGE = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.B_APPLY = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.M_FREQUENCY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.M_UNDERVOLTAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.M_PL)
        Me.GroupBox1.Controls.Add(Me.M_VL)
        Me.GroupBox1.Controls.Add(Me.M_CL)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.M_FREQUENCY)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(412, 97)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PWM Configuration"
        '
        'M_PL
        '
        Me.M_PL.Enabled = False
        Me.M_PL.Location = New System.Drawing.Point(341, 65)
        Me.M_PL.Name = "M_PL"
        Me.M_PL.Size = New System.Drawing.Size(49, 20)
        Me.M_PL.TabIndex = 7
        '
        'M_VL
        '
        Me.M_VL.Enabled = False
        Me.M_VL.Location = New System.Drawing.Point(341, 39)
        Me.M_VL.Name = "M_VL"
        Me.M_VL.Size = New System.Drawing.Size(49, 20)
        Me.M_VL.TabIndex = 6
        '
        'M_CL
        '
        Me.M_CL.Enabled = False
        Me.M_CL.Location = New System.Drawing.Point(341, 13)
        Me.M_CL.Name = "M_CL"
        Me.M_CL.Size = New System.Drawing.Size(49, 20)
        Me.M_CL.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(234, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Position Loop [µs]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(234, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Velocity Loop [µs]"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(234, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Current Loop [µs]"
        '
        'M_FREQUENCY
        '
        Me.M_FREQUENCY.Location = New System.Drawing.Point(151, 33)
        Me.M_FREQUENCY.Name = "M_FREQUENCY"
        Me.M_FREQUENCY.Size = New System.Drawing.Size(54, 20)
        Me.M_FREQUENCY.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PWM Frequency [KHz]"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.M_OVERVOLTAGE)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.M_UNDERVOLTAGE)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 122)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 97)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Power Supply Configuration"
        '
        'M_OVERVOLTAGE
        '
        Me.M_OVERVOLTAGE.Enabled = False
        Me.M_OVERVOLTAGE.Location = New System.Drawing.Point(164, 62)
        Me.M_OVERVOLTAGE.Name = "M_OVERVOLTAGE"
        Me.M_OVERVOLTAGE.Size = New System.Drawing.Size(64, 20)
        Me.M_OVERVOLTAGE.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "DC Bus Overvoltage [V]"
        '
        'M_UNDERVOLTAGE
        '
        Me.M_UNDERVOLTAGE.Location = New System.Drawing.Point(164, 33)
        Me.M_UNDERVOLTAGE.Name = "M_UNDERVOLTAGE"
        Me.M_UNDERVOLTAGE.Size = New System.Drawing.Size(64, 20)
        Me.M_UNDERVOLTAGE.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "DC Bus Nominal Voltage [V]"
        '
        'B_APPLY
        '
        Me.B_APPLY.Location = New System.Drawing.Point(349, 190)
        Me.B_APPLY.Name = "B_APPLY"
        Me.B_APPLY.Size = New System.Drawing.Size(80, 29)
        Me.B_APPLY.TabIndex = 9
        Me.B_APPLY.Text = "Apply"
        Me.B_APPLY.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(274, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Attention: These parameters are"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(274, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(176, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "for expert user only, unproper usage"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(274, 170)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "may damage the device."
        '
        'Drive_PowerStage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 240)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.B_APPLY)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Drive_PowerStage"
        Me.Text = "Drive_PowerStage"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.M_FREQUENCY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.M_UNDERVOLTAGE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents M_FREQUENCY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents M_PL As System.Windows.Forms.TextBox
    Friend WithEvents M_VL As System.Windows.Forms.TextBox
    Friend WithEvents M_CL As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents M_OVERVOLTAGE As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents M_UNDERVOLTAGE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents B_APPLY As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
