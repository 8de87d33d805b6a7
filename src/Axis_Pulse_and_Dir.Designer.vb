<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Axis_Pulse_and_Dir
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
        Me.MB_APPLY = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.M_ENABLE = New System.Windows.Forms.CheckBox
        Me.M_POLARITY = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.P_DIV = New System.Windows.Forms.NumericUpDown
        Me.P_NUM = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.P_DIV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MB_APPLY
        '
        Me.MB_APPLY.Location = New System.Drawing.Point(302, 181)
        Me.MB_APPLY.Name = "MB_APPLY"
        Me.MB_APPLY.Size = New System.Drawing.Size(92, 37)
        Me.MB_APPLY.TabIndex = 14
        Me.MB_APPLY.Text = "Apply"
        Me.MB_APPLY.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.P_DIV)
        Me.GroupBox1.Controls.Add(Me.P_NUM)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.M_POLARITY)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.M_ENABLE)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(382, 163)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pulse and Direction Parameters"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Enable"
        '
        'M_ENABLE
        '
        Me.M_ENABLE.AutoSize = True
        Me.M_ENABLE.Location = New System.Drawing.Point(120, 31)
        Me.M_ENABLE.Name = "M_ENABLE"
        Me.M_ENABLE.Size = New System.Drawing.Size(15, 14)
        Me.M_ENABLE.TabIndex = 5
        Me.M_ENABLE.UseVisualStyleBackColor = True
        '
        'M_POLARITY
        '
        Me.M_POLARITY.AutoSize = True
        Me.M_POLARITY.Location = New System.Drawing.Point(120, 59)
        Me.M_POLARITY.Name = "M_POLARITY"
        Me.M_POLARITY.Size = New System.Drawing.Size(15, 14)
        Me.M_POLARITY.TabIndex = 7
        Me.M_POLARITY.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Polarity"
        '
        'P_DIV
        '
        Me.P_DIV.Location = New System.Drawing.Point(133, 118)
        Me.P_DIV.Name = "P_DIV"
        Me.P_DIV.Size = New System.Drawing.Size(126, 20)
        Me.P_DIV.TabIndex = 10
        Me.P_DIV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P_NUM
        '
        Me.P_NUM.Location = New System.Drawing.Point(133, 82)
        Me.P_NUM.Name = "P_NUM"
        Me.P_NUM.Size = New System.Drawing.Size(126, 20)
        Me.P_NUM.TabIndex = 9
        Me.P_NUM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(246, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Conversion Factor =      _____________________"
        '
        'Axis_Pulse_and_Dir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(406, 233)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MB_APPLY)
        Me.Name = "Axis_Pulse_and_Dir"
        Me.Text = "Axis_Pulse_and_Dir"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.P_DIV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MB_APPLY As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents M_ENABLE As System.Windows.Forms.CheckBox
    Friend WithEvents M_POLARITY As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents P_DIV As System.Windows.Forms.NumericUpDown
    Friend WithEvents P_NUM As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
