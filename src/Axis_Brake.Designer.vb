<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Axis_Brake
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
        Me.MB_APPLY = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.m_TOFF = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.m_TON = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1.SuspendLayout()
        CType(Me.m_TOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_TON, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MB_APPLY
        '
        Me.MB_APPLY.Location = New System.Drawing.Point(249, 67)
        Me.MB_APPLY.Name = "MB_APPLY"
        Me.MB_APPLY.Size = New System.Drawing.Size(92, 37)
        Me.MB_APPLY.TabIndex = 13
        Me.MB_APPLY.Text = "Apply"
        Me.MB_APPLY.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.m_TOFF)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.m_TON)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(231, 100)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Brake Timing"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Turn Off Delay [ms]"
        '
        'm_TOFF
        '
        Me.m_TOFF.Location = New System.Drawing.Point(123, 65)
        Me.m_TOFF.Name = "m_TOFF"
        Me.m_TOFF.Size = New System.Drawing.Size(102, 20)
        Me.m_TOFF.TabIndex = 2
        Me.m_TOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Turn On Delay [ms]"
        '
        'm_TON
        '
        Me.m_TON.Location = New System.Drawing.Point(123, 39)
        Me.m_TON.Name = "m_TON"
        Me.m_TON.Size = New System.Drawing.Size(102, 20)
        Me.m_TON.TabIndex = 0
        Me.m_TON.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Axis_Brake
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 132)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MB_APPLY)
        Me.Name = "Axis_Brake"
        Me.Text = "Axis_Brake"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.m_TOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_TON, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MB_APPLY As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents m_TOFF As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_TON As System.Windows.Forms.NumericUpDown
End Class
