<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tools_AnalogOffset
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MB_APPLY = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.m_OFFSET = New System.Windows.Forms.NumericUpDown()
        CType(Me.m_OFFSET, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MB_APPLY
        '
        Me.MB_APPLY.Location = New System.Drawing.Point(249, 12)
        Me.MB_APPLY.Name = "MB_APPLY"
        Me.MB_APPLY.Size = New System.Drawing.Size(92, 37)
        Me.MB_APPLY.TabIndex = 2
        Me.MB_APPLY.Text = "Apply"
        Me.MB_APPLY.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Offset [mV]"
        '
        'm_OFFSET
        '
        Me.m_OFFSET.Location = New System.Drawing.Point(123, 22)
        Me.m_OFFSET.Name = "m_OFFSET"
        Me.m_OFFSET.Size = New System.Drawing.Size(102, 20)
        Me.m_OFFSET.TabIndex = 1
        Me.m_OFFSET.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tools_AnalogOffset
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 61)
        Me.Controls.Add(Me.m_OFFSET)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MB_APPLY)
        Me.Name = "Tools_AnalogOffset"
        Me.Text = "Tools_AnalogOffset"
        CType(Me.m_OFFSET, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MB_APPLY As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_OFFSET As System.Windows.Forms.NumericUpDown
End Class
