<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Axis_ConversionFactor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Axis_ConversionFactor))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.P_DIV = New System.Windows.Forms.NumericUpDown()
        Me.P_NUM = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.V_DIV = New System.Windows.Forms.NumericUpDown()
        Me.V_NUM = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.A_DIV = New System.Windows.Forms.NumericUpDown()
        Me.A_NUM = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.MB_APPLY = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.P_DIV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.V_DIV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.A_DIV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(7, 132)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 118)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Position"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.P_DIV)
        Me.GroupBox1.Controls.Add(Me.P_NUM)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(322, 118)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Position"
        '
        'P_DIV
        '
        Me.P_DIV.Location = New System.Drawing.Point(182, 55)
        Me.P_DIV.Name = "P_DIV"
        Me.P_DIV.Size = New System.Drawing.Size(126, 20)
        Me.P_DIV.TabIndex = 3
        Me.P_DIV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'P_NUM
        '
        Me.P_NUM.Location = New System.Drawing.Point(182, 19)
        Me.P_NUM.Name = "P_NUM"
        Me.P_NUM.Size = New System.Drawing.Size(126, 20)
        Me.P_NUM.TabIndex = 2
        Me.P_NUM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(286, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Position Conversion Factor =      _____________________"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.V_DIV)
        Me.GroupBox3.Controls.Add(Me.V_NUM)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 141)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(322, 118)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Velocity"
        '
        'V_DIV
        '
        Me.V_DIV.Location = New System.Drawing.Point(182, 63)
        Me.V_DIV.Name = "V_DIV"
        Me.V_DIV.Size = New System.Drawing.Size(126, 20)
        Me.V_DIV.TabIndex = 7
        Me.V_DIV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'V_NUM
        '
        Me.V_NUM.Location = New System.Drawing.Point(182, 27)
        Me.V_NUM.Name = "V_NUM"
        Me.V_NUM.Size = New System.Drawing.Size(126, 20)
        Me.V_NUM.TabIndex = 6
        Me.V_NUM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(286, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Velocity Conversion Factor =      _____________________"
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(7, 132)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(352, 118)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Position"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.A_DIV)
        Me.GroupBox5.Controls.Add(Me.A_NUM)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 265)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(322, 118)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Acceleration"
        '
        'A_DIV
        '
        Me.A_DIV.Location = New System.Drawing.Point(182, 63)
        Me.A_DIV.Name = "A_DIV"
        Me.A_DIV.Size = New System.Drawing.Size(126, 20)
        Me.A_DIV.TabIndex = 11
        Me.A_DIV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'A_NUM
        '
        Me.A_NUM.Location = New System.Drawing.Point(182, 27)
        Me.A_NUM.Name = "A_NUM"
        Me.A_NUM.Size = New System.Drawing.Size(126, 20)
        Me.A_NUM.TabIndex = 10
        Me.A_NUM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(308, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Acceleration Conversion Factor =      _____________________"
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(7, 132)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(352, 118)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Position"
        '
        'MB_APPLY
        '
        Me.MB_APPLY.Location = New System.Drawing.Point(369, 308)
        Me.MB_APPLY.Name = "MB_APPLY"
        Me.MB_APPLY.Size = New System.Drawing.Size(92, 37)
        Me.MB_APPLY.TabIndex = 12
        Me.MB_APPLY.Text = "Apply"
        Me.MB_APPLY.UseVisualStyleBackColor = True
        '
        'Axis_ConversionFactor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 389)
        Me.Controls.Add(Me.MB_APPLY)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Axis_ConversionFactor"
        Me.Text = "Axis_ConversionFactor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.P_DIV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.V_DIV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.V_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.A_DIV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents MB_APPLY As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents P_DIV As System.Windows.Forms.NumericUpDown
    Friend WithEvents P_NUM As System.Windows.Forms.NumericUpDown
    Friend WithEvents V_DIV As System.Windows.Forms.NumericUpDown
    Friend WithEvents V_NUM As System.Windows.Forms.NumericUpDown
    Friend WithEvents A_DIV As System.Windows.Forms.NumericUpDown
    Friend WithEvents A_NUM As System.Windows.Forms.NumericUpDown
End Class
