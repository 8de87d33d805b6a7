<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TuningCurrent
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.m_FILTER = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.m_KI = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.m_KP = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.m_RUN = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.M_DUTY = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.m_DELAY = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.m_FREQUENCY = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.m_FILTER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_KI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_KP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.M_DUTY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_DELAY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_FREQUENCY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.m_FILTER)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.m_KI)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.m_KP)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 122)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Current Gains"
        '
        'm_FILTER
        '
        Me.m_FILTER.Location = New System.Drawing.Point(100, 77)
        Me.m_FILTER.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.m_FILTER.Name = "m_FILTER"
        Me.m_FILTER.Size = New System.Drawing.Size(103, 20)
        Me.m_FILTER.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Filter (Hz)"
        '
        'm_KI
        '
        Me.m_KI.Location = New System.Drawing.Point(100, 51)
        Me.m_KI.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.m_KI.Name = "m_KI"
        Me.m_KI.Size = New System.Drawing.Size(103, 20)
        Me.m_KI.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "KI"
        '
        'm_KP
        '
        Me.m_KP.Location = New System.Drawing.Point(100, 25)
        Me.m_KP.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.m_KP.Name = "m_KP"
        Me.m_KP.Size = New System.Drawing.Size(103, 20)
        Me.m_KP.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "KP"
        '
        'm_RUN
        '
        Me.m_RUN.Location = New System.Drawing.Point(403, 27)
        Me.m_RUN.Name = "m_RUN"
        Me.m_RUN.Size = New System.Drawing.Size(109, 36)
        Me.m_RUN.TabIndex = 1
        Me.m_RUN.Text = "Run Test"
        Me.m_RUN.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.M_DUTY)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.m_DELAY)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.m_FREQUENCY)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 161)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(225, 122)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tuning Parameters"
        '
        'M_DUTY
        '
        Me.M_DUTY.Location = New System.Drawing.Point(98, 77)
        Me.M_DUTY.Name = "M_DUTY"
        Me.M_DUTY.Size = New System.Drawing.Size(103, 20)
        Me.M_DUTY.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Duty (%)"
        '
        'm_DELAY
        '
        Me.m_DELAY.Location = New System.Drawing.Point(98, 51)
        Me.m_DELAY.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.m_DELAY.Name = "m_DELAY"
        Me.m_DELAY.Size = New System.Drawing.Size(103, 20)
        Me.m_DELAY.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Delay (ms)"
        '
        'm_FREQUENCY
        '
        Me.m_FREQUENCY.Location = New System.Drawing.Point(98, 25)
        Me.m_FREQUENCY.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.m_FREQUENCY.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.m_FREQUENCY.Name = "m_FREQUENCY"
        Me.m_FREQUENCY.Size = New System.Drawing.Size(103, 20)
        Me.m_FREQUENCY.TabIndex = 1
        Me.m_FREQUENCY.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Frequency (Hz)"
        '
        'TuningCurrent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 304)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.m_RUN)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "TuningCurrent"
        Me.Text = "TuningCurrent"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.m_FILTER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_KI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_KP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.M_DUTY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_DELAY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_FREQUENCY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents m_FILTER As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents m_KI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents m_KP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_RUN As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents M_DUTY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents m_DELAY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents m_FREQUENCY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
