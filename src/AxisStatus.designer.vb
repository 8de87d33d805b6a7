<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AxisStatus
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AxisStatus))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.m_ControlMode = New System.Windows.Forms.ComboBox()
        Me.b_enable = New System.Windows.Forms.Button()
        Me.b_disable = New System.Windows.Forms.Button()
        Me.b_faultreset = New System.Windows.Forms.Button()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.m_faultreg = New System.Windows.Forms.Label()
        Me.b_Halt = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.m_absrel = New System.Windows.Forms.CheckBox()
        Me.b_Begin = New System.Windows.Forms.Button()
        Me.m_TargetPosition = New System.Windows.Forms.NumericUpDown()
        Me.m_MaxSpeed = New System.Windows.Forms.NumericUpDown()
        Me.m_TargetSpeed = New System.Windows.Forms.NumericUpDown()
        Me.m_dec = New System.Windows.Forms.NumericUpDown()
        Me.m_acc = New System.Windows.Forms.NumericUpDown()
        Me.m_TargetTorque = New System.Windows.Forms.NumericUpDown()
        Me.a_pos = New System.Windows.Forms.TextBox()
        Me.a_current = New System.Windows.Forms.TextBox()
        Me.a_speed = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.m_fault_text = New System.Windows.Forms.Label()
        Me.m_I2T = New System.Windows.Forms.ProgressBar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.m_Profiler = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.m_StopDeleceration = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.B_JOGM = New System.Windows.Forms.Button()
        Me.B_JOGP = New System.Windows.Forms.Button()
        CType(Me.m_TargetPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_MaxSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_TargetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_dec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_acc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_TargetTorque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.m_StopDeleceration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Control Mode"
        '
        'm_ControlMode
        '
        Me.m_ControlMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_ControlMode.FormattingEnabled = True
        Me.m_ControlMode.Location = New System.Drawing.Point(106, 22)
        Me.m_ControlMode.Name = "m_ControlMode"
        Me.m_ControlMode.Size = New System.Drawing.Size(124, 21)
        Me.m_ControlMode.TabIndex = 1
        '
        'b_enable
        '
        Me.b_enable.Location = New System.Drawing.Point(16, 55)
        Me.b_enable.Name = "b_enable"
        Me.b_enable.Size = New System.Drawing.Size(84, 42)
        Me.b_enable.TabIndex = 21
        Me.b_enable.Text = "Enable"
        Me.b_enable.UseVisualStyleBackColor = True
        '
        'b_disable
        '
        Me.b_disable.Location = New System.Drawing.Point(106, 55)
        Me.b_disable.Name = "b_disable"
        Me.b_disable.Size = New System.Drawing.Size(84, 42)
        Me.b_disable.TabIndex = 22
        Me.b_disable.Text = "Disable"
        Me.b_disable.UseVisualStyleBackColor = True
        '
        'b_faultreset
        '
        Me.b_faultreset.Location = New System.Drawing.Point(16, 103)
        Me.b_faultreset.Name = "b_faultreset"
        Me.b_faultreset.Size = New System.Drawing.Size(84, 42)
        Me.b_faultreset.TabIndex = 23
        Me.b_faultreset.Text = "Fault Reset"
        Me.b_faultreset.UseVisualStyleBackColor = True
        '
        'Timer
        '
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Fault Register"
        '
        'm_faultreg
        '
        Me.m_faultreg.AutoSize = True
        Me.m_faultreg.Location = New System.Drawing.Point(106, 156)
        Me.m_faultreg.Name = "m_faultreg"
        Me.m_faultreg.Size = New System.Drawing.Size(10, 13)
        Me.m_faultreg.TabIndex = 26
        Me.m_faultreg.Text = "-"
        '
        'b_Halt
        '
        Me.b_Halt.Location = New System.Drawing.Point(106, 103)
        Me.b_Halt.Name = "b_Halt"
        Me.b_Halt.Size = New System.Drawing.Size(84, 42)
        Me.b_Halt.TabIndex = 27
        Me.b_Halt.Text = "Halt"
        Me.b_Halt.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Torque Setpoint"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Acceleration"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Deceleration"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Target Speed"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Max Speed"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Target Position"
        '
        'm_absrel
        '
        Me.m_absrel.AutoSize = True
        Me.m_absrel.Checked = True
        Me.m_absrel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.m_absrel.Location = New System.Drawing.Point(251, 156)
        Me.m_absrel.Name = "m_absrel"
        Me.m_absrel.Size = New System.Drawing.Size(71, 17)
        Me.m_absrel.TabIndex = 40
        Me.m_absrel.Text = "Abs./Rel."
        Me.m_absrel.UseVisualStyleBackColor = True
        '
        'b_Begin
        '
        Me.b_Begin.Location = New System.Drawing.Point(196, 55)
        Me.b_Begin.Name = "b_Begin"
        Me.b_Begin.Size = New System.Drawing.Size(84, 42)
        Me.b_Begin.TabIndex = 41
        Me.b_Begin.Text = "Begin"
        Me.b_Begin.UseVisualStyleBackColor = True
        '
        'm_TargetPosition
        '
        Me.m_TargetPosition.Location = New System.Drawing.Point(162, 155)
        Me.m_TargetPosition.Name = "m_TargetPosition"
        Me.m_TargetPosition.Size = New System.Drawing.Size(83, 20)
        Me.m_TargetPosition.TabIndex = 42
        Me.m_TargetPosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'm_MaxSpeed
        '
        Me.m_MaxSpeed.Location = New System.Drawing.Point(162, 129)
        Me.m_MaxSpeed.Name = "m_MaxSpeed"
        Me.m_MaxSpeed.Size = New System.Drawing.Size(83, 20)
        Me.m_MaxSpeed.TabIndex = 43
        Me.m_MaxSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'm_TargetSpeed
        '
        Me.m_TargetSpeed.Location = New System.Drawing.Point(162, 103)
        Me.m_TargetSpeed.Name = "m_TargetSpeed"
        Me.m_TargetSpeed.Size = New System.Drawing.Size(83, 20)
        Me.m_TargetSpeed.TabIndex = 44
        Me.m_TargetSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'm_dec
        '
        Me.m_dec.Location = New System.Drawing.Point(162, 77)
        Me.m_dec.Name = "m_dec"
        Me.m_dec.Size = New System.Drawing.Size(83, 20)
        Me.m_dec.TabIndex = 45
        Me.m_dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'm_acc
        '
        Me.m_acc.Location = New System.Drawing.Point(162, 51)
        Me.m_acc.Name = "m_acc"
        Me.m_acc.Size = New System.Drawing.Size(83, 20)
        Me.m_acc.TabIndex = 46
        Me.m_acc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'm_TargetTorque
        '
        Me.m_TargetTorque.DecimalPlaces = 3
        Me.m_TargetTorque.Location = New System.Drawing.Point(162, 25)
        Me.m_TargetTorque.Name = "m_TargetTorque"
        Me.m_TargetTorque.Size = New System.Drawing.Size(83, 20)
        Me.m_TargetTorque.TabIndex = 47
        Me.m_TargetTorque.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'a_pos
        '
        Me.a_pos.Enabled = False
        Me.a_pos.Location = New System.Drawing.Point(117, 19)
        Me.a_pos.Name = "a_pos"
        Me.a_pos.Size = New System.Drawing.Size(83, 20)
        Me.a_pos.TabIndex = 48
        Me.a_pos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'a_current
        '
        Me.a_current.Enabled = False
        Me.a_current.Location = New System.Drawing.Point(280, 19)
        Me.a_current.Name = "a_current"
        Me.a_current.Size = New System.Drawing.Size(81, 20)
        Me.a_current.TabIndex = 49
        Me.a_current.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'a_speed
        '
        Me.a_speed.Enabled = False
        Me.a_speed.Location = New System.Drawing.Point(117, 45)
        Me.a_speed.Name = "a_speed"
        Me.a_speed.Size = New System.Drawing.Size(83, 20)
        Me.a_speed.TabIndex = 50
        Me.a_speed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Position [User Units]"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 13)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Speed [User Units]"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(217, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "Current [A]"
        '
        'm_fault_text
        '
        Me.m_fault_text.AutoSize = True
        Me.m_fault_text.Location = New System.Drawing.Point(106, 177)
        Me.m_fault_text.Name = "m_fault_text"
        Me.m_fault_text.Size = New System.Drawing.Size(10, 13)
        Me.m_fault_text.TabIndex = 54
        Me.m_fault_text.Text = "-"
        '
        'm_I2T
        '
        Me.m_I2T.Location = New System.Drawing.Point(280, 48)
        Me.m_I2T.Name = "m_I2T"
        Me.m_I2T.Size = New System.Drawing.Size(81, 20)
        Me.m_I2T.TabIndex = 55
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(234, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "I2T [%]"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(130, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "  [A]"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(94, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "[User Units]"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(94, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "[User Units]"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(94, 105)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 13)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "[User Units]"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(94, 131)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 13)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "[User Units]"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(94, 157)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 13)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "[User Units]"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.a_pos)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.a_speed)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.a_current)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.m_I2T)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 256)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(371, 83)
        Me.GroupBox1.TabIndex = 63
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Real Time Info"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.m_Profiler)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.m_StopDeleceration)
        Me.GroupBox2.Controls.Add(Me.m_MaxSpeed)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.m_absrel)
        Me.GroupBox2.Controls.Add(Me.m_TargetPosition)
        Me.GroupBox2.Controls.Add(Me.m_TargetTorque)
        Me.GroupBox2.Controls.Add(Me.m_TargetSpeed)
        Me.GroupBox2.Controls.Add(Me.m_acc)
        Me.GroupBox2.Controls.Add(Me.m_dec)
        Me.GroupBox2.Location = New System.Drawing.Point(304, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 238)
        Me.GroupBox2.TabIndex = 64
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Set Point"
        '
        'm_Profiler
        '
        Me.m_Profiler.AutoSize = True
        Me.m_Profiler.Checked = True
        Me.m_Profiler.CheckState = System.Windows.Forms.CheckState.Checked
        Me.m_Profiler.Location = New System.Drawing.Point(162, 208)
        Me.m_Profiler.Name = "m_Profiler"
        Me.m_Profiler.Size = New System.Drawing.Size(15, 14)
        Me.m_Profiler.TabIndex = 67
        Me.m_Profiler.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 208)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 13)
        Me.Label21.TabIndex = 66
        Me.Label21.Text = "Profiler"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(94, 183)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 65
        Me.Label19.Text = "[User Units]"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 183)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 13)
        Me.Label20.TabIndex = 63
        Me.Label20.Text = "Stop Decel."
        '
        'm_StopDeleceration
        '
        Me.m_StopDeleceration.Location = New System.Drawing.Point(162, 181)
        Me.m_StopDeleceration.Name = "m_StopDeleceration"
        Me.m_StopDeleceration.Size = New System.Drawing.Size(83, 20)
        Me.m_StopDeleceration.TabIndex = 64
        Me.m_StopDeleceration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.B_JOGM)
        Me.GroupBox3.Controls.Add(Me.B_JOGP)
        Me.GroupBox3.Location = New System.Drawing.Point(395, 256)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(236, 82)
        Me.GroupBox3.TabIndex = 65
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Jog"
        '
        'B_JOGM
        '
        Me.B_JOGM.Enabled = False
        Me.B_JOGM.Location = New System.Drawing.Point(146, 23)
        Me.B_JOGM.Name = "B_JOGM"
        Me.B_JOGM.Size = New System.Drawing.Size(84, 41)
        Me.B_JOGM.TabIndex = 67
        Me.B_JOGM.Text = "JOG -"
        Me.B_JOGM.UseVisualStyleBackColor = True
        '
        'B_JOGP
        '
        Me.B_JOGP.Enabled = False
        Me.B_JOGP.Location = New System.Drawing.Point(42, 23)
        Me.B_JOGP.Name = "B_JOGP"
        Me.B_JOGP.Size = New System.Drawing.Size(84, 42)
        Me.B_JOGP.TabIndex = 66
        Me.B_JOGP.Text = "JOG +"
        Me.B_JOGP.UseVisualStyleBackColor = True
        '
        'AxisStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 349)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.m_fault_text)
        Me.Controls.Add(Me.b_Begin)
        Me.Controls.Add(Me.b_Halt)
        Me.Controls.Add(Me.m_faultreg)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_faultreset)
        Me.Controls.Add(Me.b_disable)
        Me.Controls.Add(Me.b_enable)
        Me.Controls.Add(Me.m_ControlMode)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AxisStatus"
        Me.Text = "Axis # Status"
        CType(Me.m_TargetPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_MaxSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_TargetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_dec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_acc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_TargetTorque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.m_StopDeleceration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_ControlMode As System.Windows.Forms.ComboBox
    Friend WithEvents b_enable As System.Windows.Forms.Button
    Friend WithEvents b_disable As System.Windows.Forms.Button
    Friend WithEvents b_faultreset As System.Windows.Forms.Button
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents m_faultreg As System.Windows.Forms.Label
    Friend WithEvents b_Halt As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents m_absrel As System.Windows.Forms.CheckBox
    Friend WithEvents b_Begin As System.Windows.Forms.Button
    Friend WithEvents m_TargetPosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents m_MaxSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents m_TargetSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents m_dec As System.Windows.Forms.NumericUpDown
    Friend WithEvents m_acc As System.Windows.Forms.NumericUpDown
    Friend WithEvents m_TargetTorque As System.Windows.Forms.NumericUpDown
    Friend WithEvents a_pos As System.Windows.Forms.TextBox
    Friend WithEvents a_current As System.Windows.Forms.TextBox
    Friend WithEvents a_speed As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents m_fault_text As System.Windows.Forms.Label
    Friend WithEvents m_I2T As System.Windows.Forms.ProgressBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents m_Profiler As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents m_StopDeleceration As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents B_JOGM As System.Windows.Forms.Button
    Friend WithEvents B_JOGP As System.Windows.Forms.Button
End Class
