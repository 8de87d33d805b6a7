<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TuningLoops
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TuningLoops))
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel_Motor = New System.Windows.Forms.Panel()
        Me.Label_Alert = New System.Windows.Forms.Label()
        Me.Panel_Alert = New System.Windows.Forms.Panel()
        Me.c_AUTOSCOPE = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.c_START = New System.Windows.Forms.Button()
        Me.c_APPLY = New System.Windows.Forms.Button()
        Me.c_KI = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.c_KP = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.c_DELAY = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.c_DUTY = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.c_FREQ = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.v_AUTOSCOPE = New System.Windows.Forms.CheckBox()
        Me.v_SPEEDF = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.v_TORQUEF = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.v_START = New System.Windows.Forms.Button()
        Me.v_APPLY = New System.Windows.Forms.Button()
        Me.v_DEC = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.v_ACC = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.v_SPEED = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.v_DISTANCE = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.v_KI = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.v_KP = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.p_AUTOSCOPE = New System.Windows.Forms.CheckBox()
        Me.p_START = New System.Windows.Forms.Button()
        Me.p_APPLY = New System.Windows.Forms.Button()
        Me.p_SPEEDF = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.p_TORQUEF = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.p_VFF = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.p_KP = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.p_DEC = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.p_ACC = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.p_SPEED = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.p_DISTANCE = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ENABLE = New System.Windows.Forms.Button()
        Me.DISABLE = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.c_KI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_KP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_DELAY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_DUTY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_FREQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.v_SPEEDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.v_TORQUEF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.v_DEC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.v_ACC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.v_SPEED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.v_DISTANCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.v_KI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.v_KP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.p_SPEEDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p_TORQUEF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p_VFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p_KP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p_DEC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p_ACC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p_SPEED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p_DISTANCE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer
        '
        Me.Timer.Interval = 10
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(18, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(566, 322)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel_Motor)
        Me.TabPage1.Controls.Add(Me.Label_Alert)
        Me.TabPage1.Controls.Add(Me.Panel_Alert)
        Me.TabPage1.Controls.Add(Me.c_AUTOSCOPE)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.c_START)
        Me.TabPage1.Controls.Add(Me.c_APPLY)
        Me.TabPage1.Controls.Add(Me.c_KI)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.c_KP)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.c_DELAY)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.c_DUTY)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.c_FREQ)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(558, 296)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Current Loop"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel_Motor
        '
        Me.Panel_Motor.BackgroundImage = CType(resources.GetObject("Panel_Motor.BackgroundImage"), System.Drawing.Image)
        Me.Panel_Motor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Motor.Location = New System.Drawing.Point(339, 107)
        Me.Panel_Motor.Name = "Panel_Motor"
        Me.Panel_Motor.Size = New System.Drawing.Size(120, 118)
        Me.Panel_Motor.TabIndex = 16
        Me.Panel_Motor.Visible = False
        '
        'Label_Alert
        '
        Me.Label_Alert.AutoSize = True
        Me.Label_Alert.Location = New System.Drawing.Point(297, 228)
        Me.Label_Alert.Name = "Label_Alert"
        Me.Label_Alert.Size = New System.Drawing.Size(241, 13)
        Me.Label_Alert.TabIndex = 5
        Me.Label_Alert.Text = "Move the rotor until the first commutation is found."
        Me.Label_Alert.Visible = False
        '
        'Panel_Alert
        '
        Me.Panel_Alert.BackgroundImage = CType(resources.GetObject("Panel_Alert.BackgroundImage"), System.Drawing.Image)
        Me.Panel_Alert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Alert.Location = New System.Drawing.Point(258, 218)
        Me.Panel_Alert.Name = "Panel_Alert"
        Me.Panel_Alert.Size = New System.Drawing.Size(37, 33)
        Me.Panel_Alert.TabIndex = 15
        Me.Panel_Alert.Visible = False
        '
        'c_AUTOSCOPE
        '
        Me.c_AUTOSCOPE.AutoSize = True
        Me.c_AUTOSCOPE.Location = New System.Drawing.Point(24, 114)
        Me.c_AUTOSCOPE.Name = "c_AUTOSCOPE"
        Me.c_AUTOSCOPE.Size = New System.Drawing.Size(113, 17)
        Me.c_AUTOSCOPE.TabIndex = 14
        Me.c_AUTOSCOPE.Text = "Auto Scope Setup"
        Me.c_AUTOSCOPE.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(24, 137)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(214, 149)
        Me.Panel1.TabIndex = 13
        '
        'c_START
        '
        Me.c_START.Location = New System.Drawing.Point(482, 259)
        Me.c_START.Name = "c_START"
        Me.c_START.Size = New System.Drawing.Size(64, 27)
        Me.c_START.TabIndex = 11
        Me.c_START.Text = "Start"
        Me.c_START.UseVisualStyleBackColor = True
        '
        'c_APPLY
        '
        Me.c_APPLY.Location = New System.Drawing.Point(412, 259)
        Me.c_APPLY.Name = "c_APPLY"
        Me.c_APPLY.Size = New System.Drawing.Size(64, 27)
        Me.c_APPLY.TabIndex = 10
        Me.c_APPLY.Text = "Apply"
        Me.c_APPLY.UseVisualStyleBackColor = True
        '
        'c_KI
        '
        Me.c_KI.Location = New System.Drawing.Point(471, 62)
        Me.c_KI.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.c_KI.Name = "c_KI"
        Me.c_KI.Size = New System.Drawing.Size(75, 20)
        Me.c_KI.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(438, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "KI"
        '
        'c_KP
        '
        Me.c_KP.Location = New System.Drawing.Point(471, 36)
        Me.c_KP.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.c_KP.Name = "c_KP"
        Me.c_KP.Size = New System.Drawing.Size(75, 20)
        Me.c_KP.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(438, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "KP"
        '
        'c_DELAY
        '
        Me.c_DELAY.Location = New System.Drawing.Point(137, 87)
        Me.c_DELAY.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.c_DELAY.Name = "c_DELAY"
        Me.c_DELAY.Size = New System.Drawing.Size(75, 20)
        Me.c_DELAY.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Delay [ms]"
        '
        'c_DUTY
        '
        Me.c_DUTY.Location = New System.Drawing.Point(137, 61)
        Me.c_DUTY.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.c_DUTY.Name = "c_DUTY"
        Me.c_DUTY.Size = New System.Drawing.Size(75, 20)
        Me.c_DUTY.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Duty Cycle [%]"
        '
        'c_FREQ
        '
        Me.c_FREQ.Location = New System.Drawing.Point(137, 35)
        Me.c_FREQ.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.c_FREQ.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.c_FREQ.Name = "c_FREQ"
        Me.c_FREQ.Size = New System.Drawing.Size(75, 20)
        Me.c_FREQ.TabIndex = 1
        Me.c_FREQ.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Freqency [Hz]"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.v_AUTOSCOPE)
        Me.TabPage2.Controls.Add(Me.v_SPEEDF)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.v_TORQUEF)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.v_START)
        Me.TabPage2.Controls.Add(Me.v_APPLY)
        Me.TabPage2.Controls.Add(Me.v_DEC)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.v_ACC)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.v_SPEED)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.v_DISTANCE)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.v_KI)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.v_KP)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(558, 296)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Velocity Loop"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'v_AUTOSCOPE
        '
        Me.v_AUTOSCOPE.AutoSize = True
        Me.v_AUTOSCOPE.Location = New System.Drawing.Point(24, 269)
        Me.v_AUTOSCOPE.Name = "v_AUTOSCOPE"
        Me.v_AUTOSCOPE.Size = New System.Drawing.Size(113, 17)
        Me.v_AUTOSCOPE.TabIndex = 29
        Me.v_AUTOSCOPE.Text = "Auto Scope Setup"
        Me.v_AUTOSCOPE.UseVisualStyleBackColor = True
        '
        'v_SPEEDF
        '
        Me.v_SPEEDF.Location = New System.Drawing.Point(471, 114)
        Me.v_SPEEDF.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.v_SPEEDF.Name = "v_SPEEDF"
        Me.v_SPEEDF.Size = New System.Drawing.Size(75, 20)
        Me.v_SPEEDF.TabIndex = 28
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(376, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Speed Filter [Hz]"
        '
        'v_TORQUEF
        '
        Me.v_TORQUEF.Location = New System.Drawing.Point(471, 88)
        Me.v_TORQUEF.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.v_TORQUEF.Name = "v_TORQUEF"
        Me.v_TORQUEF.Size = New System.Drawing.Size(75, 20)
        Me.v_TORQUEF.TabIndex = 26
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(376, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Torque Filter [Hz]"
        '
        'v_START
        '
        Me.v_START.Location = New System.Drawing.Point(482, 259)
        Me.v_START.Name = "v_START"
        Me.v_START.Size = New System.Drawing.Size(64, 27)
        Me.v_START.TabIndex = 23
        Me.v_START.Text = "Start"
        Me.v_START.UseVisualStyleBackColor = True
        '
        'v_APPLY
        '
        Me.v_APPLY.Location = New System.Drawing.Point(412, 259)
        Me.v_APPLY.Name = "v_APPLY"
        Me.v_APPLY.Size = New System.Drawing.Size(64, 27)
        Me.v_APPLY.TabIndex = 22
        Me.v_APPLY.Text = "Apply"
        Me.v_APPLY.UseVisualStyleBackColor = True
        '
        'v_DEC
        '
        Me.v_DEC.Location = New System.Drawing.Point(136, 113)
        Me.v_DEC.Maximum = New Decimal(New Integer() {655350000, 0, 0, 0})
        Me.v_DEC.Name = "v_DEC"
        Me.v_DEC.Size = New System.Drawing.Size(75, 20)
        Me.v_DEC.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(21, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Dec. [User Units]"
        '
        'v_ACC
        '
        Me.v_ACC.Location = New System.Drawing.Point(136, 87)
        Me.v_ACC.Maximum = New Decimal(New Integer() {655350000, 0, 0, 0})
        Me.v_ACC.Name = "v_ACC"
        Me.v_ACC.Size = New System.Drawing.Size(75, 20)
        Me.v_ACC.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(21, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Acc. [User Units]"
        '
        'v_SPEED
        '
        Me.v_SPEED.Location = New System.Drawing.Point(136, 61)
        Me.v_SPEED.Maximum = New Decimal(New Integer() {18000000, 0, 0, 0})
        Me.v_SPEED.Name = "v_SPEED"
        Me.v_SPEED.Size = New System.Drawing.Size(75, 20)
        Me.v_SPEED.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(21, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Speed [User Units]"
        '
        'v_DISTANCE
        '
        Me.v_DISTANCE.Location = New System.Drawing.Point(136, 35)
        Me.v_DISTANCE.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.v_DISTANCE.Name = "v_DISTANCE"
        Me.v_DISTANCE.Size = New System.Drawing.Size(75, 20)
        Me.v_DISTANCE.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(107, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Distance [User Units]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'v_KI
        '
        Me.v_KI.Location = New System.Drawing.Point(471, 62)
        Me.v_KI.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.v_KI.Name = "v_KI"
        Me.v_KI.Size = New System.Drawing.Size(75, 20)
        Me.v_KI.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(376, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "KI"
        '
        'v_KP
        '
        Me.v_KP.Location = New System.Drawing.Point(471, 36)
        Me.v_KP.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.v_KP.Name = "v_KP"
        Me.v_KP.Size = New System.Drawing.Size(75, 20)
        Me.v_KP.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(376, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "KP"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.p_AUTOSCOPE)
        Me.TabPage3.Controls.Add(Me.p_START)
        Me.TabPage3.Controls.Add(Me.p_APPLY)
        Me.TabPage3.Controls.Add(Me.p_SPEEDF)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.p_TORQUEF)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.p_VFF)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.p_KP)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.p_DEC)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.p_ACC)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.p_SPEED)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.p_DISTANCE)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(558, 296)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Position Loop"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'p_AUTOSCOPE
        '
        Me.p_AUTOSCOPE.AutoSize = True
        Me.p_AUTOSCOPE.Location = New System.Drawing.Point(24, 269)
        Me.p_AUTOSCOPE.Name = "p_AUTOSCOPE"
        Me.p_AUTOSCOPE.Size = New System.Drawing.Size(113, 17)
        Me.p_AUTOSCOPE.TabIndex = 40
        Me.p_AUTOSCOPE.Text = "Auto Scope Setup"
        Me.p_AUTOSCOPE.UseVisualStyleBackColor = True
        '
        'p_START
        '
        Me.p_START.Location = New System.Drawing.Point(482, 259)
        Me.p_START.Name = "p_START"
        Me.p_START.Size = New System.Drawing.Size(64, 27)
        Me.p_START.TabIndex = 39
        Me.p_START.Text = "Start"
        Me.p_START.UseVisualStyleBackColor = True
        '
        'p_APPLY
        '
        Me.p_APPLY.Location = New System.Drawing.Point(412, 259)
        Me.p_APPLY.Name = "p_APPLY"
        Me.p_APPLY.Size = New System.Drawing.Size(64, 27)
        Me.p_APPLY.TabIndex = 38
        Me.p_APPLY.Text = "Apply"
        Me.p_APPLY.UseVisualStyleBackColor = True
        '
        'p_SPEEDF
        '
        Me.p_SPEEDF.Location = New System.Drawing.Point(471, 114)
        Me.p_SPEEDF.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.p_SPEEDF.Name = "p_SPEEDF"
        Me.p_SPEEDF.Size = New System.Drawing.Size(75, 20)
        Me.p_SPEEDF.TabIndex = 37
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(376, 116)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "Speed Filter [Hz]"
        '
        'p_TORQUEF
        '
        Me.p_TORQUEF.Location = New System.Drawing.Point(471, 88)
        Me.p_TORQUEF.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.p_TORQUEF.Name = "p_TORQUEF"
        Me.p_TORQUEF.Size = New System.Drawing.Size(75, 20)
        Me.p_TORQUEF.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(376, 90)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 13)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "Torque Filter [Hz]"
        '
        'p_VFF
        '
        Me.p_VFF.DecimalPlaces = 2
        Me.p_VFF.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.p_VFF.Location = New System.Drawing.Point(471, 62)
        Me.p_VFF.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.p_VFF.Name = "p_VFF"
        Me.p_VFF.Size = New System.Drawing.Size(75, 20)
        Me.p_VFF.TabIndex = 33
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(376, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "Velocity FF"
        '
        'p_KP
        '
        Me.p_KP.Location = New System.Drawing.Point(471, 36)
        Me.p_KP.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.p_KP.Name = "p_KP"
        Me.p_KP.Size = New System.Drawing.Size(75, 20)
        Me.p_KP.TabIndex = 31
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(376, 38)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 13)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "KP"
        '
        'p_DEC
        '
        Me.p_DEC.Location = New System.Drawing.Point(136, 113)
        Me.p_DEC.Maximum = New Decimal(New Integer() {65535000, 0, 0, 0})
        Me.p_DEC.Name = "p_DEC"
        Me.p_DEC.Size = New System.Drawing.Size(75, 20)
        Me.p_DEC.TabIndex = 29
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(21, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 13)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Dec.  [User Units]"
        '
        'p_ACC
        '
        Me.p_ACC.Location = New System.Drawing.Point(136, 87)
        Me.p_ACC.Maximum = New Decimal(New Integer() {65535000, 0, 0, 0})
        Me.p_ACC.Name = "p_ACC"
        Me.p_ACC.Size = New System.Drawing.Size(75, 20)
        Me.p_ACC.TabIndex = 27
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(21, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Acc. [User Units]"
        '
        'p_SPEED
        '
        Me.p_SPEED.Location = New System.Drawing.Point(136, 61)
        Me.p_SPEED.Maximum = New Decimal(New Integer() {18000000, 0, 0, 0})
        Me.p_SPEED.Name = "p_SPEED"
        Me.p_SPEED.Size = New System.Drawing.Size(75, 20)
        Me.p_SPEED.TabIndex = 25
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(21, 63)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Speed [User Units]"
        '
        'p_DISTANCE
        '
        Me.p_DISTANCE.Location = New System.Drawing.Point(136, 35)
        Me.p_DISTANCE.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.p_DISTANCE.Name = "p_DISTANCE"
        Me.p_DISTANCE.Size = New System.Drawing.Size(75, 20)
        Me.p_DISTANCE.TabIndex = 23
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(21, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(107, 13)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Distance [User Units]"
        '
        'ENABLE
        '
        Me.ENABLE.Location = New System.Drawing.Point(96, 359)
        Me.ENABLE.Name = "ENABLE"
        Me.ENABLE.Size = New System.Drawing.Size(72, 28)
        Me.ENABLE.TabIndex = 2
        Me.ENABLE.Text = "ENABLE"
        Me.ENABLE.UseVisualStyleBackColor = True
        Me.ENABLE.Visible = False
        '
        'DISABLE
        '
        Me.DISABLE.Image = CType(resources.GetObject("DISABLE.Image"), System.Drawing.Image)
        Me.DISABLE.Location = New System.Drawing.Point(18, 348)
        Me.DISABLE.Name = "DISABLE"
        Me.DISABLE.Size = New System.Drawing.Size(72, 50)
        Me.DISABLE.TabIndex = 3
        Me.DISABLE.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(228, 360)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Label22"
        Me.Label22.Visible = False
        '
        'TuningLoops
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 401)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.DISABLE)
        Me.Controls.Add(Me.ENABLE)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TuningLoops"
        Me.Text = "Tuning Servo Loop"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.c_KI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_KP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_DELAY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_DUTY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_FREQ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.v_SPEEDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.v_TORQUEF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.v_DEC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.v_ACC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.v_SPEED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.v_DISTANCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.v_KI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.v_KP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.p_SPEEDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p_TORQUEF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p_VFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p_KP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p_DEC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p_ACC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p_SPEED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p_DISTANCE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents c_FREQ As System.Windows.Forms.NumericUpDown
    Friend WithEvents c_KI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents c_KP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents c_DELAY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents c_DUTY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents c_START As System.Windows.Forms.Button
    Friend WithEvents c_APPLY As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents v_KI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents v_KP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents v_ACC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents v_SPEED As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents v_DISTANCE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents v_DEC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents v_START As System.Windows.Forms.Button
    Friend WithEvents v_APPLY As System.Windows.Forms.Button
    Friend WithEvents v_TORQUEF As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents v_SPEEDF As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents p_START As System.Windows.Forms.Button
    Friend WithEvents p_APPLY As System.Windows.Forms.Button
    Friend WithEvents p_SPEEDF As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents p_TORQUEF As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents p_VFF As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents p_KP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents p_DEC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents p_ACC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents p_SPEED As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents p_DISTANCE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ENABLE As System.Windows.Forms.Button
    Friend WithEvents DISABLE As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents c_AUTOSCOPE As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Alert As System.Windows.Forms.Label
    Friend WithEvents Panel_Alert As System.Windows.Forms.Panel
    Friend WithEvents v_AUTOSCOPE As System.Windows.Forms.CheckBox
    Friend WithEvents p_AUTOSCOPE As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Motor As System.Windows.Forms.Panel
End Class
