<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Scope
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Scope))
        Me.Start_Button = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        Me.Reset = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.counter = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Button3 = New System.Windows.Forms.Button
        Me.TrackBar = New System.Windows.Forms.TrackBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.m_modus_err = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.T_DELAY = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.T_MODE = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.T_CHANNEL = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.T_VALUE = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.T_DELAY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_VALUE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Start_Button
        '
        Me.Start_Button.Location = New System.Drawing.Point(542, 12)
        Me.Start_Button.Name = "Start_Button"
        Me.Start_Button.Size = New System.Drawing.Size(100, 31)
        Me.Start_Button.TabIndex = 1
        Me.Start_Button.Text = "Start"
        Me.Start_Button.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(365, 279)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 34)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Get Data"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(364, 241)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(278, 16)
        Me.ProgressBar.TabIndex = 3
        '
        'Reset
        '
        Me.Reset.Location = New System.Drawing.Point(559, 279)
        Me.Reset.Name = "Reset"
        Me.Reset.Size = New System.Drawing.Size(82, 34)
        Me.Reset.TabIndex = 7
        Me.Reset.Text = "Reset"
        Me.Reset.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 252)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Resolution"
        '
        'counter
        '
        Me.counter.AutoSize = True
        Me.counter.Location = New System.Drawing.Point(8, 288)
        Me.counter.Name = "counter"
        Me.counter.Size = New System.Drawing.Size(47, 13)
        Me.counter.TabIndex = 9
        Me.counter.Text = "Counter:"
        '
        'Timer
        '
        Me.Timer.Interval = 500
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(462, 279)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 34)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "RUN Scope"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TrackBar
        '
        Me.TrackBar.Location = New System.Drawing.Point(71, 238)
        Me.TrackBar.Name = "TrackBar"
        Me.TrackBar.Size = New System.Drawing.Size(277, 45)
        Me.TrackBar.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Channel"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(87, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Color"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(149, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Value"
        '
        'm_modus_err
        '
        Me.m_modus_err.AutoSize = True
        Me.m_modus_err.Location = New System.Drawing.Point(368, 216)
        Me.m_modus_err.Name = "m_modus_err"
        Me.m_modus_err.Size = New System.Drawing.Size(10, 13)
        Me.m_modus_err.TabIndex = 15
        Me.m_modus_err.Text = "-"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.T_DELAY)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.T_MODE)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.T_CHANNEL)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.T_VALUE)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(364, 81)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(278, 129)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Trigger"
        '
        'T_DELAY
        '
        Me.T_DELAY.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.T_DELAY.Location = New System.Drawing.Point(83, 100)
        Me.T_DELAY.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.T_DELAY.Name = "T_DELAY"
        Me.T_DELAY.Size = New System.Drawing.Size(189, 20)
        Me.T_DELAY.TabIndex = 7
        Me.T_DELAY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Delay"
        '
        'T_MODE
        '
        Me.T_MODE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.T_MODE.FormattingEnabled = True
        Me.T_MODE.Location = New System.Drawing.Point(83, 49)
        Me.T_MODE.Name = "T_MODE"
        Me.T_MODE.Size = New System.Drawing.Size(189, 21)
        Me.T_MODE.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "-"
        '
        'T_CHANNEL
        '
        Me.T_CHANNEL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.T_CHANNEL.FormattingEnabled = True
        Me.T_CHANNEL.Location = New System.Drawing.Point(83, 22)
        Me.T_CHANNEL.Name = "T_CHANNEL"
        Me.T_CHANNEL.Size = New System.Drawing.Size(189, 21)
        Me.T_CHANNEL.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Channel"
        '
        'T_VALUE
        '
        Me.T_VALUE.DecimalPlaces = 3
        Me.T_VALUE.Location = New System.Drawing.Point(83, 76)
        Me.T_VALUE.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.T_VALUE.Minimum = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.T_VALUE.Name = "T_VALUE"
        Me.T_VALUE.Size = New System.Drawing.Size(189, 20)
        Me.T_VALUE.TabIndex = 1
        Me.T_VALUE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Value"
        '
        'Scope
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 322)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.m_modus_err)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TrackBar)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.counter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Reset)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Start_Button)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Scope"
        Me.Text = "Scope Configuration"
        CType(Me.TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.T_DELAY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_VALUE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Start_Button As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Reset As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents counter As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents m_modus_err As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents T_MODE As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_CHANNEL As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents T_VALUE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents T_DELAY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
