<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Axis_Motor
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MB_APPLY = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.M_PHASE = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.M_MAX_SPEED = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.M_KT = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.M_I2T = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.M_IMAX = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.M_IN = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.M_POLE_PAIRS = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.M_PPR = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1.SuspendLayout()
        CType(Me.M_PHASE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M_MAX_SPEED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M_KT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M_I2T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M_IMAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M_IN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M_POLE_PAIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M_PPR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MB_APPLY
        '
        Me.MB_APPLY.Location = New System.Drawing.Point(426, 263)
        Me.MB_APPLY.Name = "MB_APPLY"
        Me.MB_APPLY.Size = New System.Drawing.Size(92, 37)
        Me.MB_APPLY.TabIndex = 13
        Me.MB_APPLY.Text = "Apply"
        Me.MB_APPLY.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.M_PHASE)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.M_MAX_SPEED)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.M_KT)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.M_I2T)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.M_IMAX)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.M_IN)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.M_POLE_PAIRS)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.M_PPR)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 235)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Motor Parameters"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(260, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Phase Angle [°]"
        '
        'M_PHASE
        '
        Me.M_PHASE.Location = New System.Drawing.Point(406, 55)
        Me.M_PHASE.Name = "M_PHASE"
        Me.M_PHASE.Size = New System.Drawing.Size(88, 20)
        Me.M_PHASE.TabIndex = 17
        Me.M_PHASE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(260, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Max Speed [User Units]"
        '
        'M_MAX_SPEED
        '
        Me.M_MAX_SPEED.Location = New System.Drawing.Point(406, 29)
        Me.M_MAX_SPEED.Name = "M_MAX_SPEED"
        Me.M_MAX_SPEED.Size = New System.Drawing.Size(88, 20)
        Me.M_MAX_SPEED.TabIndex = 15
        Me.M_MAX_SPEED.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Kt [Nm/Arms]"
        '
        'M_KT
        '
        Me.M_KT.Location = New System.Drawing.Point(161, 204)
        Me.M_KT.Name = "M_KT"
        Me.M_KT.Size = New System.Drawing.Size(88, 20)
        Me.M_KT.TabIndex = 13
        Me.M_KT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "I2T Time [ms]"
        '
        'M_I2T
        '
        Me.M_I2T.Location = New System.Drawing.Point(161, 178)
        Me.M_I2T.Name = "M_I2T"
        Me.M_I2T.Size = New System.Drawing.Size(88, 20)
        Me.M_I2T.TabIndex = 11
        Me.M_I2T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Imax [Arms]"
        '
        'M_IMAX
        '
        Me.M_IMAX.Location = New System.Drawing.Point(161, 152)
        Me.M_IMAX.Name = "M_IMAX"
        Me.M_IMAX.Size = New System.Drawing.Size(88, 20)
        Me.M_IMAX.TabIndex = 9
        Me.M_IMAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "In [Arms]"
        '
        'M_IN
        '
        Me.M_IN.DecimalPlaces = 3
        Me.M_IN.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.M_IN.Location = New System.Drawing.Point(161, 126)
        Me.M_IN.Name = "M_IN"
        Me.M_IN.Size = New System.Drawing.Size(88, 20)
        Me.M_IN.TabIndex = 7
        Me.M_IN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Motor Poles [n]"
        '
        'M_POLE_PAIRS
        '
        Me.M_POLE_PAIRS.Location = New System.Drawing.Point(161, 55)
        Me.M_POLE_PAIRS.Name = "M_POLE_PAIRS"
        Me.M_POLE_PAIRS.Size = New System.Drawing.Size(88, 20)
        Me.M_POLE_PAIRS.TabIndex = 5
        Me.M_POLE_PAIRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Pulses per Revolution [PPR]"
        '
        'M_PPR
        '
        Me.M_PPR.Location = New System.Drawing.Point(161, 29)
        Me.M_PPR.Name = "M_PPR"
        Me.M_PPR.Size = New System.Drawing.Size(88, 20)
        Me.M_PPR.TabIndex = 3
        Me.M_PPR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Axis_Motor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 312)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MB_APPLY)
        Me.Name = "Axis_Motor"
        Me.Text = "Axis_Motor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.M_PHASE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M_MAX_SPEED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M_KT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M_I2T, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M_IMAX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M_IN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M_POLE_PAIRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M_PPR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MB_APPLY As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents M_POLE_PAIRS As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents M_PPR As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents M_IMAX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents M_IN As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents M_PHASE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents M_MAX_SPEED As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents M_KT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents M_I2T As System.Windows.Forms.NumericUpDown
End Class
