Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.TSL1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Axis1RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MotorParametersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TuningToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.CanOpenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.PDOMappingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OffsetCompeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PulseAndDirectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConversionFactorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BrakeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.DebugToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.InputToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.OutputToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ParametersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Axis2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MotorParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfigurationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TuningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.CanOpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.PDOMappingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OffsetCompensationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PulseAndDirectionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ConversionFactorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BrakeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.DebugToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.InputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParametersToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.GeericToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InputToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OutputToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ParameterToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.PowerStageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.DigitalIOConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ScopeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommunicationParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToFlashToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreDefaultParameterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MotorDatatbaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirmwareDownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetDriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComunicationsParamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.Axis1_Label = New System.Windows.Forms.ToolStripLabel
        Me.Axis1_Status = New System.Windows.Forms.ToolStripButton
        Me.Axis1_Label_Status = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.Axis2_Label = New System.Windows.Forms.ToolStripLabel
        Me.Axis2_Status = New System.Windows.Forms.ToolStripButton
        Me.Axis2_Label_Status = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.Stop_Button = New System.Windows.Forms.ToolStripButton
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.OFD1 = New System.Windows.Forms.OpenFileDialog
        Me.SFD1 = New System.Windows.Forms.SaveFileDialog
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusBar.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.TSL1, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusBar.Location = New System.Drawing.Point(0, 482)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(830, 22)
        Me.StatusBar.TabIndex = 1
        Me.StatusBar.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'TSL1
        '
        Me.TSL1.Name = "TSL1"
        Me.TSL1.Size = New System.Drawing.Size(35, 17)
        Me.TSL1.Text = "Label"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel1.Text = "[TIMER]"
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.WindowToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(830, 24)
        Me.MainMenu.TabIndex = 2
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripMenuItem1, Me.CloseToolStripMenuItem, Me.ParametersToolStripMenuItem, Me.TestToolStripMenuItem1})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "&File"
        '
        'ConnectToolStripMenuItem1
        '
        Me.ConnectToolStripMenuItem1.Name = "ConnectToolStripMenuItem1"
        Me.ConnectToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.ConnectToolStripMenuItem1.Text = "&Connect"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.CloseToolStripMenuItem.Text = "Disconnect"
        '
        'ParametersToolStripMenuItem
        '
        Me.ParametersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.SaveToFileToolStripMenuItem})
        Me.ParametersToolStripMenuItem.Name = "ParametersToolStripMenuItem"
        Me.ParametersToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.ParametersToolStripMenuItem.Text = "&Parameters"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.LoadToolStripMenuItem.Text = "Load from File"
        '
        'SaveToFileToolStripMenuItem
        '
        Me.SaveToFileToolStripMenuItem.Name = "SaveToFileToolStripMenuItem"
        Me.SaveToFileToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.SaveToFileToolStripMenuItem.Text = "&Save to File"
        '
        'TestToolStripMenuItem1
        '
        Me.TestToolStripMenuItem1.Enabled = False
        Me.TestToolStripMenuItem1.Name = "TestToolStripMenuItem1"
        Me.TestToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.TestToolStripMenuItem1.Text = "&Advanced"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Axis1RToolStripMenuItem, Me.Axis2ToolStripMenuItem, Me.GeericToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem3, Me.PowerStageToolStripMenuItem, Me.ToolStripSeparator13, Me.DigitalIOConfigurationToolStripMenuItem, Me.DebugToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'Axis1RToolStripMenuItem
        '
        Me.Axis1RToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MotorParametersToolStripMenuItem1, Me.ConfigurationToolStripMenuItem, Me.StatusToolStripMenuItem, Me.TuningToolStripMenuItem1, Me.ToolStripSeparator7, Me.CanOpenToolStripMenuItem1, Me.OffsetCompeToolStripMenuItem, Me.PulseAndDirectionToolStripMenuItem, Me.ConversionFactorToolStripMenuItem, Me.BrakeToolStripMenuItem, Me.ToolStripSeparator4, Me.DebugToolStripMenuItem2})
        Me.Axis1RToolStripMenuItem.Name = "Axis1RToolStripMenuItem"
        Me.Axis1RToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Axis1RToolStripMenuItem.Text = "Axis 1 "
        '
        'MotorParametersToolStripMenuItem1
        '
        Me.MotorParametersToolStripMenuItem1.Name = "MotorParametersToolStripMenuItem1"
        Me.MotorParametersToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.MotorParametersToolStripMenuItem1.Text = "Motor Parameters"
        '
        'ConfigurationToolStripMenuItem
        '
        Me.ConfigurationToolStripMenuItem.Enabled = False
        Me.ConfigurationToolStripMenuItem.Name = "ConfigurationToolStripMenuItem"
        Me.ConfigurationToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ConfigurationToolStripMenuItem.Text = "Configuration"
        '
        'StatusToolStripMenuItem
        '
        Me.StatusToolStripMenuItem.Name = "StatusToolStripMenuItem"
        Me.StatusToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.StatusToolStripMenuItem.Text = "&Status"
        '
        'TuningToolStripMenuItem1
        '
        Me.TuningToolStripMenuItem1.Name = "TuningToolStripMenuItem1"
        Me.TuningToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.TuningToolStripMenuItem1.Text = "Tuning"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(173, 6)
        '
        'CanOpenToolStripMenuItem1
        '
        Me.CanOpenToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusToolStripMenuItem3, Me.PDOMappingToolStripMenuItem1})
        Me.CanOpenToolStripMenuItem1.Name = "CanOpenToolStripMenuItem1"
        Me.CanOpenToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.CanOpenToolStripMenuItem1.Text = "Can Open"
        '
        'StatusToolStripMenuItem3
        '
        Me.StatusToolStripMenuItem3.Name = "StatusToolStripMenuItem3"
        Me.StatusToolStripMenuItem3.Size = New System.Drawing.Size(181, 22)
        Me.StatusToolStripMenuItem3.Text = "Status"
        '
        'PDOMappingToolStripMenuItem1
        '
        Me.PDOMappingToolStripMenuItem1.Name = "PDOMappingToolStripMenuItem1"
        Me.PDOMappingToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.PDOMappingToolStripMenuItem1.Text = "Static PDO mapping"
        '
        'OffsetCompeToolStripMenuItem
        '
        Me.OffsetCompeToolStripMenuItem.Name = "OffsetCompeToolStripMenuItem"
        Me.OffsetCompeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.OffsetCompeToolStripMenuItem.Text = "Analog Input"
        '
        'PulseAndDirectionToolStripMenuItem
        '
        Me.PulseAndDirectionToolStripMenuItem.Name = "PulseAndDirectionToolStripMenuItem"
        Me.PulseAndDirectionToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.PulseAndDirectionToolStripMenuItem.Text = "Pulse and Direction"
        '
        'ConversionFactorToolStripMenuItem
        '
        Me.ConversionFactorToolStripMenuItem.Name = "ConversionFactorToolStripMenuItem"
        Me.ConversionFactorToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ConversionFactorToolStripMenuItem.Text = "Conversion Factor"
        '
        'BrakeToolStripMenuItem
        '
        Me.BrakeToolStripMenuItem.Name = "BrakeToolStripMenuItem"
        Me.BrakeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.BrakeToolStripMenuItem.Text = "Brake"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(173, 6)
        '
        'DebugToolStripMenuItem2
        '
        Me.DebugToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InputToolStripMenuItem3, Me.OutputToolStripMenuItem3, Me.ParametersToolStripMenuItem1})
        Me.DebugToolStripMenuItem2.Name = "DebugToolStripMenuItem2"
        Me.DebugToolStripMenuItem2.Size = New System.Drawing.Size(176, 22)
        Me.DebugToolStripMenuItem2.Text = "Debug"
        '
        'InputToolStripMenuItem3
        '
        Me.InputToolStripMenuItem3.Name = "InputToolStripMenuItem3"
        Me.InputToolStripMenuItem3.Size = New System.Drawing.Size(133, 22)
        Me.InputToolStripMenuItem3.Text = "Input"
        '
        'OutputToolStripMenuItem3
        '
        Me.OutputToolStripMenuItem3.Name = "OutputToolStripMenuItem3"
        Me.OutputToolStripMenuItem3.Size = New System.Drawing.Size(133, 22)
        Me.OutputToolStripMenuItem3.Text = "Output"
        '
        'ParametersToolStripMenuItem1
        '
        Me.ParametersToolStripMenuItem1.Name = "ParametersToolStripMenuItem1"
        Me.ParametersToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.ParametersToolStripMenuItem1.Text = "Parameters"
        '
        'Axis2ToolStripMenuItem
        '
        Me.Axis2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MotorParametersToolStripMenuItem, Me.ConfigurationToolStripMenuItem1, Me.StatusToolStripMenuItem1, Me.TuningToolStripMenuItem, Me.ToolStripSeparator5, Me.CanOpenToolStripMenuItem, Me.OffsetCompensationToolStripMenuItem, Me.PulseAndDirectionToolStripMenuItem1, Me.ConversionFactorToolStripMenuItem1, Me.BrakeToolStripMenuItem1, Me.ToolStripSeparator8, Me.DebugToolStripMenuItem1})
        Me.Axis2ToolStripMenuItem.Name = "Axis2ToolStripMenuItem"
        Me.Axis2ToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Axis2ToolStripMenuItem.Text = "Axis 2"
        '
        'MotorParametersToolStripMenuItem
        '
        Me.MotorParametersToolStripMenuItem.Name = "MotorParametersToolStripMenuItem"
        Me.MotorParametersToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.MotorParametersToolStripMenuItem.Text = "Motor Parameters"
        '
        'ConfigurationToolStripMenuItem1
        '
        Me.ConfigurationToolStripMenuItem1.Enabled = False
        Me.ConfigurationToolStripMenuItem1.Name = "ConfigurationToolStripMenuItem1"
        Me.ConfigurationToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.ConfigurationToolStripMenuItem1.Text = "Configuration"
        '
        'StatusToolStripMenuItem1
        '
        Me.StatusToolStripMenuItem1.Name = "StatusToolStripMenuItem1"
        Me.StatusToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.StatusToolStripMenuItem1.Text = "&Status"
        '
        'TuningToolStripMenuItem
        '
        Me.TuningToolStripMenuItem.Name = "TuningToolStripMenuItem"
        Me.TuningToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.TuningToolStripMenuItem.Text = "Tuning"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(173, 6)
        '
        'CanOpenToolStripMenuItem
        '
        Me.CanOpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusToolStripMenuItem2, Me.PDOMappingToolStripMenuItem})
        Me.CanOpenToolStripMenuItem.Name = "CanOpenToolStripMenuItem"
        Me.CanOpenToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.CanOpenToolStripMenuItem.Text = "Can open"
        '
        'StatusToolStripMenuItem2
        '
        Me.StatusToolStripMenuItem2.Name = "StatusToolStripMenuItem2"
        Me.StatusToolStripMenuItem2.Size = New System.Drawing.Size(181, 22)
        Me.StatusToolStripMenuItem2.Text = "Status"
        '
        'PDOMappingToolStripMenuItem
        '
        Me.PDOMappingToolStripMenuItem.Name = "PDOMappingToolStripMenuItem"
        Me.PDOMappingToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PDOMappingToolStripMenuItem.Text = "Static PDO Mapping"
        '
        'OffsetCompensationToolStripMenuItem
        '
        Me.OffsetCompensationToolStripMenuItem.Name = "OffsetCompensationToolStripMenuItem"
        Me.OffsetCompensationToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.OffsetCompensationToolStripMenuItem.Text = "Analog Input"
        '
        'PulseAndDirectionToolStripMenuItem1
        '
        Me.PulseAndDirectionToolStripMenuItem1.Name = "PulseAndDirectionToolStripMenuItem1"
        Me.PulseAndDirectionToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.PulseAndDirectionToolStripMenuItem1.Text = "Pulse and Direction"
        '
        'ConversionFactorToolStripMenuItem1
        '
        Me.ConversionFactorToolStripMenuItem1.Name = "ConversionFactorToolStripMenuItem1"
        Me.ConversionFactorToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.ConversionFactorToolStripMenuItem1.Text = "Conversion factor"
        '
        'BrakeToolStripMenuItem1
        '
        Me.BrakeToolStripMenuItem1.Name = "BrakeToolStripMenuItem1"
        Me.BrakeToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.BrakeToolStripMenuItem1.Text = "Brake"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(173, 6)
        '
        'DebugToolStripMenuItem1
        '
        Me.DebugToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InputToolStripMenuItem, Me.OutputToolStripMenuItem, Me.ParametersToolStripMenuItem2})
        Me.DebugToolStripMenuItem1.Name = "DebugToolStripMenuItem1"
        Me.DebugToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.DebugToolStripMenuItem1.Text = "Debug"
        '
        'InputToolStripMenuItem
        '
        Me.InputToolStripMenuItem.Name = "InputToolStripMenuItem"
        Me.InputToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.InputToolStripMenuItem.Text = "Input"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.OutputToolStripMenuItem.Text = "Output"
        '
        'ParametersToolStripMenuItem2
        '
        Me.ParametersToolStripMenuItem2.Name = "ParametersToolStripMenuItem2"
        Me.ParametersToolStripMenuItem2.Size = New System.Drawing.Size(133, 22)
        Me.ParametersToolStripMenuItem2.Text = "Parameters"
        '
        'GeericToolStripMenuItem
        '
        Me.GeericToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InputToolStripMenuItem2, Me.OutputToolStripMenuItem2, Me.ParameterToolStripMenuItem2})
        Me.GeericToolStripMenuItem.Name = "GeericToolStripMenuItem"
        Me.GeericToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.GeericToolStripMenuItem.Text = "Generic"
        '
        'InputToolStripMenuItem2
        '
        Me.InputToolStripMenuItem2.Name = "InputToolStripMenuItem2"
        Me.InputToolStripMenuItem2.Size = New System.Drawing.Size(128, 22)
        Me.InputToolStripMenuItem2.Text = "Input"
        '
        'OutputToolStripMenuItem2
        '
        Me.OutputToolStripMenuItem2.Name = "OutputToolStripMenuItem2"
        Me.OutputToolStripMenuItem2.Size = New System.Drawing.Size(128, 22)
        Me.OutputToolStripMenuItem2.Text = "Output"
        '
        'ParameterToolStripMenuItem2
        '
        Me.ParameterToolStripMenuItem2.Name = "ParameterToolStripMenuItem2"
        Me.ParameterToolStripMenuItem2.Size = New System.Drawing.Size(128, 22)
        Me.ParameterToolStripMenuItem2.Text = "Parameter"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(202, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(205, 22)
        Me.ToolStripMenuItem3.Text = "Communication"
        '
        'PowerStageToolStripMenuItem
        '
        Me.PowerStageToolStripMenuItem.Name = "PowerStageToolStripMenuItem"
        Me.PowerStageToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.PowerStageToolStripMenuItem.Text = "Power Stage"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(202, 6)
        '
        'DigitalIOConfigurationToolStripMenuItem
        '
        Me.DigitalIOConfigurationToolStripMenuItem.Name = "DigitalIOConfigurationToolStripMenuItem"
        Me.DigitalIOConfigurationToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DigitalIOConfigurationToolStripMenuItem.Text = "Digital I/O Configuration"
        '
        'DebugToolStripMenuItem
        '
        Me.DebugToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewAllToolStripMenuItem})
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        Me.DebugToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DebugToolStripMenuItem.Text = "Debug"
        '
        'ViewAllToolStripMenuItem
        '
        Me.ViewAllToolStripMenuItem.Name = "ViewAllToolStripMenuItem"
        Me.ViewAllToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ViewAllToolStripMenuItem.Text = "View All"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScopeToolStripMenuItem, Me.CommunicationParametersToolStripMenuItem, Me.ToolStripSeparator6, Me.SaveToFlashToolStripMenuItem, Me.RestoreDefaultParameterToolStripMenuItem, Me.MotorDatatbaseToolStripMenuItem, Me.FirmwareDownloadToolStripMenuItem, Me.ResetDriveToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'ScopeToolStripMenuItem
        '
        Me.ScopeToolStripMenuItem.Name = "ScopeToolStripMenuItem"
        Me.ScopeToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ScopeToolStripMenuItem.Text = "Scope"
        '
        'CommunicationParametersToolStripMenuItem
        '
        Me.CommunicationParametersToolStripMenuItem.Name = "CommunicationParametersToolStripMenuItem"
        Me.CommunicationParametersToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.CommunicationParametersToolStripMenuItem.Text = "&Communication Parameters"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(220, 6)
        '
        'SaveToFlashToolStripMenuItem
        '
        Me.SaveToFlashToolStripMenuItem.Name = "SaveToFlashToolStripMenuItem"
        Me.SaveToFlashToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SaveToFlashToolStripMenuItem.Text = "Save to Flash"
        '
        'RestoreDefaultParameterToolStripMenuItem
        '
        Me.RestoreDefaultParameterToolStripMenuItem.Name = "RestoreDefaultParameterToolStripMenuItem"
        Me.RestoreDefaultParameterToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.RestoreDefaultParameterToolStripMenuItem.Text = "Restore Default Parameter"
        '
        'MotorDatatbaseToolStripMenuItem
        '
        Me.MotorDatatbaseToolStripMenuItem.Enabled = False
        Me.MotorDatatbaseToolStripMenuItem.Name = "MotorDatatbaseToolStripMenuItem"
        Me.MotorDatatbaseToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.MotorDatatbaseToolStripMenuItem.Text = "Motor Datatbase"
        '
        'FirmwareDownloadToolStripMenuItem
        '
        Me.FirmwareDownloadToolStripMenuItem.Name = "FirmwareDownloadToolStripMenuItem"
        Me.FirmwareDownloadToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.FirmwareDownloadToolStripMenuItem.Text = "Firmware Download"
        '
        'ResetDriveToolStripMenuItem
        '
        Me.ResetDriveToolStripMenuItem.Name = "ResetDriveToolStripMenuItem"
        Me.ResetDriveToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ResetDriveToolStripMenuItem.Text = "Reset Drive"
        '
        'WindowToolStripMenuItem
        '
        Me.WindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowToolStripMenuItem.Name = "WindowToolStripMenuItem"
        Me.WindowToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.WindowToolStripMenuItem.Text = "&Window"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Arrange Icons"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CloseAllToolStripMenuItem.Text = "Cl&ose All"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem2.Text = "&?"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem1.Text = "&About"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripMenuItem, Me.TestToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ConnectToolStripMenuItem.Text = "&Connect"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.TestToolStripMenuItem.Text = "&Test"
        '
        'ToolToolStripMenuItem
        '
        Me.ToolToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComunicationsParamToolStripMenuItem})
        Me.ToolToolStripMenuItem.Name = "ToolToolStripMenuItem"
        Me.ToolToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolToolStripMenuItem.Text = "&Tools"
        '
        'ComunicationsParamToolStripMenuItem
        '
        Me.ComunicationsParamToolStripMenuItem.Name = "ComunicationsParamToolStripMenuItem"
        Me.ComunicationsParamToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ComunicationsParamToolStripMenuItem.Text = "Comunications Param"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "&?"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(104, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator3, Me.ToolStripButton4, Me.ToolStripSeparator9, Me.ToolStripLabel2, Me.ToolStripSeparator11, Me.Axis1_Label, Me.Axis1_Status, Me.Axis1_Label_Status, Me.ToolStripSeparator10, Me.Axis2_Label, Me.Axis2_Status, Me.Axis2_Label_Status, Me.ToolStripSeparator12, Me.Stop_Button})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(830, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Connect"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Disconnect"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Scope"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Save to Flash"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripLabel2.Text = "                         "
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'Axis1_Label
        '
        Me.Axis1_Label.Name = "Axis1_Label"
        Me.Axis1_Label.Size = New System.Drawing.Size(44, 22)
        Me.Axis1_Label.Text = "Axis #1"
        '
        'Axis1_Status
        '
        Me.Axis1_Status.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Axis1_Status.Image = CType(resources.GetObject("Axis1_Status.Image"), System.Drawing.Image)
        Me.Axis1_Status.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Axis1_Status.Name = "Axis1_Status"
        Me.Axis1_Status.Size = New System.Drawing.Size(23, 22)
        Me.Axis1_Status.Text = "ToolStripButton5"
        Me.Axis1_Status.ToolTipText = "Axis#1 Disabled"
        '
        'Axis1_Label_Status
        '
        Me.Axis1_Label_Status.AutoSize = False
        Me.Axis1_Label_Status.Name = "Axis1_Label_Status"
        Me.Axis1_Label_Status.Size = New System.Drawing.Size(140, 22)
        Me.Axis1_Label_Status.Text = "-                       "
        Me.Axis1_Label_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'Axis2_Label
        '
        Me.Axis2_Label.Name = "Axis2_Label"
        Me.Axis2_Label.Size = New System.Drawing.Size(47, 22)
        Me.Axis2_Label.Text = " Axis #2"
        '
        'Axis2_Status
        '
        Me.Axis2_Status.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Axis2_Status.Image = CType(resources.GetObject("Axis2_Status.Image"), System.Drawing.Image)
        Me.Axis2_Status.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Axis2_Status.Name = "Axis2_Status"
        Me.Axis2_Status.Size = New System.Drawing.Size(23, 22)
        Me.Axis2_Status.Text = "ToolStripButton5"
        Me.Axis2_Status.ToolTipText = "Axis#2 Disabled"
        '
        'Axis2_Label_Status
        '
        Me.Axis2_Label_Status.AutoSize = False
        Me.Axis2_Label_Status.Name = "Axis2_Label_Status"
        Me.Axis2_Label_Status.Size = New System.Drawing.Size(140, 22)
        Me.Axis2_Label_Status.Text = "-                   "
        Me.Axis2_Label_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'Stop_Button
        '
        Me.Stop_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Stop_Button.Image = CType(resources.GetObject("Stop_Button.Image"), System.Drawing.Image)
        Me.Stop_Button.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Stop_Button.Name = "Stop_Button"
        Me.Stop_Button.Size = New System.Drawing.Size(23, 22)
        Me.Stop_Button.Text = "ToolStripButton5"
        Me.Stop_Button.ToolTipText = "Stop All Axis"
        '
        'Timer
        '
        Me.Timer.Interval = 1500
        '
        'OFD1
        '
        Me.OFD1.FileName = "OpenFileDialog1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(15, 17)
        Me.ToolStripStatusLabel2.Text = "[]"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 504)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "MainForm"
        Me.Text = "Basic Pro User Interface "
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
