''' <summary>
''' Runs the main window's own commands against the simulated drive: status polling, drive
''' recognition on connect, disconnect, flash save, restore defaults, reset, stop, MDI layout and
''' About. Most tests connect through the menu and queue a dialog answer before the click. They then
''' check a command register (514, 515 or 516), the message list, the title, the child windows or
''' the timer. Losing the link, disconnecting and resetting all clear m_CONNECTED and close every
''' child window; losing the link and disconnecting also return the title to its bare text.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Poll_ShowsTheAxesAndDisconnectsWhenTheLinkIsLost()
        ' Offset 49 from 668 set to 1 shows axis 1 as enabled.
        Drive(New Dictionary(Of Integer, Integer) From {{668 + 49, 1}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Assert.True(WaitFor(Function() main.Axis1_Status.ToolTipText = "Axis Enabled"))
                Assert.Equal("[0/0]  Servo Ready", main.Axis1_Label_Status.Text.TrimEnd())
                Assert.Equal("Axis Disabled", main.Axis2_Status.ToolTipText)
                Assert.StartsWith("[Timer: ", main.StatusBar.Items(2).Text)
                ' 0x5 sets two bits, so the status shows the first of two faults, "[1/2]".
                m_srv.PresetSingleRegister(247, 669, &H5)
                Assert.True(WaitFor(Function() main.Axis1_Label_Status.Text = "[1/2] Over Voltage        "))
                ' the port goes away
                m_srv.CloseConnection()
                IO.File.Delete("COM5.txt")
                Assert.True(WaitFor(Function() Messages.Count > 0))
                ' Losing the link yields exactly one message and closes every child window.
                Assert.Equal({"Server: The Connection Is lost! Close all Windows"}, Messages)
                Assert.Equal(0, m_CONNECTED)
                Assert.Empty(main.MdiChildren)
                Assert.Equal("Northwind Drives: Basic Pro User Interface [2.5] ", main.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FaultText_ShowsReadyOrTurnsThroughTheFaults()
        Run(Sub(main)
                For Each axis As Integer In {1, 2}
                    Assert.Equal("[0/0]  Servo Ready", Fault_To_String(0, axis))
                    ' TIMER 500 ms: the next fault after 2000 / 500 + 1 ticks
                    Dim shown As List(Of String) = Enumerable.Range(0, 12).Select(Function(i) Fault_To_String(&H7, axis)).ToList()
                    ' 0x7 sets three bits, so twelve calls show "/3" faults, moving on as ticks
                    ' accumulate.
                    Assert.Equal(Enumerable.Repeat("[1/3] Over Voltage", 5).Concat(Enumerable.Repeat("[2/3] Under Voltage", 6)).Concat({"[3/3] Peak Motor Current"}), shown)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Connect_AcceptsOnlyAConfiguredDrive()
        Run(Sub(main)
                ' r643: current (high byte), options (low); r644: type (high byte), voltage (low)
                For Each c In {(0, 0, ""), (&H100, &H103, ""), (&H300, &H101, ""), (&H105, &H201, ""),
                               (&H105, &H301, " Axis: [1] 5 Arms @ 230 VAC Gen #2 Opt[5] -  Firmware Version: 02.05.3"),
                               (&H200, &H402, " Axis: [2] 10 Arms @ 400 VAC Gen #2 Opt[0] -  Firmware Version: 02.05.3")}
                    ' Messages is cleared for each case so that only this connection's message is
                    ' checked.
                    Messages.Clear()
                    Drive(New Dictionary(Of Integer, Integer) From {{643, c.Item1}, {644, c.Item2}})
                    main.ConnectToolStripMenuItem1.PerformClick()
                    ' An empty expected suffix marks a drive that must be refused.
                    If c.Item3 = "" Then
                        Assert.Equal({"Attention! The Drive Connected is not configured Correctly!"}, Messages)
                        Assert.EndsWith(" Unknown Drive Connected", main.Text)
                    Else
                        Assert.Empty(Messages)
                        Assert.EndsWith(c.Item3, main.Text)
                        ' The Axis #2 menu is enabled only when the drive reports two axes.
                        Assert.Equal(c.Item3.Contains("[2]"), main.Axis2ToolStripMenuItem.Enabled)
                    End If
                    ' Closing between cases lets the next case connect afresh.
                    main.CloseToolStripMenuItem.PerformClick()
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Disconnect_ClosesTheLinkAndTheWindows()
        Drive()
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                main.ToolStripButton2.PerformClick()
                Assert.Equal(0, m_CONNECTED)
                ' After disconnecting, a read returns -1.
                Assert.Equal(-1, m_srv.ReadOutputRegisters(247, 0, 1, Nothing))
                Assert.Empty(main.MdiChildren)
                Assert.False(main.Timer.Enabled)
                Assert.Equal("Northwind Drives: Basic Pro User Interface [2.5] ", main.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveToFlash_WritesAndSaysParametersSaved()
        Drive()
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Answer(DialogResult.Yes)
                main.SaveToFlashToolStripMenuItem.PerformClick()
                ' Confirming writes 1 to 514 at once; the second message arrives later, hence the
                ' wait.
                Assert.Equal(1, Register(514))
                Assert.True(WaitFor(Function() Messages.Count = 2))
                Assert.Equal({"Save to Flash?", "Parameters Saved"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveToFlash_WhileAMotorIsEnabled_IsRefused()
        Drive(New Dictionary(Of Integer, Integer) From {{668 + 49, 1}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                ' Waits until the poll has seen axis 1 enabled, since the refusal depends on it.
                Assert.True(WaitFor(Function() Axis1_Outputs(49) = 1))
                main.ToolStripButton4.PerformClick()
                Assert.Equal({"Disable the Motors before saving to Flash!"}, Messages)
                Assert.Equal(0, Register(514))
            End Sub)
    End Sub

    <Fact>
    Public Sub RestoreDefaults_AfterConfirmWrites515()
        Drive()
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Answer(DialogResult.Yes)
                main.RestoreDefaultParameterToolStripMenuItem.PerformClick()
                Assert.Equal({"Are you sure to Restore to Default?"}, Messages)
                Assert.Equal(1, Register(515))
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetDrive_AfterConfirmWrites516AndDisconnects()
        Drive()
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Answer(DialogResult.Yes)
                main.ResetDriveToolStripMenuItem.PerformClick()
                Assert.Equal({"Are you sure to Reset the Drive?"}, Messages)
                Assert.Equal(1, Register(516))
                Assert.Equal(0, m_CONNECTED)
                Assert.Empty(main.MdiChildren)
            End Sub)
    End Sub

    <Fact>
    Public Sub Stop_DisablesBothAxes()
        ' The two axes' enable registers are 50 apart.
        Drive(New Dictionary(Of Integer, Integer) From {{546, 1}, {596, 1}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                main.Stop_Button.PerformClick()
                Assert.Equal({0, 0}, {Register(546), Register(596)})
            End Sub)
    End Sub

    <Fact>
    Public Sub Window_CascadesTilesAndClosesAll()
        Drive()
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim lefts = Function() main.MdiChildren.Select(Function(f) f.Left).Distinct().Count()
                Dim tops = Function() main.MdiChildren.Select(Function(f) f.Top).Distinct().Count()
                main.CascadeToolStripMenuItem.PerformClick()
                ' Cascade offsets each window by 22 pixels both ways.
                Assert.Equal(main.MdiChildren(0).Location + New Drawing.Size(22, 22), main.MdiChildren(1).Location)
                ' Ctrl+H gives the same one-column stack as Tile Horizontal: one left edge and
                ' nine tops.
                Press(main, Keys.Control Or Keys.H)
                Assert.Equal({1, 9}, {lefts(), tops()})
                main.TileVerticalToolStripMenuItem.PerformClick()
                Assert.Equal({9, 1}, {lefts(), tops()})
                main.TileHorizontalToolStripMenuItem.PerformClick()
                Assert.Equal({1, 9}, {lefts(), tops()})
                main.CloseAllToolStripMenuItem.PerformClick()
                Assert.Empty(main.MdiChildren)
            End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTheVersion()
        Run(Sub(main)
                Dim about As IXVOTRAAboutBox = Nothing
                Answer(Sub(f)
                           about = f
                           ' Setting DialogResult closes the modal About box so the click returns.
                           f.DialogResult = DialogResult.OK
                       End Sub)
                main.AboutToolStripMenuItem1.PerformClick()
                Assert.Equal("Version 2.5", about.LabelVersion.Text)
            End Sub)
    End Sub

End Class
