<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DriveCommunication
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.M_MODBUS_ERROR = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.M_RS232_ERROR = New System.Windows.Forms.TextBox()
        Me.M_BAUD_RATE = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.M_CAN_RX_ERROR = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.M_CAN_TX_ERROR = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.M_CAN_ERROR_REG = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.m_CAN_NODE_2 = New System.Windows.Forms.NumericUpDown()
        Me.M_CAN_STATUS_REG = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.M_CAN_NODE_1 = New System.Windows.Forms.NumericUpDown()
        Me.M_CAN_BAUD_RATE = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.m_CAN_NODE_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M_CAN_NODE_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(400, 275)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(66, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Apply"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.M_MODBUS_ERROR)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.M_RS232_ERROR)
        Me.GroupBox1.Controls.Add(Me.M_BAUD_RATE)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(454, 113)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RS 232 Config"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(265, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Modbus Error"
        '
        'M_MODBUS_ERROR
        '
        Me.M_MODBUS_ERROR.Enabled = False
        Me.M_MODBUS_ERROR.Location = New System.Drawing.Point(369, 56)
        Me.M_MODBUS_ERROR.Name = "M_MODBUS_ERROR"
        Me.M_MODBUS_ERROR.Size = New System.Drawing.Size(79, 20)
        Me.M_MODBUS_ERROR.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(265, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "RS232 Error"
        '
        'M_RS232_ERROR
        '
        Me.M_RS232_ERROR.Enabled = False
        Me.M_RS232_ERROR.Location = New System.Drawing.Point(369, 30)
        Me.M_RS232_ERROR.Name = "M_RS232_ERROR"
        Me.M_RS232_ERROR.Size = New System.Drawing.Size(79, 20)
        Me.M_RS232_ERROR.TabIndex = 2
        '
        'M_BAUD_RATE
        '
        Me.M_BAUD_RATE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.M_BAUD_RATE.FormattingEnabled = True
        Me.M_BAUD_RATE.Location = New System.Drawing.Point(128, 30)
        Me.M_BAUD_RATE.Name = "M_BAUD_RATE"
        Me.M_BAUD_RATE.Size = New System.Drawing.Size(116, 21)
        Me.M_BAUD_RATE.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Baud Rate [bps]"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.M_CAN_RX_ERROR)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.M_CAN_TX_ERROR)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.M_CAN_ERROR_REG)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.m_CAN_NODE_2)
        Me.GroupBox2.Controls.Add(Me.M_CAN_STATUS_REG)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.M_CAN_NODE_1)
        Me.GroupBox2.Controls.Add(Me.M_CAN_BAUD_RATE)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(454, 138)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CAN Config"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(265, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "CAN RX Error"
        '
        'M_CAN_RX_ERROR
        '
        Me.M_CAN_RX_ERROR.Enabled = False
        Me.M_CAN_RX_ERROR.Location = New System.Drawing.Point(369, 108)
        Me.M_CAN_RX_ERROR.Name = "M_CAN_RX_ERROR"
        Me.M_CAN_RX_ERROR.Size = New System.Drawing.Size(79, 20)
        Me.M_CAN_RX_ERROR.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(265, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "CAN TX Error"
        '
        'M_CAN_TX_ERROR
        '
        Me.M_CAN_TX_ERROR.Enabled = False
        Me.M_CAN_TX_ERROR.Location = New System.Drawing.Point(369, 82)
        Me.M_CAN_TX_ERROR.Name = "M_CAN_TX_ERROR"
        Me.M_CAN_TX_ERROR.Size = New System.Drawing.Size(79, 20)
        Me.M_CAN_TX_ERROR.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(265, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "CAN Error reg."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Node Id Axis #2"
        '
        'M_CAN_ERROR_REG
        '
        Me.M_CAN_ERROR_REG.Enabled = False
        Me.M_CAN_ERROR_REG.Location = New System.Drawing.Point(369, 56)
        Me.M_CAN_ERROR_REG.Name = "M_CAN_ERROR_REG"
        Me.M_CAN_ERROR_REG.Size = New System.Drawing.Size(79, 20)
        Me.M_CAN_ERROR_REG.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(265, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "CAN Status reg."
        '
        'm_CAN_NODE_2
        '
        Me.m_CAN_NODE_2.Location = New System.Drawing.Point(128, 83)
        Me.m_CAN_NODE_2.Name = "m_CAN_NODE_2"
        Me.m_CAN_NODE_2.Size = New System.Drawing.Size(70, 20)
        Me.m_CAN_NODE_2.TabIndex = 4
        '
        'M_CAN_STATUS_REG
        '
        Me.M_CAN_STATUS_REG.Enabled = False
        Me.M_CAN_STATUS_REG.Location = New System.Drawing.Point(369, 30)
        Me.M_CAN_STATUS_REG.Name = "M_CAN_STATUS_REG"
        Me.M_CAN_STATUS_REG.Size = New System.Drawing.Size(79, 20)
        Me.M_CAN_STATUS_REG.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Node Id Axis #1"
        '
        'M_CAN_NODE_1
        '
        Me.M_CAN_NODE_1.Location = New System.Drawing.Point(128, 57)
        Me.M_CAN_NODE_1.Name = "M_CAN_NODE_1"
        Me.M_CAN_NODE_1.Size = New System.Drawing.Size(70, 20)
        Me.M_CAN_NODE_1.TabIndex = 2
        '
        'M_CAN_BAUD_RATE
        '
        Me.M_CAN_BAUD_RATE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.M_CAN_BAUD_RATE.FormattingEnabled = True
        Me.M_CAN_BAUD_RATE.Location = New System.Drawing.Point(128, 30)
        Me.M_CAN_BAUD_RATE.Name = "M_CAN_BAUD_RATE"
        Me.M_CAN_BAUD_RATE.Size = New System.Drawing.Size(116, 21)
        Me.M_CAN_BAUD_RATE.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Baud Rate [Kbit/s]"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(137, 284)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(257, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Attention: Any changes will be applyed at next reboot"
        '
        'DriveCommunication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 320)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "DriveCommunication"
        Me.Text = "DriveCommunication"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.m_CAN_NODE_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M_CAN_NODE_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents M_BAUD_RATE As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents M_CAN_BAUD_RATE As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents m_CAN_NODE_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents M_CAN_NODE_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents M_MODBUS_ERROR As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents M_RS232_ERROR As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents M_CAN_ERROR_REG As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents M_CAN_STATUS_REG As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents M_CAN_TX_ERROR As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents M_CAN_RX_ERROR As System.Windows.Forms.TextBox
End Class
