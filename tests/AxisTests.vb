''' <summary>
''' Drives the main window as a user would, one axis pair at a time. Each test seeds drive
''' registers, connects through the menu and opens the same window for axis 1 and axis 2. It then
''' checks the values shown, followed by the registers that the window's buttons write. Both makes
''' axis 2's copy of every seeded register differ by one, so a window that reads the other axis's
''' block fails the assertions. Each window is found by its Axis field with Single, so exactly one
''' window per axis must be open.
''' </summary>
Public Class AxisTests

    ''' <summary>Puts each pair in regs for axis 1, and at address + offset, value + 1, for axis 2.</summary>
    Private Shared Sub Both(ByVal regs As Dictionary(Of Integer, Integer), ByVal offset As Integer, ByVal ParamArray pairs() As Integer)
        ' Pairs are an address followed by a value, so an odd count makes pairs(i + 1) run past
        ' the end. For example, offset 192 with 141, 6 sets register 141 to 6 and register 333 to
        ' 7.
        For i As Integer = 0 To pairs.Length - 1 Step 2
            regs(pairs(i)) = pairs(i + 1)
            regs(pairs(i) + offset) = pairs(i + 1) + 1
        Next
    End Sub

    <Fact>
    Public Sub MotorParameters_ShowsAndAppliesEachAxis()
        Dim regs As New Dictionary(Of Integer, Integer)
        ' Parameter registers of axis 2 lie 192 above those of axis 1.
        Both(regs, 192, 141, 6, 142, 2500, 144, 120, 148, 34464, 149, 1, 229, 90)
        Drive(regs)
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                main.MotorParametersToolStripMenuItem1.PerformClick()
                main.MotorParametersToolStripMenuItem.PerformClick()
                Dim forms = {1, 2}.Select(Function(a) main.MdiChildren.OfType(Of Axis_Motor).Single(Function(x) x.Axis = a)).ToArray()
                ' 32-bit values span two words, low word first. Axis 1 has 1 * 65536 + 34464 =
                ' 100000 and axis 2 has 2 * 65536 + 34465 = 165537. Register 2500 is expected to
                ' show as 2.5, and 120 as 1.2.
                Assert.Equal({6, 2.5D, 1.2D, 100000, 90, 7, 2.501D, 1.21D, 165537, 91},
                             forms.SelectMany(Function(f) {f.M_POLE_PAIRS.Value, f.M_IN.Value, f.M_KT.Value, f.M_PPR.Value, f.M_PHASE.Value}))
                For a As Integer = 1 To 2
                    Dim f = forms(a - 1)
                    f.M_PPR.Value = 70000 + a
                    f.M_IN.Value = 1.5D
                    f.MB_APPLY.PerformClick()
                    Dim o As Integer = 192 * (a - 1)
                    ' 70001 splits into high word 1 and low word 4465, and 1.5 is stored as 1500.
                    ' The pole pair registers keep their seeded 6 and 7.
                    Assert.Equal({4464 + a, 1, 1500, 5 + a}, {Register(148 + o), Register(149 + o), Register(142 + o), Register(141 + o)})
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub AxisStatus_ShowsSetpointsAndLiveValuesAndCommandsEachAxis()
        Dim regs As New Dictionary(Of Integer, Integer)
        Both(regs, 192, 128, 3)
        ' Live and command registers of axis 2 lie 50 above those of axis 1, unlike the 192 of the
        ' parameter block.
        Both(regs, 50, 551, 0, 552, 1500, 553, 34464, 554, 1, 669, 1, 674, 2500)
        Drive(regs)
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                main.StatusToolStripMenuItem.PerformClick()
                main.StatusToolStripMenuItem1.PerformClick()
                Dim forms = {1, 2}.Select(Function(a) main.MdiChildren.OfType(Of AxisStatus).Single(Function(x) x.Axis = a)).ToArray()
                ' Axis 1 holds 0 at 551 (absolute), axis 2 holds 1 (relative).
                Assert.Equal({True, False}, forms.Select(Function(f) f.m_absrel.Checked))
                ' Mode register 128 holding 3 is expected to select index 1, and 4 on axis 2 to
                ' select index 0.
                Assert.Equal({1, 0}, forms.Select(Function(f) f.m_ControlMode.SelectedIndex))
                Assert.Equal({1.5D, 1.501D, 100000, 165537}, forms.Select(Function(f) f.m_TargetTorque.Value).Concat(forms.Select(Function(f) f.m_TargetSpeed.Value)))
                ' Live values arrive after the form opens, so the test waits for axis 2's last
                ' value before checking both axes.
                WaitFor(Function() forms(1).a_current.Text = "2.501")
                Assert.Equal({"2.500", " Over Voltage", "2.501", "Under Voltage"}, forms.SelectMany(Function(f) {f.a_current.Text, f.m_fault_text.Text}))
                For a As Integer = 1 To 2
                    Dim f = forms(a - 1), p As Integer = 192 * (a - 1), i As Integer = 50 * (a - 1)
                    f.m_ControlMode.SelectedIndex = 2
                    f.b_enable.PerformClick()
                    f.b_faultreset.PerformClick()
                    f.b_Halt.PerformClick()
                    f.m_TargetPosition.Value = -5
                    f.b_Begin.PerformClick()
                    ' −5 goes into 555 and 556 as a 32-bit two's complement value, 65531 low and
                    ' 65535 high. Register 551 keeps each axis's absolute/relative flag, and
                    ' choosing index 2 writes 1 to the mode register.
                    Assert.Equal({1, 1, 1, 1, 65531, 65535, a - 1, 1}, {Register(128 + p), Register(546 + i), Register(548 + i), Register(549 + i), Register(555 + i), Register(556 + i), Register(551 + i), Register(547 + i)})
                    f.b_disable.PerformClick()
                    Assert.Equal(0, Register(546 + i))
                Next
                ' A read that fails leaves the windows running: the tick and a mode choice go on.
                main.Timer.Enabled = False
                ' From here the drive answers every read and write with an error, because Check
                ' returns −1 when not connected.
                m_srv.CloseConnection()
                forms(0).m_ControlMode.SelectedIndex = 1
                Pump(2100)
                Assert.Equal(1, forms(0).m_ControlMode.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub CanOpenStatus_ShowsWordsAndNmtAndAppliesEachAxis()
        Dim regs As New Dictionary(Of Integer, Integer)
        Both(regs, 192, 250, 3, 251, &H1F)
        ' Axis 2 gets 0x238 as status word and 5 as NMT state, which the assertions expect to show
        ' as Fault and 0x5 - Operational.
        Both(regs, 50, 540, &HF, 668, &H237, 670, 3, 706, 4)
        Drive(regs)
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                main.StatusToolStripMenuItem3.PerformClick()
                main.StatusToolStripMenuItem2.PerformClick()
                Dim forms = {1, 2}.Select(Function(a) main.MdiChildren.OfType(Of Axis_CANOpen_Status).Single(Function(x) x.Axis = a)).ToArray()
                Assert.Equal({3D, 31D, 4D, 32D}, forms.SelectMany(Function(f) {f.M_NMT_STARTUP.Value, f.M_SW_MASK.Value}))
                WaitFor(Function() forms(1).M_NMT_STATUS.Text = "0x5 - Operational")
                Assert.Equal({"Operation Enable", "0x4 - Stopped", "3", "Fault", "0x5 - Operational", "4"},
                             forms.SelectMany(Function(f) {f.m_status_label.Text, f.M_NMT_STATUS.Text, f.M_CONTROL_MODE_DISPLAY.Text}))
                Assert.Equal({True, False, False, True}, forms.SelectMany(Function(f) {f.m_cw4.Checked, f.m_cw5.Checked}))
                For a As Integer = 1 To 2
                    forms(a - 1).M_NMT_STARTUP.Value = 10 + a
                    forms(a - 1).Button1.PerformClick()
                    ' The apply button writes both the startup value and the mask, and the mask
                    ' keeps its seeded 31 or 32.
                    Assert.Equal({10 + a, &H1F + a - 1}, {Register(250 + 192 * (a - 1)), Register(251 + 192 * (a - 1))})
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub PdoMapping_ShowsAddsRemovesResetsAndAppliesEachAxis()
        Dim regs As New Dictionary(Of Integer, Integer)
        Both(regs, 192, 264, &H201, 272, &H20, 273, &H6040, 294, 100)
        ' The mapped-entry counts are set directly, because Both would give axis 2 a count of 2 at
        ' 462.
        regs(270) = 1 : regs(462) = 1
        Drive(regs)
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                main.PDOMappingToolStripMenuItem1.PerformClick()
                main.PDOMappingToolStripMenuItem.PerformClick()
                Dim forms = {1, 2}.Select(Function(a) main.MdiChildren.OfType(Of Axis_CANOpen_Mapping).Single(Function(x) x.Axis = a)).ToArray()
                ' The entry text shows index 0x6040 and size 0x20 from registers 273 and 272. The
                ' COB-ID 0x201 shows as 513.
                Assert.Equal({"513 0x6040    0x00                 0x20 100", "514 0x6041    0x00                 0x21 101"},
                             forms.Select(Function(f) f.m_RPDO1_COBID.Value & " " & f.m_RPDO1_List.Items(0).ToString() & " " & f.m_TPDO1_Inhibit.Value))
                Dim f1 = forms(0)
                ' The handler fills the dialog that the add button opens and closes it with OK.
                Answer(Sub(d)
                           Dim p = CType(d, PDO_Mapping)
                           p.m_index.Value = &H6060 : p.m_subindex.Value = 1 : p.m_size.Value = 8
                           d.DialogResult = DialogResult.OK
                       End Sub)
                f1.B_RPDO1_ADD.PerformClick()
                f1.m_RPDO1_List.SelectedIndex = 0
                f1.B_RPDO1_REMOVE.PerformClick()
                f1.B_APPLY.PerformClick()
                ' Removing the first entry leaves only the added one. 272 = 0x108 packs subindex 1
                ' in the high byte and size 8 in the low byte, just as the seeded 0x20 meant
                ' subindex 0 and size 0x20.
                Assert.Equal({&H201, 0, 1, &H108, &H6060, 100}, {Register(264), Register(265), Register(270), Register(272), Register(273), Register(294)})
                forms(1).B_RESET.PerformClick()
                forms(1).B_APPLY.PerformClick()
                ' Reset followed by apply leaves axis 2's RPDO1 with COB-ID 512, 0x8000 at 457, no
                ' mapped entries and an inhibit time of 0.
                Assert.Equal({512, &H8000, 0, 0}, {Register(456), Register(457), Register(462), Register(486)})
            End Sub)
    End Sub

    <Fact>
    Public Sub AnalogOffset_ShowsAndAppliesEachAxis()
        ' 65036 is −500 as a 16-bit two's complement word.
        Drive(New Dictionary(Of Integer, Integer) From {{208, 65036}, {400, 250}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                main.OffsetCompeToolStripMenuItem.PerformClick()
                main.OffsetCompensationToolStripMenuItem.PerformClick()
                Dim forms = {1, 2}.Select(Function(a) main.MdiChildren.OfType(Of Tools_AnalogOffset).Single(Function(x) x.Axis = a)).ToArray()
                Assert.Equal({-500D, 250D}, forms.Select(Function(f) f.m_OFFSET.Value))
                forms(0).m_OFFSET.Value = -1200
                forms(0).MB_APPLY.PerformClick()
                forms(1).m_OFFSET.Value = 3000
                forms(1).MB_APPLY.PerformClick()
                ' −1200 is written back as 65536 − 1200 = 64336, because the drive keeps the low
                ' 16 bits.
                Assert.Equal({64336, 3000}, {Register(208), Register(400)})
            End Sub)
    End Sub

End Class
