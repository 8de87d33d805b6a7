<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IO_Configuration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IO_Configuration))
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.m_polarity_I1 = New System.Windows.Forms.ComboBox
        Me.m_function_I1 = New System.Windows.Forms.ComboBox
        Me.m_function_I2 = New System.Windows.Forms.ComboBox
        Me.m_polarity_I2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.m_function_I3 = New System.Windows.Forms.ComboBox
        Me.m_polarity_I3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.m_function_I4 = New System.Windows.Forms.ComboBox
        Me.m_polarity_I4 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.m_function_I5 = New System.Windows.Forms.ComboBox
        Me.m_polarity_I5 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.m_function_I6 = New System.Windows.Forms.ComboBox
        Me.m_polarity_I6 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.m_function_I7 = New System.Windows.Forms.ComboBox
        Me.m_polarity_I7 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.m_function_I8 = New System.Windows.Forms.ComboBox
        Me.m_polarity_I8 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.m_function_I9 = New System.Windows.Forms.ComboBox
        Me.m_polarity_I9 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.m_function_I10 = New System.Windows.Forms.ComboBox
        Me.m_polarity_I10 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.m_function_O1 = New System.Windows.Forms.ComboBox
        Me.m_polarity_O1 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.m_function_O2 = New System.Windows.Forms.ComboBox
        Me.m_polarity_O2 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.m_function_O3 = New System.Windows.Forms.ComboBox
        Me.m_polarity_O3 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.m_function_O4 = New System.Windows.Forms.ComboBox
        Me.m_polarity_O4 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ILed10 = New System.Windows.Forms.CheckBox
        Me.ILed9 = New System.Windows.Forms.CheckBox
        Me.ILed8 = New System.Windows.Forms.CheckBox
        Me.ILed7 = New System.Windows.Forms.CheckBox
        Me.ILed6 = New System.Windows.Forms.CheckBox
        Me.ILed5 = New System.Windows.Forms.CheckBox
        Me.ILed4 = New System.Windows.Forms.CheckBox
        Me.ILed3 = New System.Windows.Forms.CheckBox
        Me.ILed2 = New System.Windows.Forms.CheckBox
        Me.ILed1 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.OLed4 = New System.Windows.Forms.CheckBox
        Me.OLed3 = New System.Windows.Forms.CheckBox
        Me.Switch4 = New System.Windows.Forms.CheckBox
        Me.Switch3 = New System.Windows.Forms.CheckBox
        Me.Switch2 = New System.Windows.Forms.CheckBox
        Me.Switch1 = New System.Windows.Forms.CheckBox
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OLed2 = New System.Windows.Forms.CheckBox
        Me.OLed1 = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(524, 340)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Input  1"
        '
        'm_polarity_I1
        '
        Me.m_polarity_I1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I1.FormattingEnabled = True
        Me.m_polarity_I1.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I1.Location = New System.Drawing.Point(107, 34)
        Me.m_polarity_I1.Name = "m_polarity_I1"
        Me.m_polarity_I1.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I1.TabIndex = 2
        '
        'm_function_I1
        '
        Me.m_function_I1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I1.FormattingEnabled = True
        Me.m_function_I1.Location = New System.Drawing.Point(176, 22)
        Me.m_function_I1.Name = "m_function_I1"
        Me.m_function_I1.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I1.TabIndex = 3
        '
        'm_function_I2
        '
        Me.m_function_I2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I2.FormattingEnabled = True
        Me.m_function_I2.Location = New System.Drawing.Point(176, 49)
        Me.m_function_I2.Name = "m_function_I2"
        Me.m_function_I2.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I2.TabIndex = 6
        '
        'm_polarity_I2
        '
        Me.m_polarity_I2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I2.FormattingEnabled = True
        Me.m_polarity_I2.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I2.Location = New System.Drawing.Point(107, 61)
        Me.m_polarity_I2.Name = "m_polarity_I2"
        Me.m_polarity_I2.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I2.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Input  2"
        '
        'm_function_I3
        '
        Me.m_function_I3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I3.FormattingEnabled = True
        Me.m_function_I3.Location = New System.Drawing.Point(176, 76)
        Me.m_function_I3.Name = "m_function_I3"
        Me.m_function_I3.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I3.TabIndex = 9
        '
        'm_polarity_I3
        '
        Me.m_polarity_I3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I3.FormattingEnabled = True
        Me.m_polarity_I3.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I3.Location = New System.Drawing.Point(107, 88)
        Me.m_polarity_I3.Name = "m_polarity_I3"
        Me.m_polarity_I3.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I3.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Input  3"
        '
        'm_function_I4
        '
        Me.m_function_I4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I4.FormattingEnabled = True
        Me.m_function_I4.Location = New System.Drawing.Point(176, 103)
        Me.m_function_I4.Name = "m_function_I4"
        Me.m_function_I4.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I4.TabIndex = 12
        '
        'm_polarity_I4
        '
        Me.m_polarity_I4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I4.FormattingEnabled = True
        Me.m_polarity_I4.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I4.Location = New System.Drawing.Point(107, 115)
        Me.m_polarity_I4.Name = "m_polarity_I4"
        Me.m_polarity_I4.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I4.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(42, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Input  4"
        '
        'm_function_I5
        '
        Me.m_function_I5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I5.FormattingEnabled = True
        Me.m_function_I5.Location = New System.Drawing.Point(176, 130)
        Me.m_function_I5.Name = "m_function_I5"
        Me.m_function_I5.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I5.TabIndex = 15
        '
        'm_polarity_I5
        '
        Me.m_polarity_I5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I5.FormattingEnabled = True
        Me.m_polarity_I5.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I5.Location = New System.Drawing.Point(107, 142)
        Me.m_polarity_I5.Name = "m_polarity_I5"
        Me.m_polarity_I5.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I5.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(42, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Input  5"
        '
        'm_function_I6
        '
        Me.m_function_I6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I6.FormattingEnabled = True
        Me.m_function_I6.Location = New System.Drawing.Point(176, 157)
        Me.m_function_I6.Name = "m_function_I6"
        Me.m_function_I6.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I6.TabIndex = 18
        '
        'm_polarity_I6
        '
        Me.m_polarity_I6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I6.FormattingEnabled = True
        Me.m_polarity_I6.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I6.Location = New System.Drawing.Point(107, 169)
        Me.m_polarity_I6.Name = "m_polarity_I6"
        Me.m_polarity_I6.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I6.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(42, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Input  6"
        '
        'm_function_I7
        '
        Me.m_function_I7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I7.FormattingEnabled = True
        Me.m_function_I7.Location = New System.Drawing.Point(176, 184)
        Me.m_function_I7.Name = "m_function_I7"
        Me.m_function_I7.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I7.TabIndex = 21
        '
        'm_polarity_I7
        '
        Me.m_polarity_I7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I7.FormattingEnabled = True
        Me.m_polarity_I7.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I7.Location = New System.Drawing.Point(107, 196)
        Me.m_polarity_I7.Name = "m_polarity_I7"
        Me.m_polarity_I7.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I7.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(42, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Input  7"
        '
        'm_function_I8
        '
        Me.m_function_I8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I8.FormattingEnabled = True
        Me.m_function_I8.Location = New System.Drawing.Point(176, 211)
        Me.m_function_I8.Name = "m_function_I8"
        Me.m_function_I8.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I8.TabIndex = 24
        '
        'm_polarity_I8
        '
        Me.m_polarity_I8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I8.FormattingEnabled = True
        Me.m_polarity_I8.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I8.Location = New System.Drawing.Point(107, 223)
        Me.m_polarity_I8.Name = "m_polarity_I8"
        Me.m_polarity_I8.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I8.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(42, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Input  8"
        '
        'm_function_I9
        '
        Me.m_function_I9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I9.FormattingEnabled = True
        Me.m_function_I9.Location = New System.Drawing.Point(176, 238)
        Me.m_function_I9.Name = "m_function_I9"
        Me.m_function_I9.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I9.TabIndex = 27
        '
        'm_polarity_I9
        '
        Me.m_polarity_I9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I9.FormattingEnabled = True
        Me.m_polarity_I9.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I9.Location = New System.Drawing.Point(107, 250)
        Me.m_polarity_I9.Name = "m_polarity_I9"
        Me.m_polarity_I9.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I9.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(42, 253)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Input  9"
        '
        'm_function_I10
        '
        Me.m_function_I10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_I10.FormattingEnabled = True
        Me.m_function_I10.Location = New System.Drawing.Point(176, 265)
        Me.m_function_I10.Name = "m_function_I10"
        Me.m_function_I10.Size = New System.Drawing.Size(163, 21)
        Me.m_function_I10.TabIndex = 30
        '
        'm_polarity_I10
        '
        Me.m_polarity_I10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_I10.FormattingEnabled = True
        Me.m_polarity_I10.Items.AddRange(New Object() {"Low", "High"})
        Me.m_polarity_I10.Location = New System.Drawing.Point(107, 277)
        Me.m_polarity_I10.Name = "m_polarity_I10"
        Me.m_polarity_I10.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_I10.TabIndex = 29
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(42, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Input 10"
        '
        'm_function_O1
        '
        Me.m_function_O1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_O1.FormattingEnabled = True
        Me.m_function_O1.Location = New System.Drawing.Point(114, 52)
        Me.m_function_O1.Name = "m_function_O1"
        Me.m_function_O1.Size = New System.Drawing.Size(160, 21)
        Me.m_function_O1.TabIndex = 33
        '
        'm_polarity_O1
        '
        Me.m_polarity_O1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_O1.FormattingEnabled = True
        Me.m_polarity_O1.Items.AddRange(New Object() {"High", "Low"})
        Me.m_polarity_O1.Location = New System.Drawing.Point(114, 25)
        Me.m_polarity_O1.Name = "m_polarity_O1"
        Me.m_polarity_O1.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_O1.TabIndex = 32
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(43, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Output  1"
        '
        'm_function_O2
        '
        Me.m_function_O2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_O2.FormattingEnabled = True
        Me.m_function_O2.Location = New System.Drawing.Point(114, 122)
        Me.m_function_O2.Name = "m_function_O2"
        Me.m_function_O2.Size = New System.Drawing.Size(160, 21)
        Me.m_function_O2.TabIndex = 36
        '
        'm_polarity_O2
        '
        Me.m_polarity_O2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_O2.FormattingEnabled = True
        Me.m_polarity_O2.Items.AddRange(New Object() {"High", "Low"})
        Me.m_polarity_O2.Location = New System.Drawing.Point(114, 95)
        Me.m_polarity_O2.Name = "m_polarity_O2"
        Me.m_polarity_O2.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_O2.TabIndex = 35
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(43, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Output  2"
        '
        'm_function_O3
        '
        Me.m_function_O3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_O3.FormattingEnabled = True
        Me.m_function_O3.Location = New System.Drawing.Point(114, 190)
        Me.m_function_O3.Name = "m_function_O3"
        Me.m_function_O3.Size = New System.Drawing.Size(160, 21)
        Me.m_function_O3.TabIndex = 39
        '
        'm_polarity_O3
        '
        Me.m_polarity_O3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_O3.FormattingEnabled = True
        Me.m_polarity_O3.Items.AddRange(New Object() {"High", "Low"})
        Me.m_polarity_O3.Location = New System.Drawing.Point(114, 163)
        Me.m_polarity_O3.Name = "m_polarity_O3"
        Me.m_polarity_O3.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_O3.TabIndex = 38
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(43, 171)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Output  3"
        '
        'm_function_O4
        '
        Me.m_function_O4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_function_O4.FormattingEnabled = True
        Me.m_function_O4.Location = New System.Drawing.Point(114, 265)
        Me.m_function_O4.Name = "m_function_O4"
        Me.m_function_O4.Size = New System.Drawing.Size(160, 21)
        Me.m_function_O4.TabIndex = 42
        '
        'm_polarity_O4
        '
        Me.m_polarity_O4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_polarity_O4.FormattingEnabled = True
        Me.m_polarity_O4.Items.AddRange(New Object() {"High", "Low"})
        Me.m_polarity_O4.Location = New System.Drawing.Point(114, 238)
        Me.m_polarity_O4.Name = "m_polarity_O4"
        Me.m_polarity_O4.Size = New System.Drawing.Size(75, 21)
        Me.m_polarity_O4.TabIndex = 41
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(43, 241)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 13)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "Output  4"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ILed10)
        Me.GroupBox1.Controls.Add(Me.ILed9)
        Me.GroupBox1.Controls.Add(Me.ILed8)
        Me.GroupBox1.Controls.Add(Me.ILed7)
        Me.GroupBox1.Controls.Add(Me.ILed6)
        Me.GroupBox1.Controls.Add(Me.ILed5)
        Me.GroupBox1.Controls.Add(Me.ILed4)
        Me.GroupBox1.Controls.Add(Me.ILed3)
        Me.GroupBox1.Controls.Add(Me.ILed2)
        Me.GroupBox1.Controls.Add(Me.ILed1)
        Me.GroupBox1.Controls.Add(Me.m_function_I1)
        Me.GroupBox1.Controls.Add(Me.m_function_I2)
        Me.GroupBox1.Controls.Add(Me.m_function_I3)
        Me.GroupBox1.Controls.Add(Me.m_function_I4)
        Me.GroupBox1.Controls.Add(Me.m_function_I5)
        Me.GroupBox1.Controls.Add(Me.m_function_I6)
        Me.GroupBox1.Controls.Add(Me.m_function_I7)
        Me.GroupBox1.Controls.Add(Me.m_function_I8)
        Me.GroupBox1.Controls.Add(Me.m_function_I9)
        Me.GroupBox1.Controls.Add(Me.m_function_I10)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(359, 306)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Digital Inputs"
        '
        'ILed10
        '
        Me.ILed10.AutoSize = True
        Me.ILed10.Location = New System.Drawing.Point(9, 268)
        Me.ILed10.Name = "ILed10"
        Me.ILed10.Size = New System.Drawing.Size(15, 14)
        Me.ILed10.TabIndex = 81
        Me.ILed10.UseVisualStyleBackColor = True
        '
        'ILed9
        '
        Me.ILed9.AutoSize = True
        Me.ILed9.Location = New System.Drawing.Point(9, 241)
        Me.ILed9.Name = "ILed9"
        Me.ILed9.Size = New System.Drawing.Size(15, 14)
        Me.ILed9.TabIndex = 80
        Me.ILed9.UseVisualStyleBackColor = True
        '
        'ILed8
        '
        Me.ILed8.AutoSize = True
        Me.ILed8.Location = New System.Drawing.Point(9, 214)
        Me.ILed8.Name = "ILed8"
        Me.ILed8.Size = New System.Drawing.Size(15, 14)
        Me.ILed8.TabIndex = 79
        Me.ILed8.UseVisualStyleBackColor = True
        '
        'ILed7
        '
        Me.ILed7.AutoSize = True
        Me.ILed7.Location = New System.Drawing.Point(9, 187)
        Me.ILed7.Name = "ILed7"
        Me.ILed7.Size = New System.Drawing.Size(15, 14)
        Me.ILed7.TabIndex = 78
        Me.ILed7.UseVisualStyleBackColor = True
        '
        'ILed6
        '
        Me.ILed6.AutoSize = True
        Me.ILed6.Location = New System.Drawing.Point(9, 160)
        Me.ILed6.Name = "ILed6"
        Me.ILed6.Size = New System.Drawing.Size(15, 14)
        Me.ILed6.TabIndex = 77
        Me.ILed6.UseVisualStyleBackColor = True
        '
        'ILed5
        '
        Me.ILed5.AutoSize = True
        Me.ILed5.Location = New System.Drawing.Point(9, 133)
        Me.ILed5.Name = "ILed5"
        Me.ILed5.Size = New System.Drawing.Size(15, 14)
        Me.ILed5.TabIndex = 76
        Me.ILed5.UseVisualStyleBackColor = True
        '
        'ILed4
        '
        Me.ILed4.AutoSize = True
        Me.ILed4.Location = New System.Drawing.Point(9, 106)
        Me.ILed4.Name = "ILed4"
        Me.ILed4.Size = New System.Drawing.Size(15, 14)
        Me.ILed4.TabIndex = 75
        Me.ILed4.UseVisualStyleBackColor = True
        '
        'ILed3
        '
        Me.ILed3.AutoSize = True
        Me.ILed3.Location = New System.Drawing.Point(9, 79)
        Me.ILed3.Name = "ILed3"
        Me.ILed3.Size = New System.Drawing.Size(15, 14)
        Me.ILed3.TabIndex = 74
        Me.ILed3.UseVisualStyleBackColor = True
        '
        'ILed2
        '
        Me.ILed2.AutoSize = True
        Me.ILed2.Location = New System.Drawing.Point(9, 51)
        Me.ILed2.Name = "ILed2"
        Me.ILed2.Size = New System.Drawing.Size(15, 14)
        Me.ILed2.TabIndex = 73
        Me.ILed2.UseVisualStyleBackColor = True
        '
        'ILed1
        '
        Me.ILed1.AutoSize = True
        Me.ILed1.Location = New System.Drawing.Point(9, 24)
        Me.ILed1.Name = "ILed1"
        Me.ILed1.Size = New System.Drawing.Size(15, 14)
        Me.ILed1.TabIndex = 72
        Me.ILed1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.OLed1)
        Me.GroupBox2.Controls.Add(Me.OLed2)
        Me.GroupBox2.Controls.Add(Me.OLed4)
        Me.GroupBox2.Controls.Add(Me.OLed3)
        Me.GroupBox2.Controls.Add(Me.Switch4)
        Me.GroupBox2.Controls.Add(Me.Switch3)
        Me.GroupBox2.Controls.Add(Me.Switch2)
        Me.GroupBox2.Controls.Add(Me.Switch1)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.m_polarity_O1)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.m_polarity_O2)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.m_polarity_O3)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.m_polarity_O4)
        Me.GroupBox2.Controls.Add(Me.m_function_O4)
        Me.GroupBox2.Controls.Add(Me.m_function_O1)
        Me.GroupBox2.Controls.Add(Me.m_function_O2)
        Me.GroupBox2.Controls.Add(Me.m_function_O3)
        Me.GroupBox2.Location = New System.Drawing.Point(377, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(369, 306)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Digital Outputs"
        '
        'OLed4
        '
        Me.OLed4.AutoSize = True
        Me.OLed4.Location = New System.Drawing.Point(46, 268)
        Me.OLed4.Name = "OLed4"
        Me.OLed4.Size = New System.Drawing.Size(15, 14)
        Me.OLed4.TabIndex = 71
        Me.OLed4.UseVisualStyleBackColor = True
        '
        'OLed3
        '
        Me.OLed3.AutoSize = True
        Me.OLed3.Location = New System.Drawing.Point(46, 193)
        Me.OLed3.Name = "OLed3"
        Me.OLed3.Size = New System.Drawing.Size(15, 14)
        Me.OLed3.TabIndex = 70
        Me.OLed3.UseVisualStyleBackColor = True
        '
        'Switch4
        '
        Me.Switch4.AutoSize = True
        Me.Switch4.Location = New System.Drawing.Point(320, 268)
        Me.Switch4.Name = "Switch4"
        Me.Switch4.Size = New System.Drawing.Size(15, 14)
        Me.Switch4.TabIndex = 67
        Me.Switch4.UseVisualStyleBackColor = True
        '
        'Switch3
        '
        Me.Switch3.AutoSize = True
        Me.Switch3.Location = New System.Drawing.Point(320, 192)
        Me.Switch3.Name = "Switch3"
        Me.Switch3.Size = New System.Drawing.Size(15, 14)
        Me.Switch3.TabIndex = 66
        Me.Switch3.UseVisualStyleBackColor = True
        '
        'Switch2
        '
        Me.Switch2.AutoSize = True
        Me.Switch2.Location = New System.Drawing.Point(320, 124)
        Me.Switch2.Name = "Switch2"
        Me.Switch2.Size = New System.Drawing.Size(15, 14)
        Me.Switch2.TabIndex = 65
        Me.Switch2.UseVisualStyleBackColor = True
        '
        'Switch1
        '
        Me.Switch1.AutoSize = True
        Me.Switch1.Location = New System.Drawing.Point(320, 52)
        Me.Switch1.Name = "Switch1"
        Me.Switch1.Size = New System.Drawing.Size(15, 14)
        Me.Switch1.TabIndex = 64
        Me.Switch1.UseVisualStyleBackColor = True
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 300
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(590, 340)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 23)
        Me.Button1.TabIndex = 45
        Me.Button1.Text = "Apply"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(670, 340)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'OLed2
        '
        Me.OLed2.AutoSize = True
        Me.OLed2.Location = New System.Drawing.Point(46, 125)
        Me.OLed2.Name = "OLed2"
        Me.OLed2.Size = New System.Drawing.Size(15, 14)
        Me.OLed2.TabIndex = 72
        Me.OLed2.UseVisualStyleBackColor = True
        '
        'OLed1
        '
        Me.OLed1.AutoSize = True
        Me.OLed1.Location = New System.Drawing.Point(46, 55)
        Me.OLed1.Name = "OLed1"
        Me.OLed1.Size = New System.Drawing.Size(15, 14)
        Me.OLed1.TabIndex = 73
        Me.OLed1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(295, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 13)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "Set Output"
        '
        'IO_Configuration
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(758, 378)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.m_polarity_I10)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.m_polarity_I9)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.m_polarity_I8)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.m_polarity_I7)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.m_polarity_I6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.m_polarity_I5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.m_polarity_I4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.m_polarity_I3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.m_polarity_I2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.m_polarity_I1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IO_Configuration"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Digital I/O Configuration"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_polarity_I1 As System.Windows.Forms.ComboBox
    Friend WithEvents m_function_I1 As System.Windows.Forms.ComboBox
    Friend WithEvents m_function_I2 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_I2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents m_function_I3 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_I3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents m_function_I4 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_I4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents m_function_I5 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_I5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents m_function_I6 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_I6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents m_function_I7 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_I7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents m_function_I8 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_I8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents m_function_I9 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_I9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents m_function_I10 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_I10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents m_function_O1 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_O1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents m_function_O2 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_O2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents m_function_O3 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_O3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents m_function_O4 As System.Windows.Forms.ComboBox
    Friend WithEvents m_polarity_O4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Switch4 As System.Windows.Forms.CheckBox
    Friend WithEvents Switch3 As System.Windows.Forms.CheckBox
    Friend WithEvents Switch2 As System.Windows.Forms.CheckBox
    Friend WithEvents Switch1 As System.Windows.Forms.CheckBox
    Friend WithEvents OLed4 As System.Windows.Forms.CheckBox
    Friend WithEvents OLed3 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed8 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed7 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed6 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed5 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed4 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed3 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed2 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed1 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed10 As System.Windows.Forms.CheckBox
    Friend WithEvents ILed9 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents OLed1 As System.Windows.Forms.CheckBox
    Friend WithEvents OLed2 As System.Windows.Forms.CheckBox

End Class
