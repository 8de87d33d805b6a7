<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Axis_CANOpen_Status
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
        Me.m_sw9 = New System.Windows.Forms.CheckBox()
        Me.m_sw10 = New System.Windows.Forms.CheckBox()
        Me.m_sw11 = New System.Windows.Forms.CheckBox()
        Me.m_sw12 = New System.Windows.Forms.CheckBox()
        Me.m_sw13 = New System.Windows.Forms.CheckBox()
        Me.m_sw14 = New System.Windows.Forms.CheckBox()
        Me.m_sw15 = New System.Windows.Forms.CheckBox()
        Me.m_sw16 = New System.Windows.Forms.CheckBox()
        Me.m_sw8 = New System.Windows.Forms.CheckBox()
        Me.m_sw7 = New System.Windows.Forms.CheckBox()
        Me.m_sw6 = New System.Windows.Forms.CheckBox()
        Me.m_sw5 = New System.Windows.Forms.CheckBox()
        Me.m_sw4 = New System.Windows.Forms.CheckBox()
        Me.m_sw3 = New System.Windows.Forms.CheckBox()
        Me.m_sw2 = New System.Windows.Forms.CheckBox()
        Me.m_sw1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.m_status_label = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.m_control_Label = New System.Windows.Forms.Label()
        Me.m_cw9 = New System.Windows.Forms.CheckBox()
        Me.m_cw12 = New System.Windows.Forms.CheckBox()
        Me.m_cw10 = New System.Windows.Forms.CheckBox()
        Me.m_cw1 = New System.Windows.Forms.CheckBox()
        Me.m_cw11 = New System.Windows.Forms.CheckBox()
        Me.m_cw2 = New System.Windows.Forms.CheckBox()
        Me.m_cw3 = New System.Windows.Forms.CheckBox()
        Me.m_cw13 = New System.Windows.Forms.CheckBox()
        Me.m_cw4 = New System.Windows.Forms.CheckBox()
        Me.m_cw14 = New System.Windows.Forms.CheckBox()
        Me.m_cw5 = New System.Windows.Forms.CheckBox()
        Me.m_cw15 = New System.Windows.Forms.CheckBox()
        Me.m_cw6 = New System.Windows.Forms.CheckBox()
        Me.m_cw16 = New System.Windows.Forms.CheckBox()
        Me.m_cw7 = New System.Windows.Forms.CheckBox()
        Me.m_cw8 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.M_NMT_STATUS = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.M_CONTROL_MODE_DISPLAY = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.M_SW_MASK = New System.Windows.Forms.NumericUpDown()
        Me.M_NMT_STARTUP = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.M_SW_MASK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M_NMT_STARTUP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_sw9
        '
        Me.m_sw9.AutoSize = True
        Me.m_sw9.Location = New System.Drawing.Point(31, 161)
        Me.m_sw9.Name = "m_sw9"
        Me.m_sw9.Size = New System.Drawing.Size(83, 17)
        Me.m_sw9.TabIndex = 40
        Me.m_sw9.Text = "Axis Moving"
        Me.m_sw9.UseVisualStyleBackColor = True
        '
        'm_sw10
        '
        Me.m_sw10.AutoSize = True
        Me.m_sw10.Location = New System.Drawing.Point(31, 177)
        Me.m_sw10.Name = "m_sw10"
        Me.m_sw10.Size = New System.Drawing.Size(63, 17)
        Me.m_sw10.TabIndex = 39
        Me.m_sw10.Text = "Remote"
        Me.m_sw10.UseVisualStyleBackColor = True
        '
        'm_sw11
        '
        Me.m_sw11.AutoSize = True
        Me.m_sw11.Location = New System.Drawing.Point(31, 193)
        Me.m_sw11.Name = "m_sw11"
        Me.m_sw11.Size = New System.Drawing.Size(99, 17)
        Me.m_sw11.TabIndex = 38
        Me.m_sw11.Text = "Target reached"
        Me.m_sw11.UseVisualStyleBackColor = True
        '
        'm_sw12
        '
        Me.m_sw12.AutoSize = True
        Me.m_sw12.Location = New System.Drawing.Point(31, 209)
        Me.m_sw12.Name = "m_sw12"
        Me.m_sw12.Size = New System.Drawing.Size(113, 17)
        Me.m_sw12.TabIndex = 37
        Me.m_sw12.Text = "Internal limit active"
        Me.m_sw12.UseVisualStyleBackColor = True
        '
        'm_sw13
        '
        Me.m_sw13.AutoSize = True
        Me.m_sw13.Location = New System.Drawing.Point(31, 225)
        Me.m_sw13.Name = "m_sw13"
        Me.m_sw13.Size = New System.Drawing.Size(91, 17)
        Me.m_sw13.TabIndex = 36
        Me.m_sw13.Text = "Acknowledge"
        Me.m_sw13.UseVisualStyleBackColor = True
        '
        'm_sw14
        '
        Me.m_sw14.AutoSize = True
        Me.m_sw14.Location = New System.Drawing.Point(31, 241)
        Me.m_sw14.Name = "m_sw14"
        Me.m_sw14.Size = New System.Drawing.Size(149, 17)
        Me.m_sw14.TabIndex = 35
        Me.m_sw14.Text = "Following Err./Homing Err."
        Me.m_sw14.UseVisualStyleBackColor = True
        '
        'm_sw15
        '
        Me.m_sw15.AutoSize = True
        Me.m_sw15.Location = New System.Drawing.Point(31, 257)
        Me.m_sw15.Name = "m_sw15"
        Me.m_sw15.Size = New System.Drawing.Size(150, 17)
        Me.m_sw15.TabIndex = 34
        Me.m_sw15.Text = "MS- Manufacturer specific"
        Me.m_sw15.UseVisualStyleBackColor = True
        '
        'm_sw16
        '
        Me.m_sw16.AutoSize = True
        Me.m_sw16.Location = New System.Drawing.Point(31, 273)
        Me.m_sw16.Name = "m_sw16"
        Me.m_sw16.Size = New System.Drawing.Size(138, 17)
        Me.m_sw16.TabIndex = 33
        Me.m_sw16.Text = "MS- Homing attained (*)"
        Me.m_sw16.UseVisualStyleBackColor = True
        '
        'm_sw8
        '
        Me.m_sw8.AutoSize = True
        Me.m_sw8.Location = New System.Drawing.Point(31, 145)
        Me.m_sw8.Name = "m_sw8"
        Me.m_sw8.Size = New System.Drawing.Size(66, 17)
        Me.m_sw8.TabIndex = 32
        Me.m_sw8.Text = "Warning"
        Me.m_sw8.UseVisualStyleBackColor = True
        '
        'm_sw7
        '
        Me.m_sw7.AutoSize = True
        Me.m_sw7.Location = New System.Drawing.Point(31, 129)
        Me.m_sw7.Name = "m_sw7"
        Me.m_sw7.Size = New System.Drawing.Size(115, 17)
        Me.m_sw7.TabIndex = 31
        Me.m_sw7.Text = "Switch on disabled"
        Me.m_sw7.UseVisualStyleBackColor = True
        '
        'm_sw6
        '
        Me.m_sw6.AutoSize = True
        Me.m_sw6.Location = New System.Drawing.Point(31, 113)
        Me.m_sw6.Name = "m_sw6"
        Me.m_sw6.Size = New System.Drawing.Size(77, 17)
        Me.m_sw6.TabIndex = 30
        Me.m_sw6.Text = "Quick stop"
        Me.m_sw6.UseVisualStyleBackColor = True
        '
        'm_sw5
        '
        Me.m_sw5.AutoSize = True
        Me.m_sw5.Location = New System.Drawing.Point(31, 97)
        Me.m_sw5.Name = "m_sw5"
        Me.m_sw5.Size = New System.Drawing.Size(104, 17)
        Me.m_sw5.TabIndex = 29
        Me.m_sw5.Text = "Voltage Enabled"
        Me.m_sw5.UseVisualStyleBackColor = True
        '
        'm_sw4
        '
        Me.m_sw4.AutoSize = True
        Me.m_sw4.Location = New System.Drawing.Point(31, 81)
        Me.m_sw4.Name = "m_sw4"
        Me.m_sw4.Size = New System.Drawing.Size(49, 17)
        Me.m_sw4.TabIndex = 28
        Me.m_sw4.Text = "Fault"
        Me.m_sw4.UseVisualStyleBackColor = True
        '
        'm_sw3
        '
        Me.m_sw3.AutoSize = True
        Me.m_sw3.Location = New System.Drawing.Point(31, 65)
        Me.m_sw3.Name = "m_sw3"
        Me.m_sw3.Size = New System.Drawing.Size(113, 17)
        Me.m_sw3.TabIndex = 27
        Me.m_sw3.Text = "Operation enabled"
        Me.m_sw3.UseVisualStyleBackColor = True
        '
        'm_sw2
        '
        Me.m_sw2.AutoSize = True
        Me.m_sw2.Location = New System.Drawing.Point(31, 49)
        Me.m_sw2.Name = "m_sw2"
        Me.m_sw2.Size = New System.Drawing.Size(85, 17)
        Me.m_sw2.TabIndex = 26
        Me.m_sw2.Text = "Switched on"
        Me.m_sw2.UseVisualStyleBackColor = True
        '
        'm_sw1
        '
        Me.m_sw1.AutoSize = True
        Me.m_sw1.Location = New System.Drawing.Point(31, 33)
        Me.m_sw1.Name = "m_sw1"
        Me.m_sw1.Size = New System.Drawing.Size(117, 17)
        Me.m_sw1.TabIndex = 25
        Me.m_sw1.Text = "Ready to switch on"
        Me.m_sw1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.m_status_label)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(178, 318)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Status Word"
        '
        'm_status_label
        '
        Me.m_status_label.AutoSize = True
        Me.m_status_label.Location = New System.Drawing.Point(19, 291)
        Me.m_status_label.Name = "m_status_label"
        Me.m_status_label.Size = New System.Drawing.Size(51, 13)
        Me.m_status_label.TabIndex = 20
        Me.m_status_label.Text = "unknown"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.m_control_Label)
        Me.GroupBox2.Controls.Add(Me.m_cw9)
        Me.GroupBox2.Controls.Add(Me.m_cw12)
        Me.GroupBox2.Controls.Add(Me.m_cw10)
        Me.GroupBox2.Controls.Add(Me.m_cw1)
        Me.GroupBox2.Controls.Add(Me.m_cw11)
        Me.GroupBox2.Controls.Add(Me.m_cw2)
        Me.GroupBox2.Controls.Add(Me.m_cw3)
        Me.GroupBox2.Controls.Add(Me.m_cw13)
        Me.GroupBox2.Controls.Add(Me.m_cw4)
        Me.GroupBox2.Controls.Add(Me.m_cw14)
        Me.GroupBox2.Controls.Add(Me.m_cw5)
        Me.GroupBox2.Controls.Add(Me.m_cw15)
        Me.GroupBox2.Controls.Add(Me.m_cw6)
        Me.GroupBox2.Controls.Add(Me.m_cw16)
        Me.GroupBox2.Controls.Add(Me.m_cw7)
        Me.GroupBox2.Controls.Add(Me.m_cw8)
        Me.GroupBox2.Location = New System.Drawing.Point(196, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 318)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Control Word"
        '
        'm_control_Label
        '
        Me.m_control_Label.AutoSize = True
        Me.m_control_Label.Location = New System.Drawing.Point(13, 292)
        Me.m_control_Label.Name = "m_control_Label"
        Me.m_control_Label.Size = New System.Drawing.Size(51, 13)
        Me.m_control_Label.TabIndex = 42
        Me.m_control_Label.Text = "unknown"
        Me.m_control_Label.Visible = False
        '
        'm_cw9
        '
        Me.m_cw9.AutoSize = True
        Me.m_cw9.Location = New System.Drawing.Point(16, 149)
        Me.m_cw9.Name = "m_cw9"
        Me.m_cw9.Size = New System.Drawing.Size(43, 17)
        Me.m_cw9.TabIndex = 57
        Me.m_cw9.Text = "halt"
        Me.m_cw9.UseVisualStyleBackColor = True
        '
        'm_cw12
        '
        Me.m_cw12.AutoSize = True
        Me.m_cw12.Location = New System.Drawing.Point(16, 197)
        Me.m_cw12.Name = "m_cw12"
        Me.m_cw12.Size = New System.Drawing.Size(67, 17)
        Me.m_cw12.TabIndex = 54
        Me.m_cw12.Text = "reserved"
        Me.m_cw12.UseVisualStyleBackColor = True
        '
        'm_cw10
        '
        Me.m_cw10.AutoSize = True
        Me.m_cw10.Location = New System.Drawing.Point(16, 165)
        Me.m_cw10.Name = "m_cw10"
        Me.m_cw10.Size = New System.Drawing.Size(67, 17)
        Me.m_cw10.TabIndex = 56
        Me.m_cw10.Text = "reserved"
        Me.m_cw10.UseVisualStyleBackColor = True
        '
        'm_cw1
        '
        Me.m_cw1.AutoSize = True
        Me.m_cw1.Location = New System.Drawing.Point(16, 21)
        Me.m_cw1.Name = "m_cw1"
        Me.m_cw1.Size = New System.Drawing.Size(46, 17)
        Me.m_cw1.TabIndex = 42
        Me.m_cw1.Text = "bit 0"
        Me.m_cw1.UseVisualStyleBackColor = True
        '
        'm_cw11
        '
        Me.m_cw11.AutoSize = True
        Me.m_cw11.Location = New System.Drawing.Point(16, 181)
        Me.m_cw11.Name = "m_cw11"
        Me.m_cw11.Size = New System.Drawing.Size(67, 17)
        Me.m_cw11.TabIndex = 55
        Me.m_cw11.Text = "reserved"
        Me.m_cw11.UseVisualStyleBackColor = True
        '
        'm_cw2
        '
        Me.m_cw2.AutoSize = True
        Me.m_cw2.Location = New System.Drawing.Point(16, 37)
        Me.m_cw2.Name = "m_cw2"
        Me.m_cw2.Size = New System.Drawing.Size(46, 17)
        Me.m_cw2.TabIndex = 43
        Me.m_cw2.Text = "bit 1"
        Me.m_cw2.UseVisualStyleBackColor = True
        '
        'm_cw3
        '
        Me.m_cw3.AutoSize = True
        Me.m_cw3.Location = New System.Drawing.Point(16, 53)
        Me.m_cw3.Name = "m_cw3"
        Me.m_cw3.Size = New System.Drawing.Size(46, 17)
        Me.m_cw3.TabIndex = 44
        Me.m_cw3.Text = "bit 2"
        Me.m_cw3.UseVisualStyleBackColor = True
        '
        'm_cw13
        '
        Me.m_cw13.AutoSize = True
        Me.m_cw13.Location = New System.Drawing.Point(16, 213)
        Me.m_cw13.Name = "m_cw13"
        Me.m_cw13.Size = New System.Drawing.Size(67, 17)
        Me.m_cw13.TabIndex = 53
        Me.m_cw13.Text = "reserved"
        Me.m_cw13.UseVisualStyleBackColor = True
        '
        'm_cw4
        '
        Me.m_cw4.AutoSize = True
        Me.m_cw4.Location = New System.Drawing.Point(16, 69)
        Me.m_cw4.Name = "m_cw4"
        Me.m_cw4.Size = New System.Drawing.Size(46, 17)
        Me.m_cw4.TabIndex = 45
        Me.m_cw4.Text = "bit 3"
        Me.m_cw4.UseVisualStyleBackColor = True
        '
        'm_cw14
        '
        Me.m_cw14.AutoSize = True
        Me.m_cw14.Location = New System.Drawing.Point(16, 229)
        Me.m_cw14.Name = "m_cw14"
        Me.m_cw14.Size = New System.Drawing.Size(67, 17)
        Me.m_cw14.TabIndex = 52
        Me.m_cw14.Text = "reserved"
        Me.m_cw14.UseVisualStyleBackColor = True
        '
        'm_cw5
        '
        Me.m_cw5.AutoSize = True
        Me.m_cw5.Location = New System.Drawing.Point(16, 85)
        Me.m_cw5.Name = "m_cw5"
        Me.m_cw5.Size = New System.Drawing.Size(170, 17)
        Me.m_cw5.TabIndex = 46
        Me.m_cw5.Text = "new set point/homing/ip mode"
        Me.m_cw5.UseVisualStyleBackColor = True
        '
        'm_cw15
        '
        Me.m_cw15.AutoSize = True
        Me.m_cw15.Location = New System.Drawing.Point(16, 245)
        Me.m_cw15.Name = "m_cw15"
        Me.m_cw15.Size = New System.Drawing.Size(67, 17)
        Me.m_cw15.TabIndex = 51
        Me.m_cw15.Text = "reserved"
        Me.m_cw15.UseVisualStyleBackColor = True
        '
        'm_cw6
        '
        Me.m_cw6.AutoSize = True
        Me.m_cw6.Location = New System.Drawing.Point(16, 101)
        Me.m_cw6.Name = "m_cw6"
        Me.m_cw6.Size = New System.Drawing.Size(136, 17)
        Me.m_cw6.TabIndex = 47
        Me.m_cw6.Text = "change set immediately"
        Me.m_cw6.UseVisualStyleBackColor = True
        '
        'm_cw16
        '
        Me.m_cw16.AutoSize = True
        Me.m_cw16.Location = New System.Drawing.Point(16, 261)
        Me.m_cw16.Name = "m_cw16"
        Me.m_cw16.Size = New System.Drawing.Size(67, 17)
        Me.m_cw16.TabIndex = 50
        Me.m_cw16.Text = "reserved"
        Me.m_cw16.UseVisualStyleBackColor = True
        '
        'm_cw7
        '
        Me.m_cw7.AutoSize = True
        Me.m_cw7.Location = New System.Drawing.Point(16, 117)
        Me.m_cw7.Name = "m_cw7"
        Me.m_cw7.Size = New System.Drawing.Size(105, 17)
        Me.m_cw7.TabIndex = 48
        Me.m_cw7.Text = "relative/absolute"
        Me.m_cw7.UseVisualStyleBackColor = True
        '
        'm_cw8
        '
        Me.m_cw8.AutoSize = True
        Me.m_cw8.Location = New System.Drawing.Point(16, 133)
        Me.m_cw8.Name = "m_cw8"
        Me.m_cw8.Size = New System.Drawing.Size(72, 17)
        Me.m_cw8.TabIndex = 49
        Me.m_cw8.Text = "reset fault"
        Me.m_cw8.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Control Mode Display"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Node ID"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.M_NMT_STATUS)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.M_CONTROL_MODE_DISPLAY)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(394, 17)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(220, 113)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Info"
        '
        'M_NMT_STATUS
        '
        Me.M_NMT_STATUS.Enabled = False
        Me.M_NMT_STATUS.Location = New System.Drawing.Point(87, 72)
        Me.M_NMT_STATUS.Name = "M_NMT_STATUS"
        Me.M_NMT_STATUS.Size = New System.Drawing.Size(109, 20)
        Me.M_NMT_STATUS.TabIndex = 48
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Status (*)"
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(136, 46)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(60, 20)
        Me.TextBox2.TabIndex = 46
        '
        'M_CONTROL_MODE_DISPLAY
        '
        Me.M_CONTROL_MODE_DISPLAY.Enabled = False
        Me.M_CONTROL_MODE_DISPLAY.Location = New System.Drawing.Point(136, 21)
        Me.M_CONTROL_MODE_DISPLAY.Name = "M_CONTROL_MODE_DISPLAY"
        Me.M_CONTROL_MODE_DISPLAY.Size = New System.Drawing.Size(60, 20)
        Me.M_CONTROL_MODE_DISPLAY.TabIndex = 45
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.M_SW_MASK)
        Me.GroupBox4.Controls.Add(Me.M_NMT_STARTUP)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(394, 136)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(220, 138)
        Me.GroupBox4.TabIndex = 49
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Configuration"
        '
        'M_SW_MASK
        '
        Me.M_SW_MASK.Hexadecimal = True
        Me.M_SW_MASK.Location = New System.Drawing.Point(133, 47)
        Me.M_SW_MASK.Name = "M_SW_MASK"
        Me.M_SW_MASK.Size = New System.Drawing.Size(81, 20)
        Me.M_SW_MASK.TabIndex = 46
        '
        'M_NMT_STARTUP
        '
        Me.M_NMT_STARTUP.Location = New System.Drawing.Point(133, 22)
        Me.M_NMT_STARTUP.Name = "M_NMT_STARTUP"
        Me.M_NMT_STARTUP.Size = New System.Drawing.Size(81, 20)
        Me.M_NMT_STARTUP.TabIndex = 45
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "NMT Startup"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Status Word Mask"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(531, 297)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 33)
        Me.Button1.TabIndex = 50
        Me.Button1.Text = "Apply"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Axis_CANOpen_Status
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(628, 344)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.m_sw9)
        Me.Controls.Add(Me.m_sw10)
        Me.Controls.Add(Me.m_sw11)
        Me.Controls.Add(Me.m_sw12)
        Me.Controls.Add(Me.m_sw13)
        Me.Controls.Add(Me.m_sw14)
        Me.Controls.Add(Me.m_sw15)
        Me.Controls.Add(Me.m_sw16)
        Me.Controls.Add(Me.m_sw8)
        Me.Controls.Add(Me.m_sw7)
        Me.Controls.Add(Me.m_sw6)
        Me.Controls.Add(Me.m_sw5)
        Me.Controls.Add(Me.m_sw4)
        Me.Controls.Add(Me.m_sw3)
        Me.Controls.Add(Me.m_sw2)
        Me.Controls.Add(Me.m_sw1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Axis_CANOpen_Status"
        Me.Text = "Axis_CANOpen_Status"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.M_SW_MASK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M_NMT_STARTUP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents m_sw9 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw10 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw11 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw12 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw13 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw14 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw15 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw16 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw8 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw7 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw6 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw5 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw4 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw3 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw2 As System.Windows.Forms.CheckBox
    Friend WithEvents m_sw1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents m_status_label As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents m_control_Label As System.Windows.Forms.Label
    Friend WithEvents m_cw9 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw12 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw10 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw1 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw11 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw2 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw3 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw13 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw4 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw14 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw5 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw15 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw6 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw16 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw7 As System.Windows.Forms.CheckBox
    Friend WithEvents m_cw8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents M_NMT_STATUS As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents M_CONTROL_MODE_DISPLAY As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents M_SW_MASK As System.Windows.Forms.NumericUpDown
    Friend WithEvents M_NMT_STARTUP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
