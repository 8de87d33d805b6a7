<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestLoop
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
        Me.P1 = New System.Windows.Forms.NumericUpDown
        Me.P2 = New System.Windows.Forms.NumericUpDown
        Me.T_START = New System.Windows.Forms.Button
        Me.T_STOP = New System.Windows.Forms.Button
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.m_label = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.P1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'P1
        '
        Me.P1.Location = New System.Drawing.Point(70, 68)
        Me.P1.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.P1.Minimum = New Decimal(New Integer() {100000000, 0, 0, -2147483648})
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(77, 20)
        Me.P1.TabIndex = 0
        Me.P1.Value = New Decimal(New Integer() {80000, 0, 0, 0})
        '
        'P2
        '
        Me.P2.Location = New System.Drawing.Point(225, 68)
        Me.P2.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.P2.Minimum = New Decimal(New Integer() {100000000, 0, 0, -2147483648})
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(77, 20)
        Me.P2.TabIndex = 1
        '
        'T_START
        '
        Me.T_START.Location = New System.Drawing.Point(64, 136)
        Me.T_START.Name = "T_START"
        Me.T_START.Size = New System.Drawing.Size(93, 38)
        Me.T_START.TabIndex = 2
        Me.T_START.Text = "Start"
        Me.T_START.UseVisualStyleBackColor = True
        '
        'T_STOP
        '
        Me.T_STOP.Location = New System.Drawing.Point(233, 136)
        Me.T_STOP.Name = "T_STOP"
        Me.T_STOP.Size = New System.Drawing.Size(93, 38)
        Me.T_STOP.TabIndex = 3
        Me.T_STOP.Text = "Stop"
        Me.T_STOP.UseVisualStyleBackColor = True
        '
        'Timer
        '
        Me.Timer.Interval = 200
        '
        'm_label
        '
        Me.m_label.AutoSize = True
        Me.m_label.Location = New System.Drawing.Point(68, 185)
        Me.m_label.Name = "m_label"
        Me.m_label.Size = New System.Drawing.Size(39, 13)
        Me.m_label.TabIndex = 4
        Me.m_label.Text = "Label1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(72, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Position #1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(222, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Position #2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(64, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Work Only for Axis#1"
        '
        'TestLoop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 204)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.m_label)
        Me.Controls.Add(Me.T_STOP)
        Me.Controls.Add(Me.T_START)
        Me.Controls.Add(Me.P2)
        Me.Controls.Add(Me.P1)
        Me.Name = "TestLoop"
        Me.Text = "Position Test Loop Axis1"
        CType(Me.P1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents P1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents P2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents T_START As System.Windows.Forms.Button
    Friend WithEvents T_STOP As System.Windows.Forms.Button
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents m_label As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
