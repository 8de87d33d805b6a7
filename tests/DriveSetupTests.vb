''' <summary>
''' Runs the setup windows of the main form against a simulated drive. Each test seeds register
''' values and connects through the menu, then opens one child window and checks that it shows the
''' seeded values. It then changes controls, presses Apply or edits a grid cell, and reads the
''' registers back. Opened and Edit are the shared steps: Opened returns only the window a click
''' added, and Edit goes through the grid's own edit cycle so the grid's validation runs. Connecting
''' comes first, since the ViewAll test shows that no window opens without a connection.
''' </summary>
Public Class DriveSetupTests

    ''' <summary>Clicks a menu item and returns the one child window of type T that it opened.</summary>
    Private Function Opened(Of T As Form)(ByVal main As MainForm, ByVal item As ToolStripMenuItem) As T
        Dim before As Form() = main.MdiChildren
        item.PerformClick()
        ' Single throws when the click added no window of type T or more than one, so a window
        ' that was already open fails the test instead of being reused.
        Return main.MdiChildren.Except(before).OfType(Of T)().Single()
    End Function

    ''' <summary>Types text into a grid's value cell as a user does; a refused value is taken back (Esc).</summary>
    Private Function Edit(ByVal grid As DataGridView, ByVal row As Integer, ByVal text As String) As Boolean
        ' Column 1 holds the value and column 0 the name, which is how the debug tests read the
        ' rows.
        grid.CurrentCell = grid.Rows(row).Cells(1)
        ' BeginEdit creates the EditingControl; without this call EditingControl is Nothing and
        ' setting its Text throws.
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        ' EndEdit returns False when validation refuses the commit and the cell stays in edit
        ' mode, so CancelEdit restores the old value that the range tests expect to find in the
        ' register.
        If grid.EndEdit() Then Return True
        grid.CancelEdit()
        Return False
    End Function

    <Fact>
    Public Sub PulseAndDirection_ShowsAndAppliesAxis2()
        ' Registers 410 and 411 hold one value with the low word first: 34464 + 1 × 65536 =
        ' 100000, which P_NUM must show, while 412 gives P_DIV 7.
        Drive(New Dictionary(Of Integer, Integer) From {{408, 1}, {410, 34464}, {411, 1}, {412, 7}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim f = Opened(Of Axis_Pulse_and_Dir)(main, main.PulseAndDirectionToolStripMenuItem1)
                Assert.True(f.M_ENABLE.Checked)
                Assert.Equal(100000D, f.P_NUM.Value)
                Assert.Equal(7D, f.P_DIV.Value)
                f.M_POLARITY.Checked = True
                ' 70000 does not fit in one word, so Apply must split it as 70000 = 1 × 65536 +
                ' 4464.
                f.P_DIV.Value = 70000
                f.MB_APPLY.PerformClick()
                ' Expected 408 to 413: enable 1, the newly checked polarity 1, the numerator words
                ' 34464 and 1 unchanged, and the divisor words 4464 and 1.
                Assert.Equal({1, 1, 34464, 1, 4464, 1}, Enumerable.Range(408, 6).Select(AddressOf Register))
            End Sub)
    End Sub

    <Fact>
    Public Sub ConversionFactor_ShowsAndAppliesAxis1()
        ' 233 and 232 combine to 32768 × 65536 + 0 = 2147483648, just past Int32.MaxValue, so a
        ' positive P_NUM shows the words are read unsigned; 237 and 236 give 100000.
        Drive(New Dictionary(Of Integer, Integer) From {{232, 0}, {233, 32768}, {236, 34464}, {237, 1}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim f = Opened(Of Axis_ConversionFactor)(main, main.ConversionFactorToolStripMenuItem)
                Assert.Equal({2147483648D, 100000D}, {f.P_NUM.Value, f.V_NUM.Value})
                ' 3 × 65536 + 5 = 196613, which is high word 3 and low word 5; they land in 242
                ' and 243, low word first.
                f.A_DIV.Value = 3 * 65536 + 5
                f.MB_APPLY.PerformClick()
                ' The registers are read as low-first pairs: the unseeded pairs at 234, 238 and
                ' 240 are written as the value 1 (words 1 and 0), the numerators stay as seeded,
                ' and the divisor becomes 5 and 3.
                Assert.Equal({0, 32768, 1, 0, 34464, 1, 1, 0, 1, 0, 5, 3}, Enumerable.Range(232, 12).Select(AddressOf Register))
            End Sub)
    End Sub

    <Fact>
    Public Sub Brake_ShowsAndAppliesAxis2()
        Drive(New Dictionary(Of Integer, Integer) From {{390, 250}, {391, 1200}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim f = Opened(Of Axis_Brake)(main, main.BrakeToolStripMenuItem1)
                Assert.Equal({250D, 1200D}, {f.m_TON.Value, f.m_TOFF.Value})
                f.m_TOFF.Value = 40
                f.MB_APPLY.PerformClick()
                ' Only the off delay changes; 390 is written back as it was shown.
                Assert.Equal({250, 40}, {Register(390), Register(391)})
            End Sub)
    End Sub

    <Fact>
    Public Sub DebugWindows_ShowTheDriveAndWriteEdits()
        ' The offset 49 is added to a base, as MainWindowTests does with 668 + 49 and reads back
        ' as Axis1_Outputs(49).
        Drive(New Dictionary(Of Integer, Integer) From {{391, 777}, {718 + 49, 1}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim p = Opened(Of GenericParameterNew)(main, main.ParametersToolStripMenuItem2)
                Assert.Equal("[6] Brake Turn Off Delay", p.DataGridView.Rows(6).Cells(0).Value)
                ' Grid values are Doubles, so the expected values are written as 777.0 and 1.0 for
                ' Equal to match.
                Assert.Equal(777.0, p.DataGridView.Rows(6).Cells(1).Value)
                Assert.True(Edit(p.DataGridView, 6, "1234"))
                ' Row 6 of this parameter grid writes register 391, the same register the brake
                ' window shows as its off delay.
                Assert.Equal(1234, Register(391))
                Dim i = Opened(Of GenericInput)(main, main.InputToolStripMenuItem2)
                Assert.Equal("Output Command", i.DataGridView.Rows(2).Cells(0).Value)
                Assert.True(Edit(i.DataGridView, 2, "5"))
                ' Row 2 of this input grid writes 535, the register that DigitalIO's Switch4 also
                ' sets.
                Assert.Equal(5, Register(535))
                Dim o = Opened(Of GenericOutput)(main, main.OutputToolStripMenuItem)
                Assert.Equal("Axis #2 Outputs", o.Text)
                ' WaitFor polls because the output value appears some time after the window opens.
                Assert.True(WaitFor(Function() Equals(o.DataGridView.Rows(4).Cells(1).Value, 1.0)))
                ' The timer is stopped before the link is closed so that polling cannot disconnect
                ' and close the windows; the edit's own read is then what fails.
                main.Timer.Enabled = False
                m_srv.CloseConnection()
                Assert.True(Edit(i.DataGridView, 2, "6")) ' a failed read does not stop the edit
            End Sub)
    End Sub

    <Fact>
    Public Sub DebugGrids_RefuseValuesOutsideTheirLimits()
        Drive()
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim g = Opened(Of GenericParameterNew)(main, main.ParameterToolStripMenuItem2).DataGridView
                ' The error text gives the range as 4 to 20, so 21 is one past the top.
                Assert.False(Edit(g, 1, "21"))
                Assert.Equal("Data Out of Range (4,20)", g.Rows(1).ErrorText)
                Assert.False(Edit(g, 1, "fast"))
                ' 10 is what the unseeded drive holds at register 3, and neither refused edit
                ' changed it.
                Assert.Equal(10, Register(3))
                Dim a = Opened(Of GenericParameterNew)(main, main.ParametersToolStripMenuItem1).DataGridView
                ' A fraction is refused in this row, so 142 keeps 3000.
                Assert.False(Edit(a, 1, "20.5"))
                Assert.Equal(3000, Register(142))
                Dim i = Opened(Of GenericInput)(main, main.InputToolStripMenuItem3).DataGridView
                Assert.False(Edit(i, 0, "1.5"))
                Assert.Equal(0, Register(546))
            End Sub)
    End Sub

    <Fact>
    Public Sub DebugGrids_KeepTwoWordValuesLowWordFirst()
        ' Target Position's index is taken from servo.ini's row.
        Dim target As Integer = 540 + CInt(Split(myIniFile.GetKeys("AXIS1_INPUT").Cast(Of IniFile.IniKey)().Single(Function(k) k.Name = "I4").Value, ";")(2))
        ' The third ';' field of the I4 key in AXIS1_INPUT is an offset from 540; the two words
        ' seeded there are 65534 (low) and 65535 (high).
        Drive(New Dictionary(Of Integer, Integer) From {{148, 4464}, {149, 1}, {target, 65534}, {target + 1, 65535}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim a = Opened(Of GenericParameterNew)(main, main.ParametersToolStripMenuItem1).DataGridView
                ' 148 and 149 combine to 4464 + 1 × 65536 = 70000.
                Assert.Equal(70000.0, a.Rows(3).Cells(1).Value)
                Assert.True(Edit(a, 3, "131077"))
                ' 131077 = 2 × 65536 + 5, so the low word 5 goes to 148 and the high word 2 to
                ' 149.
                Assert.Equal({5, 2}, {Register(148), Register(149)})
                Dim i = Opened(Of GenericInput)(main, main.InputToolStripMenuItem3).DataGridView
                ' The high word 65535 and low word 65534 form 0xFFFFFFFE, which read as a signed
                ' 32-bit value is -2.
                Assert.Equal(-2.0, i.Rows(4).Cells(1).Value)
                Assert.True(Edit(i, 4, "-65539"))
                ' -65539 as an unsigned 32-bit value is 4294901757 = 65534 × 65536 + 65533.
                Assert.Equal({65533, 65534}, {Register(target), Register(target + 1)})
                Dim o = Opened(Of GenericOutput)(main, main.OutputToolStripMenuItem2).DataGridView
                ' This row is shown as a hex string; 0x2010100 = 513 × 65536 + 256, the product
                ' code FileToolsTests expects in the saved INFO section.
                Assert.True(WaitFor(Function() Equals(o.Rows(1).Cells(1).Value, "0x2010100")))
            End Sub)
    End Sub

    <Fact>
    Public Sub ViewAll_OpensTheNineDebugWindowsOnlyWhenConnected()
        Drive()
        Run(Sub(main)
                main.ViewAllToolStripMenuItem.PerformClick()
                ' Before connecting, View All opens nothing.
                Assert.Empty(main.MdiChildren)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim before As Form() = main.MdiChildren
                main.ViewAllToolStripMenuItem.PerformClick()
                Dim added = main.MdiChildren.Except(before).ToList()
                ' Each of the three window kinds must open once for each type 0, 1 and 2; OrderBy
                ' makes the check independent of the opening order.
                Assert.Equal({0, 1, 2}, added.OfType(Of GenericOutput).Select(Function(f) f.type).OrderBy(Function(t) t))
                Assert.Equal({0, 1, 2}, added.OfType(Of GenericInput).Select(Function(f) f.type).OrderBy(Function(t) t))
                Assert.Equal({0, 1, 2}, added.OfType(Of GenericParameterNew).Select(Function(f) f.type).OrderBy(Function(t) t))
                Assert.Equal(9, added.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub DriveCommunication_ShowsSettingsAndErrorsAndApplies()
        Drive(New Dictionary(Of Integer, Integer) From {{5, 3}, {8, 17}, {9, 42}, {10, 4}, {660, 7}, {652, 9}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim f = Opened(Of DriveCommunication)(main, main.ToolStripMenuItem3)
                ' Register 5 holds the baud list index, as setting SelectedIndex 0 later writes 0
                ' there.
                Assert.Equal({"9.600", "100"}, {f.M_BAUD_RATE.Text, f.M_CAN_BAUD_RATE.Text})
                Assert.Equal({17D, 42D}, {f.M_CAN_NODE_1.Value, f.m_CAN_NODE_2.Value})
                ' The values seeded at 660 and 652 reach the error boxes only after the window
                ' opens, hence the wait.
                Assert.True(WaitFor(Function() f.M_RS232_ERROR.Text = "7" AndAlso f.M_CAN_RX_ERROR.Text = "9"))
                Assert.Equal("No Error", f.M_MODBUS_ERROR.Text)
                f.M_BAUD_RATE.SelectedIndex = 0
                f.m_CAN_NODE_2.Value = 99
                f.Button1.PerformClick()
                ' Only 5 and 9 change; 8 and 10 are written back as they were read.
                Assert.Equal({0, 17, 99, 4}, {Register(5), Register(8), Register(9), Register(10)})
            End Sub)
    End Sub

    <Fact>
    Public Sub PowerStage_ShowsAndApplies()
        ' Register 2 feeds M_UNDERVOLTAGE and register 3 feeds M_FREQUENCY, the opposite of the
        ' order in which they are asserted.
        Drive(New Dictionary(Of Integer, Integer) From {{2, 400}, {3, 16}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Dim f = Opened(Of Drive_PowerStage)(main, main.PowerStageToolStripMenuItem)
                Assert.Equal({16D, 400D}, {f.M_FREQUENCY.Value, f.M_UNDERVOLTAGE.Value})
                ' FormatNumber follows the current culture, so the expected text is formatted the
                ' same way the form formats it.
                Assert.Equal(FormatNumber(62.5, 2), f.M_CL.Text)
                f.M_FREQUENCY.Value = 8
                f.M_UNDERVOLTAGE.Value = 300
                f.B_APPLY.PerformClick()
                Assert.Equal({300, 8}, {Register(2), Register(3)})
            End Sub)
    End Sub

    <Fact>
    Public Sub DigitalIO_ShowsFunctionsPolaritiesAndLedsAndApplies()
        Drive(New Dictionary(Of Integer, Integer) From {{20, 7}, {33, 4}, {34, 1}, {47, 1}, {663, 5}, {664, 2}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                ' Waits for the poll to deliver the seeded 2 before opening, so the LEDs and
                ' switches start from it.
                WaitFor(Function() Generic_Outputs(24) = 2)
                Dim f = Opened(Of IO_Configuration)(main, main.DigitalIOConfigurationToolStripMenuItem)
                Assert.Equal({"Home Switch", "In Position", "Low", "Low"}, {f.m_function_I1.Text, f.m_function_O4.Text, f.m_polarity_I1.Text, f.m_polarity_O4.Text})
                ' 664 = 2 = binary 10, so only the second output LED and switch are set.
                Assert.True(f.OLed2.Checked And f.Switch2.Checked)
                ' 663 = 5 = binary 101, so inputs 1 and 3 light and input 2 does not.
                Assert.True(WaitFor(Function() f.ILed1.Checked And Not f.ILed2.Checked And f.ILed3.Checked))
                f.Switch4.Checked = True
                ' Checking Switch4 on top of Switch2 gives binary 1010 = 10 in 535.
                Assert.True(WaitFor(Function() Register(535) = 10))
                f.m_function_I2.SelectedIndex = 3
                f.Button1.PerformClick()
                Assert.Equal({7, 3, 4, 1}, {Register(20), Register(21), Register(33), Register(34)})
                f.m_polarity_O1.SelectedIndex = 1
                f.OK_Button.PerformClick()
                ' OK applies as well: O1 polarity index 1 is written to register 44, and the
                ' dialog closes.
                Assert.Equal(1, Register(44))
                Assert.DoesNotContain(f, main.MdiChildren)
                ' Apply and OK after a failed read: the dialog still closes.
                f = Opened(Of IO_Configuration)(main, main.DigitalIOConfigurationToolStripMenuItem)
                main.Timer.Enabled = False
                ' With the link closed, both Apply and OK fail to read, yet OK still closes the
                ' dialog.
                m_srv.CloseConnection()
                f.Button1.PerformClick()
                f.OK_Button.PerformClick()
                Assert.DoesNotContain(f, main.MdiChildren)
            End Sub)
    End Sub

    <Fact>
    Public Sub DigitalIO_BeforeConnecting_LeavesTheOutputCommandAlone()
        Drive(New Dictionary(Of Integer, Integer) From {{535, 5}})
        Run(Sub(main)
                main.DigitalIOConfigurationToolStripMenuItem.PerformClick()
                main.ConnectToolStripMenuItem1.PerformClick()
                ' Gives the window opened before connecting time to act; 535 must keep its 5
                ' afterwards.
                Pump(700)
                Assert.Equal(5, Register(535))
            End Sub)
    End Sub

End Class
