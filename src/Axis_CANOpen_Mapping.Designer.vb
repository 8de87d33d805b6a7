<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Axis_CANOpen_Mapping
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.B_RPDO2_REMOVE = New System.Windows.Forms.Button
        Me.B_RPDO2_ADD = New System.Windows.Forms.Button
        Me.m_RPDO2_List = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.m_RPDO2_TT = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.m_RPDO2_COBID = New System.Windows.Forms.NumericUpDown
        Me.m_RPDO2_ENABLE = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.B_RPDO1_REMOVE = New System.Windows.Forms.Button
        Me.B_RPDO1_ADD = New System.Windows.Forms.Button
        Me.m_RPDO1_List = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.m_RPDO1_TT = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.m_RPDO1_COBID = New System.Windows.Forms.NumericUpDown
        Me.m_RPDO1_ENABLE = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.m_TPDO2_Event = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.B_TPDO2_REMOVE = New System.Windows.Forms.Button
        Me.B_TPDO2_ADD = New System.Windows.Forms.Button
        Me.m_TPDO2_List = New System.Windows.Forms.ListBox
        Me.m_TPDO2_Inhibit = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.m_TPDO2_TT = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.m_TPDO2_COBID = New System.Windows.Forms.NumericUpDown
        Me.m_TPDO2_ENABLE = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.m_TPDO1_Event = New System.Windows.Forms.NumericUpDown
        Me.B_TPDO1_REMOVE = New System.Windows.Forms.Button
        Me.B_TPDO1_ADD = New System.Windows.Forms.Button
        Me.m_TPDO1_List = New System.Windows.Forms.ListBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.m_TPDO1_Inhibit = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.m_TPDO1_TT = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.m_TPDO1_COBID = New System.Windows.Forms.NumericUpDown
        Me.m_TPDO1_ENABLE = New System.Windows.Forms.CheckBox
        Me.B_RESET = New System.Windows.Forms.Button
        Me.B_APPLY = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        DirectCast(Me.m_RPDO2_TT, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.m_RPDO2_COBID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        DirectCast(Me.m_RPDO1_TT, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.m_RPDO1_COBID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        DirectCast(Me.m_TPDO2_Event, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.m_TPDO2_Inhibit, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.m_TPDO2_TT, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.m_TPDO2_COBID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        DirectCast(Me.m_TPDO1_Event, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.m_TPDO1_Inhibit, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.m_TPDO1_TT, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.m_TPDO1_COBID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(530, 355)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(522, 329)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "RPDO Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.B_RPDO2_REMOVE)
        Me.GroupBox2.Controls.Add(Me.B_RPDO2_ADD)
        Me.GroupBox2.Controls.Add(Me.m_RPDO2_List)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.m_RPDO2_TT)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.m_RPDO2_COBID)
        Me.GroupBox2.Controls.Add(Me.m_RPDO2_ENABLE)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 164)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(499, 152)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "RPDO 2"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(211, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(152, 13)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Index        Sub-Index         Size"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(114, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "0x"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(114, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "0x"
        '
        'B_RPDO2_REMOVE
        '
        Me.B_RPDO2_REMOVE.Location = New System.Drawing.Point(422, 72)
        Me.B_RPDO2_REMOVE.Name = "B_RPDO2_REMOVE"
        Me.B_RPDO2_REMOVE.Size = New System.Drawing.Size(61, 21)
        Me.B_RPDO2_REMOVE.TabIndex = 13
        Me.B_RPDO2_REMOVE.Text = "Remove"
        Me.B_RPDO2_REMOVE.UseVisualStyleBackColor = True
        '
        'B_RPDO2_ADD
        '
        Me.B_RPDO2_ADD.Location = New System.Drawing.Point(422, 45)
        Me.B_RPDO2_ADD.Name = "B_RPDO2_ADD"
        Me.B_RPDO2_ADD.Size = New System.Drawing.Size(61, 21)
        Me.B_RPDO2_ADD.TabIndex = 12
        Me.B_RPDO2_ADD.Text = "Add"
        Me.B_RPDO2_ADD.UseVisualStyleBackColor = True
        '
        'm_RPDO2_List
        '
        Me.m_RPDO2_List.FormattingEnabled = True
        Me.m_RPDO2_List.Location = New System.Drawing.Point(214, 43)
        Me.m_RPDO2_List.Name = "m_RPDO2_List"
        Me.m_RPDO2_List.Size = New System.Drawing.Size(198, 95)
        Me.m_RPDO2_List.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Trasmission Type"
        '
        'm_RPDO2_TT
        '
        Me.m_RPDO2_TT.Hexadecimal = True
        Me.m_RPDO2_TT.Location = New System.Drawing.Point(134, 69)
        Me.m_RPDO2_TT.Name = "m_RPDO2_TT"
        Me.m_RPDO2_TT.Size = New System.Drawing.Size(64, 20)
        Me.m_RPDO2_TT.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "COB-ID"
        '
        'm_RPDO2_COBID
        '
        Me.m_RPDO2_COBID.Hexadecimal = True
        Me.m_RPDO2_COBID.Location = New System.Drawing.Point(134, 43)
        Me.m_RPDO2_COBID.Name = "m_RPDO2_COBID"
        Me.m_RPDO2_COBID.Size = New System.Drawing.Size(64, 20)
        Me.m_RPDO2_COBID.TabIndex = 1
        '
        'm_RPDO2_ENABLE
        '
        Me.m_RPDO2_ENABLE.AutoSize = True
        Me.m_RPDO2_ENABLE.Location = New System.Drawing.Point(22, 19)
        Me.m_RPDO2_ENABLE.Name = "m_RPDO2_ENABLE"
        Me.m_RPDO2_ENABLE.Size = New System.Drawing.Size(59, 17)
        Me.m_RPDO2_ENABLE.TabIndex = 0
        Me.m_RPDO2_ENABLE.Text = "Enable"
        Me.m_RPDO2_ENABLE.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.B_RPDO1_REMOVE)
        Me.GroupBox1.Controls.Add(Me.B_RPDO1_ADD)
        Me.GroupBox1.Controls.Add(Me.m_RPDO1_List)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.m_RPDO1_TT)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.m_RPDO1_COBID)
        Me.GroupBox1.Controls.Add(Me.m_RPDO1_ENABLE)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(499, 152)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RPDO 1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(211, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(152, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Index        Sub-Index         Size"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(114, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "0x"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(114, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "0x"
        '
        'B_RPDO1_REMOVE
        '
        Me.B_RPDO1_REMOVE.Location = New System.Drawing.Point(422, 72)
        Me.B_RPDO1_REMOVE.Name = "B_RPDO1_REMOVE"
        Me.B_RPDO1_REMOVE.Size = New System.Drawing.Size(61, 21)
        Me.B_RPDO1_REMOVE.TabIndex = 13
        Me.B_RPDO1_REMOVE.Text = "Remove"
        Me.B_RPDO1_REMOVE.UseVisualStyleBackColor = True
        '
        'B_RPDO1_ADD
        '
        Me.B_RPDO1_ADD.Location = New System.Drawing.Point(422, 45)
        Me.B_RPDO1_ADD.Name = "B_RPDO1_ADD"
        Me.B_RPDO1_ADD.Size = New System.Drawing.Size(61, 21)
        Me.B_RPDO1_ADD.TabIndex = 12
        Me.B_RPDO1_ADD.Text = "Add"
        Me.B_RPDO1_ADD.UseVisualStyleBackColor = True
        '
        'm_RPDO1_List
        '
        Me.m_RPDO1_List.FormattingEnabled = True
        Me.m_RPDO1_List.Location = New System.Drawing.Point(214, 43)
        Me.m_RPDO1_List.Name = "m_RPDO1_List"
        Me.m_RPDO1_List.Size = New System.Drawing.Size(198, 95)
        Me.m_RPDO1_List.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Trasmission Type"
        '
        'm_RPDO1_TT
        '
        Me.m_RPDO1_TT.Hexadecimal = True
        Me.m_RPDO1_TT.Location = New System.Drawing.Point(134, 69)
        Me.m_RPDO1_TT.Name = "m_RPDO1_TT"
        Me.m_RPDO1_TT.Size = New System.Drawing.Size(64, 20)
        Me.m_RPDO1_TT.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "COB-ID"
        '
        'm_RPDO1_COBID
        '
        Me.m_RPDO1_COBID.Hexadecimal = True
        Me.m_RPDO1_COBID.Location = New System.Drawing.Point(134, 43)
        Me.m_RPDO1_COBID.Name = "m_RPDO1_COBID"
        Me.m_RPDO1_COBID.Size = New System.Drawing.Size(64, 20)
        Me.m_RPDO1_COBID.TabIndex = 1
        '
        'm_RPDO1_ENABLE
        '
        Me.m_RPDO1_ENABLE.AutoSize = True
        Me.m_RPDO1_ENABLE.Location = New System.Drawing.Point(22, 19)
        Me.m_RPDO1_ENABLE.Name = "m_RPDO1_ENABLE"
        Me.m_RPDO1_ENABLE.Size = New System.Drawing.Size(59, 17)
        Me.m_RPDO1_ENABLE.TabIndex = 0
        Me.m_RPDO1_ENABLE.Text = "Enable"
        Me.m_RPDO1_ENABLE.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(522, 329)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TPDO Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.m_TPDO2_Event)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.B_TPDO2_REMOVE)
        Me.GroupBox3.Controls.Add(Me.B_TPDO2_ADD)
        Me.GroupBox3.Controls.Add(Me.m_TPDO2_List)
        Me.GroupBox3.Controls.Add(Me.m_TPDO2_Inhibit)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.m_TPDO2_TT)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.m_TPDO2_COBID)
        Me.GroupBox3.Controls.Add(Me.m_TPDO2_ENABLE)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 164)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(499, 152)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TPDO 2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(211, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(152, 13)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "Index        Sub-Index         Size"
        '
        'm_TPDO2_Event
        '
        Me.m_TPDO2_Event.Location = New System.Drawing.Point(134, 125)
        Me.m_TPDO2_Event.Name = "m_TPDO2_Event"
        Me.m_TPDO2_Event.Size = New System.Drawing.Size(64, 20)
        Me.m_TPDO2_Event.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 125)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Event timer"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(21, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Inhibit time"
        '
        'B_TPDO2_REMOVE
        '
        Me.B_TPDO2_REMOVE.Location = New System.Drawing.Point(422, 72)
        Me.B_TPDO2_REMOVE.Name = "B_TPDO2_REMOVE"
        Me.B_TPDO2_REMOVE.Size = New System.Drawing.Size(61, 21)
        Me.B_TPDO2_REMOVE.TabIndex = 13
        Me.B_TPDO2_REMOVE.Text = "Remove"
        Me.B_TPDO2_REMOVE.UseVisualStyleBackColor = True
        '
        'B_TPDO2_ADD
        '
        Me.B_TPDO2_ADD.Location = New System.Drawing.Point(422, 45)
        Me.B_TPDO2_ADD.Name = "B_TPDO2_ADD"
        Me.B_TPDO2_ADD.Size = New System.Drawing.Size(61, 21)
        Me.B_TPDO2_ADD.TabIndex = 12
        Me.B_TPDO2_ADD.Text = "Add"
        Me.B_TPDO2_ADD.UseVisualStyleBackColor = True
        '
        'm_TPDO2_List
        '
        Me.m_TPDO2_List.FormattingEnabled = True
        Me.m_TPDO2_List.Location = New System.Drawing.Point(214, 43)
        Me.m_TPDO2_List.Name = "m_TPDO2_List"
        Me.m_TPDO2_List.Size = New System.Drawing.Size(198, 95)
        Me.m_TPDO2_List.TabIndex = 11
        '
        'm_TPDO2_Inhibit
        '
        Me.m_TPDO2_Inhibit.Location = New System.Drawing.Point(134, 95)
        Me.m_TPDO2_Inhibit.Name = "m_TPDO2_Inhibit"
        Me.m_TPDO2_Inhibit.Size = New System.Drawing.Size(64, 20)
        Me.m_TPDO2_Inhibit.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(19, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Trasmission Type"
        '
        'm_TPDO2_TT
        '
        Me.m_TPDO2_TT.Hexadecimal = True
        Me.m_TPDO2_TT.Location = New System.Drawing.Point(134, 69)
        Me.m_TPDO2_TT.Name = "m_TPDO2_TT"
        Me.m_TPDO2_TT.Size = New System.Drawing.Size(64, 20)
        Me.m_TPDO2_TT.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "COB-ID"
        '
        'm_TPDO2_COBID
        '
        Me.m_TPDO2_COBID.Hexadecimal = True
        Me.m_TPDO2_COBID.Location = New System.Drawing.Point(134, 43)
        Me.m_TPDO2_COBID.Name = "m_TPDO2_COBID"
        Me.m_TPDO2_COBID.Size = New System.Drawing.Size(64, 20)
        Me.m_TPDO2_COBID.TabIndex = 1
        '
        'm_TPDO2_ENABLE
        '
        Me.m_TPDO2_ENABLE.AutoSize = True
        Me.m_TPDO2_ENABLE.Location = New System.Drawing.Point(22, 19)
        Me.m_TPDO2_ENABLE.Name = "m_TPDO2_ENABLE"
        Me.m_TPDO2_ENABLE.Size = New System.Drawing.Size(59, 17)
        Me.m_TPDO2_ENABLE.TabIndex = 0
        Me.m_TPDO2_ENABLE.Text = "Enable"
        Me.m_TPDO2_ENABLE.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.m_TPDO1_Event)
        Me.GroupBox4.Controls.Add(Me.B_TPDO1_REMOVE)
        Me.GroupBox4.Controls.Add(Me.B_TPDO1_ADD)
        Me.GroupBox4.Controls.Add(Me.m_TPDO1_List)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.m_TPDO1_Inhibit)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.m_TPDO1_TT)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.m_TPDO1_COBID)
        Me.GroupBox4.Controls.Add(Me.m_TPDO1_ENABLE)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(499, 152)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "TPDO 1"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(211, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(152, 13)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "Index        Sub-Index         Size"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 123)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Event timer"
        '
        'm_TPDO1_Event
        '
        Me.m_TPDO1_Event.Location = New System.Drawing.Point(134, 121)
        Me.m_TPDO1_Event.Name = "m_TPDO1_Event"
        Me.m_TPDO1_Event.Size = New System.Drawing.Size(64, 20)
        Me.m_TPDO1_Event.TabIndex = 14
        '
        'B_TPDO1_REMOVE
        '
        Me.B_TPDO1_REMOVE.Location = New System.Drawing.Point(422, 72)
        Me.B_TPDO1_REMOVE.Name = "B_TPDO1_REMOVE"
        Me.B_TPDO1_REMOVE.Size = New System.Drawing.Size(61, 21)
        Me.B_TPDO1_REMOVE.TabIndex = 13
        Me.B_TPDO1_REMOVE.Text = "Remove"
        Me.B_TPDO1_REMOVE.UseVisualStyleBackColor = True
        '
        'B_TPDO1_ADD
        '
        Me.B_TPDO1_ADD.Location = New System.Drawing.Point(422, 45)
        Me.B_TPDO1_ADD.Name = "B_TPDO1_ADD"
        Me.B_TPDO1_ADD.Size = New System.Drawing.Size(61, 21)
        Me.B_TPDO1_ADD.TabIndex = 12
        Me.B_TPDO1_ADD.Text = "Add"
        Me.B_TPDO1_ADD.UseVisualStyleBackColor = True
        '
        'm_TPDO1_List
        '
        Me.m_TPDO1_List.FormattingEnabled = True
        Me.m_TPDO1_List.Location = New System.Drawing.Point(214, 43)
        Me.m_TPDO1_List.Name = "m_TPDO1_List"
        Me.m_TPDO1_List.Size = New System.Drawing.Size(198, 95)
        Me.m_TPDO1_List.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(19, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Inhibit time"
        '
        'm_TPDO1_Inhibit
        '
        Me.m_TPDO1_Inhibit.Location = New System.Drawing.Point(134, 95)
        Me.m_TPDO1_Inhibit.Name = "m_TPDO1_Inhibit"
        Me.m_TPDO1_Inhibit.Size = New System.Drawing.Size(64, 20)
        Me.m_TPDO1_Inhibit.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Trasmission Type"
        '
        'm_TPDO1_TT
        '
        Me.m_TPDO1_TT.Hexadecimal = True
        Me.m_TPDO1_TT.Location = New System.Drawing.Point(134, 69)
        Me.m_TPDO1_TT.Name = "m_TPDO1_TT"
        Me.m_TPDO1_TT.Size = New System.Drawing.Size(64, 20)
        Me.m_TPDO1_TT.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(19, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(43, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "COB-ID"
        '
        'm_TPDO1_COBID
        '
        Me.m_TPDO1_COBID.Hexadecimal = True
        Me.m_TPDO1_COBID.Location = New System.Drawing.Point(134, 43)
        Me.m_TPDO1_COBID.Name = "m_TPDO1_COBID"
        Me.m_TPDO1_COBID.Size = New System.Drawing.Size(64, 20)
        Me.m_TPDO1_COBID.TabIndex = 1
        '
        'm_TPDO1_ENABLE
        '
        Me.m_TPDO1_ENABLE.AutoSize = True
        Me.m_TPDO1_ENABLE.Location = New System.Drawing.Point(22, 19)
        Me.m_TPDO1_ENABLE.Name = "m_TPDO1_ENABLE"
        Me.m_TPDO1_ENABLE.Size = New System.Drawing.Size(59, 17)
        Me.m_TPDO1_ENABLE.TabIndex = 0
        Me.m_TPDO1_ENABLE.Text = "Enable"
        Me.m_TPDO1_ENABLE.UseVisualStyleBackColor = True
        '
        'B_RESET
        '
        Me.B_RESET.Location = New System.Drawing.Point(394, 373)
        Me.B_RESET.Name = "B_RESET"
        Me.B_RESET.Size = New System.Drawing.Size(71, 29)
        Me.B_RESET.TabIndex = 3
        Me.B_RESET.Text = "Reset"
        Me.B_RESET.UseVisualStyleBackColor = True
        '
        'B_APPLY
        '
        Me.B_APPLY.Location = New System.Drawing.Point(471, 372)
        Me.B_APPLY.Name = "B_APPLY"
        Me.B_APPLY.Size = New System.Drawing.Size(71, 29)
        Me.B_APPLY.TabIndex = 4
        Me.B_APPLY.Text = "Apply"
        Me.B_APPLY.UseVisualStyleBackColor = True
        '
        'Axis_CANOpen_Mapping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 413)
        Me.Controls.Add(Me.B_APPLY)
        Me.Controls.Add(Me.B_RESET)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Axis_CANOpen_Mapping"
        Me.Text = "Axis_CANOpen_Mapping"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        DirectCast(Me.m_RPDO2_TT, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.m_RPDO2_COBID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        DirectCast(Me.m_RPDO1_TT, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.m_RPDO1_COBID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        DirectCast(Me.m_TPDO2_Event, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.m_TPDO2_Inhibit, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.m_TPDO2_TT, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.m_TPDO2_COBID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        DirectCast(Me.m_TPDO1_Event, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.m_TPDO1_Inhibit, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.m_TPDO1_TT, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.m_TPDO1_COBID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents B_RPDO2_REMOVE As System.Windows.Forms.Button
    Friend WithEvents B_RPDO2_ADD As System.Windows.Forms.Button
    Friend WithEvents m_RPDO2_List As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents m_RPDO2_TT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents m_RPDO2_COBID As System.Windows.Forms.NumericUpDown
    Friend WithEvents m_RPDO2_ENABLE As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents B_TPDO2_REMOVE As System.Windows.Forms.Button
    Friend WithEvents B_TPDO2_ADD As System.Windows.Forms.Button
    Friend WithEvents m_TPDO2_List As System.Windows.Forms.ListBox
    Friend WithEvents m_TPDO2_Inhibit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents m_TPDO2_TT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents m_TPDO2_COBID As System.Windows.Forms.NumericUpDown
    Friend WithEvents m_TPDO2_ENABLE As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents B_TPDO1_REMOVE As System.Windows.Forms.Button
    Friend WithEvents B_TPDO1_ADD As System.Windows.Forms.Button
    Friend WithEvents m_TPDO1_List As System.Windows.Forms.ListBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents m_TPDO1_Inhibit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents m_TPDO1_TT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents m_TPDO1_COBID As System.Windows.Forms.NumericUpDown
    Friend WithEvents m_TPDO1_ENABLE As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents B_RPDO1_REMOVE As System.Windows.Forms.Button
    Friend WithEvents B_RPDO1_ADD As System.Windows.Forms.Button
    Friend WithEvents m_RPDO1_List As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents m_RPDO1_TT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_RPDO1_COBID As System.Windows.Forms.NumericUpDown
    Friend WithEvents m_RPDO1_ENABLE As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents m_TPDO1_Event As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents m_TPDO2_Event As System.Windows.Forms.NumericUpDown
    Friend WithEvents B_RESET As System.Windows.Forms.Button
    Friend WithEvents B_APPLY As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
