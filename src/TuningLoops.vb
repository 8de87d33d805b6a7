''' <summary>
''' Windows form that tunes one of two axes by reading and writing registers through m_srv, with
''' three tabs for the c_, v_ and p_ loop tests. Load picks the register bases from m_Axis and reads
''' the tick and resolution that the later timing math divides by. Each tab switch refills a
''' 128-register cache in aVal0 and aVal1, writes the tab's mode code when register BaseOutput+2
''' differs from it, and fills the controls through GetIndex. The Apply routines write the controls
''' back to the same offsets from m_BaseAddress. A Start button applies the settings, configures
''' mScope, toggles input registers and launches ThreadTask, which after mTime milliseconds clears
''' an input and releases the mStart guard that blocks overlapping runs.
''' </summary>
Public Class TuningLoops

    ''' <summary>
    ''' Expected to be 1 or 2; Load assigns the base addresses only for those values, and Timer_Tick
    ''' and the Start buttons branch on it the same way.
    ''' </summary>
    Public m_Axis As Integer
    '--------------------------------------
    Public m_BaseAddress As Integer
    ''' <summary>
    ''' Its +2 offset is read before each mode change and before each input write.
    ''' </summary>
    Public m_BaseOutput As Integer
    ''' <summary>
    ''' Base of the command registers; Start, ThreadTask, ENABLE and DISABLE write 0 or 1 to its
    ''' offsets +6, +7 and +8.
    ''' </summary>
    Public m_BaseInput As Integer
    '--------------------------------------
    Private mTime As Integer
    ''' <summary>
    ''' Read from register 1993 at Load; the Start buttons scale sample counts by mTick / 1000.
    ''' </summary>
    Private mTick As Long
    Private trd As Threading.Thread
    ''' <summary>
    ''' True from an accepted Start click until ThreadTask finishes; while it is set, every Start
    ''' button refuses another run.
    ''' </summary>
    Private mStart As Boolean
    ''' <summary>
    ''' -4 for the c_ run, -3 for v_, -1 for p_, 0 when idle; ThreadTask reads it to choose which
    ''' input register to clear.
    ''' </summary>
    Private mMode As Integer
    ''' <summary>
    ''' A 32-bit value from two registers times 4, read at Load; the profile estimate divides the
    ''' distance by it.
    ''' </summary>
    Private mResolution As Long
    ''' <summary>
    ''' Copy of registers m_BaseAddress to +63, refilled on every tab change; GetIndex serves
    ''' indices 0 to 63 from it.
    ''' </summary>
    Private aVal0 As Object
    ''' <summary>
    ''' Copy of registers m_BaseAddress + 64 to +127, serving GetIndex indices 64 to 127.
    ''' </summary>
    Private aVal1 As Object
    Private aVal2 As Object

    '------------------------------------------------------------------------
    Private Sub TuningLoops_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "Tuning Axis #" & CStr(m_Axis)
        mStart = False
        '------------------------------------------ Axis Parmaters
        If m_Axis = 1 Then
            ' Any m_Axis other than 1 or 2 leaves the public base fields as the caller set them.
            m_BaseAddress = 128
            m_BaseOutput = 668
            m_BaseInput = 540
        End If
        '------------------------------------------
        If m_Axis = 2 Then
            m_BaseAddress = 320
            m_BaseOutput = 718
            m_BaseInput = 590
        End If

        ' Defaults for the c_ test; these three are only written by C_APPLY_SUB and never loaded
        ' back from registers.
        c_FREQ.Value = 25
        c_DUTY.Value = 50
        c_DELAY.Value = 3
        c_AUTOSCOPE.Checked = True
        v_AUTOSCOPE.Checked = True
        p_AUTOSCOPE.Checked = True

        If m_CONNECTED Then
            Dim mVal0
            Dim mVal1


            mVal0 = 0
            mVal1 = 0
            ' When disconnected, mTick and mResolution stay 0 and the register reads are skipped.
            m_srv.ReadOutputRegisters(247, 1993, 1, mVal0)
            mTick = mVal0(0)
            ' A zero tick would make the mTick / 1000 divisions in the Start buttons fail, so it
            ' is forced to 1.
            If mTick = 0 Then
                mTick = 1
            End If
            m_srv.ReadOutputRegisters(247, m_BaseAddress + 20, 2, mVal1)
            ' Low word first, then times 4: low 2500 and high 0 give 10000; low 4 and high 1 give
            ' (4 + 65536) * 4 = 262160.
            mResolution = CLng((mVal1(0) + 65536 * mVal1(1)) * 4)

        End If
        Timer.Enabled = True
        ' A tab that is already selected raises no SelectedIndexChanged, so switching to tab 1 and
        ' back to tab 0 forces tab 0's controls to be loaded from the registers when the form
        ' opens.
        TabControl1.SelectTab(1)
        TabControl1.SelectTab(0)

    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick

        Select Case m_Axis
            Case 1
                ' Bit value 2 of output word 49 is the same bit c_START_Click requires; while it
                ' is clear the alert panels and label are shown.
                If (Axis1_Outputs(49) And 2) = 2 Then
                    Panel_Alert.Visible = False
                    Panel_Motor.Visible = False
                    Label_Alert.Visible = False
                Else
                    Panel_Alert.Visible = True
                    Panel_Motor.Visible = True
                    Label_Alert.Visible = True
                End If
            Case 2
                If (Axis2_Outputs(49) And 2) = 2 Then
                    Panel_Alert.Visible = False
                    Panel_Motor.Visible = False
                    Label_Alert.Visible = False
                Else
                    Panel_Alert.Visible = True
                    Panel_Motor.Visible = True
                    Label_Alert.Visible = True
                End If
        End Select
    End Sub
    Private Sub c_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_APPLY.Click
        C_APPLY_SUB()
    End Sub
    '-----------------------------------------------------
    Private Sub v_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v_APPLY.Click
        v_APPLY_SUB()
    End Sub
    '-----------------------------------------------------
    Private Sub p_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_APPLY.Click
        p_APPLY_SUB()
    End Sub
    '-----------------------------------------------------
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The sender is the TabControl, so its SelectedIndex picks which loop's controls are
        ' filled.
        Dim LaTab As TabControl

        Dim aVal

        LaTab = sender
        aVal = 0
        ' The caches are emptied on every switch; when disconnected they stay empty and GetIndex
        ' is never reached.
        aVal0 = vbEmpty
        aVal1 = vbEmpty
        aVal2 = vbEmpty
        If m_CONNECTED Then

            ' Both 64-register halves must be read before any GetIndex call below.
            m_srv.ReadOutputRegisters(247, m_BaseAddress, 64, aVal0)
            m_srv.ReadOutputRegisters(247, m_BaseAddress + 64, 64, aVal1)
            Select Case LaTab.SelectedIndex
                Case 0
                    ' &HFFFFFFFC, &HFFFFFFFD and &HFFFFFFFF are the Integer literals -4, -3 and
                    ' -1, matching the mMode each Start sets. Only when register BaseOutput+2
                    ' differs is BaseInput+6 written 0 and then the code written to m_BaseAddress,
                    ' in that order.
                    m_srv.ReadOutputRegisters(247, m_BaseOutput + 2, 1, aVal)
                    If aVal(0) <> &HFFFFFFFC Then
                        aVal(0) = 0
                        m_srv.PresetSingleRegister(247, m_BaseInput + 6, aVal(0))
                        aVal(0) = &HFFFFFFFC
                        m_srv.PresetSingleRegister(247, m_BaseAddress, aVal(0))
                    End If
                    ' Offsets 6 and 7 are the same ones C_APPLY_SUB writes the c_ gains to.
                    c_KP.Value = GetIndex(6)
                    c_KI.Value = GetIndex(7)
                Case 1
                    m_srv.ReadOutputRegisters(247, m_BaseOutput + 2, 1, aVal)
                    If aVal(0) <> &HFFFFFFFD Then
                        aVal(0) = 0
                        m_srv.PresetSingleRegister(247, m_BaseInput + 6, aVal(0))
                        aVal(0) = &HFFFFFFFD
                        m_srv.PresetSingleRegister(247, m_BaseAddress, aVal(0))
                    End If
                    v_KP.Value = GetIndex(8)
                    v_KI.Value = GetIndex(9)
                    ' 32-bit values sit low word first in two registers: low 34464 and high 1 give
                    ' 34464 + 65536 = 100000, the inverse of the split in v_APPLY_SUB.
                    v_DISTANCE.Value = GetIndex(86) + 65536 * GetIndex(87)
                    v_SPEED.Value = GetIndex(32) + 65536 * GetIndex(33)
                    v_ACC.Value = GetIndex(26) + 65536 * GetIndex(27)
                    v_DEC.Value = GetIndex(28) + 65536 * GetIndex(29)
                    v_SPEEDF.Value = GetIndex(72)
                    v_TORQUEF.Value = GetIndex(73)
                Case 2
                    m_srv.ReadOutputRegisters(247, m_BaseOutput + 2, 1, aVal)
                    If aVal(0) <> &HFFFFFFFF Then
                        aVal(0) = 0
                        m_srv.PresetSingleRegister(247, m_BaseInput + 6, aVal(0))
                        aVal(0) = &HFFFFFFFF
                        m_srv.PresetSingleRegister(247, m_BaseAddress, aVal(0))
                    End If
                    ' Offset 10 is written back by p_APPLY_SUB; offsets 86, 32, 26, 28, 72 and 73
                    ' are shared with the v_ tab, so both tabs show and write the same registers.
                    p_KP.Value = GetIndex(10)
                    p_DISTANCE.Value = GetIndex(86) + 65536 * GetIndex(87)
                    p_SPEED.Value = GetIndex(32) + 65536 * GetIndex(33)
                    p_ACC.Value = GetIndex(26) + 65536 * GetIndex(27)
                    p_DEC.Value = GetIndex(28) + 65536 * GetIndex(29)
                    p_SPEEDF.Value = GetIndex(72)
                    p_TORQUEF.Value = GetIndex(73)
                    ' Shown divided by 1000 and written back times 1000: a register value of 1500
                    ' shows as 1.5.
                    p_VFF.Value = GetIndex(11) / 1000

            End Select
        End If
    End Sub
    '------------------------------------------------------
    Private Function GetIndex(ByVal I As Integer) As UShort
        ' Index 0 to 63 comes from aVal0 and 64 to 127 from aVal1 at I - 64, so GetIndex(86) reads
        ' aVal1(22), register m_BaseAddress + 86. Any other index assigns nothing and returns the
        ' UShort default 0, so every result lies in 0 to 65535.
        If I < 64 Then
            GetIndex = aVal0(I)
        End If
        If I > 63 And I < 128 Then
            GetIndex = aVal1(I - 64)
        End If

    End Function
    '------------------------------------------------------
    Private Sub v_APPLY_SUB()
        Dim aVal

        If m_CONNECTED Then
            aVal = 0
            ' The two values read from register 0 are overwritten before use; the code relies on
            ' the read to leave an array in aVal for the aVal(0) and aVal(1) assignments.
            m_srv.ReadOutputRegisters(247, 0, 2, aVal)
            aVal(0) = v_KP.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 8, aVal(0))
            aVal(0) = v_KI.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 9, aVal(0))
            ' Low and high words of the 32-bit value: 100000 gives 34464 and 1, sent to +86 and
            ' +87 in one multiple-register write.
            aVal(0) = System.Convert.ToInt64(v_DISTANCE.Value) And &HFFFFL
            aVal(1) = (System.Convert.ToInt64(v_DISTANCE.Value) And &HFFFF0000) >> 16
            m_srv.PresetMultipleRegisters(247, m_BaseAddress + 86, 2, aVal)
            '------------------------------------------------
            aVal(0) = System.Convert.ToInt64(v_SPEED.Value) And &HFFFFL
            aVal(1) = (System.Convert.ToInt64(v_SPEED.Value) And &HFFFF0000) >> 16
            m_srv.PresetMultipleRegisters(247, m_BaseAddress + 32, 2, aVal)
            '------------------------------------------------
            aVal(0) = System.Convert.ToInt64(v_ACC.Value) And &HFFFFL
            aVal(1) = (System.Convert.ToInt64(v_ACC.Value) And &HFFFF0000) >> 16
            m_srv.PresetMultipleRegisters(247, m_BaseAddress + 26, 2, aVal)
            '------------------------------------------------
            aVal(0) = System.Convert.ToInt64(v_DEC.Value) And &HFFFFL
            aVal(1) = (System.Convert.ToInt64(v_DEC.Value) And &HFFFF0000) >> 16
            m_srv.PresetMultipleRegisters(247, m_BaseAddress + 28, 2, aVal)
            '------------------------------------------------
            aVal(0) = v_SPEEDF.Value
            ' Offsets 72 and 73 hold single-register values, written one at a time.
            m_srv.PresetSingleRegister(247, m_BaseAddress + 72, aVal(0))
            '------------------------------------------------
            aVal(0) = v_TORQUEF.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 73, aVal(0))

        End If

    End Sub
    '------------------------------------------------------
    Private Sub p_APPLY_SUB()
        Dim aVal

        If m_CONNECTED Then
            aVal = 0
            ' Same read-then-overwrite as v_APPLY_SUB, writing the shared offsets plus 10 and 11.
            m_srv.ReadOutputRegisters(247, 0, 2, aVal)
            aVal(0) = p_KP.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 10, aVal(0))
            aVal(0) = System.Convert.ToInt64(p_DISTANCE.Value) And &HFFFFL
            aVal(1) = (System.Convert.ToInt64(p_DISTANCE.Value) And &HFFFF0000) >> 16
            m_srv.PresetMultipleRegisters(247, m_BaseAddress + 86, 2, aVal)
            '------------------------------------------------
            aVal(0) = System.Convert.ToInt64(p_SPEED.Value) And &HFFFFL
            aVal(1) = (System.Convert.ToInt64(p_SPEED.Value) And &HFFFF0000) >> 16
            m_srv.PresetMultipleRegisters(247, m_BaseAddress + 32, 2, aVal)
            '------------------------------------------------
            aVal(0) = System.Convert.ToInt64(p_ACC.Value) And &HFFFFL
            aVal(1) = (System.Convert.ToInt64(p_ACC.Value) And &HFFFF0000) >> 16
            m_srv.PresetMultipleRegisters(247, m_BaseAddress + 26, 2, aVal)
            '------------------------------------------------
            aVal(0) = System.Convert.ToInt64(p_DEC.Value) And &HFFFFL
            aVal(1) = (System.Convert.ToInt64(p_DEC.Value) And &HFFFF0000) >> 16
            m_srv.PresetMultipleRegisters(247, m_BaseAddress + 28, 2, aVal)
            '------------------------------------------------
            aVal(0) = p_SPEEDF.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 72, aVal(0))
            '------------------------------------------------
            aVal(0) = p_TORQUEF.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 73, aVal(0))
            '------------------------------------------------
            aVal(0) = p_VFF.Value * 1000
            ' Inverse of the /1000 display scaling: 1.5 is written as 1500.
            m_srv.PresetSingleRegister(247, m_BaseAddress + 11, aVal(0))
        End If

    End Sub
    '------------------------------------------------------
    Private Sub C_APPLY_SUB()
        Dim aVal

        If m_CONNECTED Then
            aVal = 0
            ' One value is enough here because every write below is single-register.
            m_srv.ReadOutputRegisters(247, 0, 1, aVal)
            aVal(0) = c_KP.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 6, aVal(0))
            aVal(0) = c_KI.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 7, aVal(0))

            aVal(0) = c_FREQ.Value
            ' Frequency, duty and delay go to offsets 83, 85 and 84; the tab load never reads them
            ' back.
            m_srv.PresetSingleRegister(247, m_BaseAddress + 83, aVal(0))
            aVal(0) = c_DUTY.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 85, aVal(0))
            aVal(0) = c_DELAY.Value
            m_srv.PresetSingleRegister(247, m_BaseAddress + 84, aVal(0))
        End If

    End Sub
    '------------------------------------------------------
    Private Sub c_START_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_START.Click
        Dim LOK As Integer
        Dim aVal
        aVal = 0
        LOK = 0
        ' mStart is set on the UI thread and cleared only by ThreadTask or the refusal below, so a
        ' second click during a run stops here.
        If mStart Then
            MsgBox("Another Tuning Process is Running")
            Exit Sub
        End If
        mStart = True
        mMode = -4
        Select Case m_Axis
            Case 1
                ' LOK becomes -1 only when the bit Timer_Tick tests is set; otherwise the guard
                ' and mode are reset so a later click can start.
                If (Axis1_Outputs(49) And 2) = 2 Then
                    LOK = -1
                End If
            Case 2
                If (Axis2_Outputs(49) And 2) = 2 Then
                    LOK = -1
                End If
        End Select
        If LOK = 0 Then
            MsgBox("The First commutation is not valid!")
            mStart = False
            mMode = 0
            Exit Sub
        End If
        ' The settings are written before the scope is set up and the inputs are toggled, so the
        ' run uses what the controls show.
        C_APPLY_SUB()
        MainForm.ACTIVATE_SCOPE()
        mScope.LOAD_SCOPE_DATA()
        mScope.ChannelArray(0).SelectedIndex = 0
        mScope.ChannelArray(1).SelectedIndex = 1
        mScope.ChannelArray(2).SelectedIndex = 1
        If c_AUTOSCOPE.Checked Then
            mScope.ValueArray(3).SelectedIndex = 0
            mScope.ValueArray(4).SelectedIndex = 0
            mScope.ValueArray(5).SelectedIndex = 0
            mScope.ValueArray(6).SelectedIndex = 0
            mScope.ValueArray(7).SelectedIndex = 0
        End If

        Select Case m_Axis
            Case 1
                ' Each axis-2 scope index is the axis-1 index plus 34 (14 to 48, 7 to 41, 8 to
                ' 42), a pattern every Start keeps.
                mScope.ValueArray(0).SelectedIndex = 14
                mScope.ValueArray(1).SelectedIndex = 7
                mScope.ValueArray(2).SelectedIndex = 8
                If c_AUTOSCOPE.Checked Then
                    mScope.T_CHANNEL.SelectedIndex = 7
                End If
            Case 2
                mScope.ValueArray(0).SelectedIndex = 48
                mScope.ValueArray(1).SelectedIndex = 41
                mScope.ValueArray(2).SelectedIndex = 42
                If c_AUTOSCOPE.Checked Then
                    mScope.T_CHANNEL.SelectedIndex = 41
                End If
        End Select


        If m_CONNECTED And c_AUTOSCOPE.Checked Then
            mScope.T_DELAY.Value = 3
            m_srv.ReadOutputRegisters(247, m_BaseAddress + 14, 1, aVal)
            ' Trigger level is register m_BaseAddress + 14 divided by 4000.
            mScope.T_VALUE.Value = aVal(0) / 4000
            mScope.T_MODE.SelectedIndex = 1
            Dim mL As Integer
            ' Steps = ((1000 + 1000 * duty / 100) / frequency + both delays) / 256 / (mTick /
            ' 1000). With defaults 25, 50, 3, 3 and mTick 100: (60 + 6) / 256 / 0.1 = 2.58, CInt
            ' gives 3, trackbar 2.
            mL = CInt(((1000 + (1000 * c_DUTY.Value) / 100) / c_FREQ.Value + mScope.T_DELAY.Value + c_DELAY.Value) / 256 / (mTick / 1000))
            mScope.TrackBar.Value = mL - 1
        End If

        ' The scope starts before the input registers change below.
        mScope.SCOPE_START()

        If m_CONNECTED Then
            '-------------------------------------- Recupera il modo     
            m_srv.ReadOutputRegisters(247, m_BaseOutput + 2, 1, aVal)
            ' +7 is cleared, +6 set to 1, then +7 set to 1, so +7 goes from 0 to 1 only while +6
            ' is already 1; the read above only supplies aVal's array.
            aVal(0) = 0
            m_srv.PresetSingleRegister(247, m_BaseInput + 7, aVal(0))
            aVal(0) = 1
            m_srv.PresetSingleRegister(247, m_BaseInput + 6, aVal(0))
            aVal(0) = 1
            m_srv.PresetSingleRegister(247, m_BaseInput + 7, aVal(0))

            ' The c_ run waits a fixed 1000 ms before ThreadTask clears +6.
            mTime = 1000
            trd = New Threading.Thread(AddressOf ThreadTask)
            ' A background thread does not keep the process running if the application exits
            ' during the wait.
            trd.IsBackground = True
            trd.Start()
        End If

    End Sub
    '-------------------------------------------------
    Private Sub v_START_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v_START.Click
        Dim aVal
        aVal = 0

        If mStart Then
            MsgBox("Another Tuning Process is Running")
            Exit Sub
        End If
        ' The profile time below divides by speed, acc and dec.
        If v_AUTOSCOPE.Checked And (v_SPEED.Value = 0 Or v_ACC.Value = 0 Or v_DEC.Value = 0) Then
            MsgBox("Speed, Acceleration and Deceleration must not be 0!")
            Exit Sub
        End If
        mStart = True
        '--------------------------------------- 
        mMode = -3
        ' mMode -3 makes ThreadTask clear +7 at the end; the profile below is computed from the
        ' values just written.
        v_APPLY_SUB()
        MainForm.ACTIVATE_SCOPE()
        mScope.LOAD_SCOPE_DATA()
        mScope.ChannelArray(0).SelectedIndex = 0
        mScope.ChannelArray(1).SelectedIndex = 1
        mScope.ChannelArray(2).SelectedIndex = 1
        mScope.ChannelArray(3).SelectedIndex = 2
        mScope.ChannelArray(4).SelectedIndex = 2

        If v_AUTOSCOPE.Checked Then
            mScope.ValueArray(5).SelectedIndex = 0
            mScope.ValueArray(6).SelectedIndex = 0
            mScope.ValueArray(7).SelectedIndex = 0
        End If

        Select Case m_Axis
            Case 1
                mScope.ValueArray(0).SelectedIndex = 19
                mScope.ValueArray(1).SelectedIndex = 10
                mScope.ValueArray(2).SelectedIndex = 11
                mScope.ValueArray(3).SelectedIndex = 13
                mScope.ValueArray(4).SelectedIndex = 14
                If v_AUTOSCOPE.Checked Then
                    mScope.T_CHANNEL.SelectedIndex = 13
                End If
            Case 2
                mScope.ValueArray(0).SelectedIndex = 53
                mScope.ValueArray(1).SelectedIndex = 44
                mScope.ValueArray(2).SelectedIndex = 45
                mScope.ValueArray(3).SelectedIndex = 47
                mScope.ValueArray(4).SelectedIndex = 48
                If v_AUTOSCOPE.Checked Then
                    mScope.T_CHANNEL.SelectedIndex = 47
                End If
        End Select

        If m_CONNECTED And v_AUTOSCOPE.Checked Then
            '-----------------------------------------------
            'This is an Absolutely target course, with zero initial velocity and zero velocity at arrival to the target. We assume an ideal constant velocity profile with no inertia along the travel.
            'The acceleration and deceleration phases are identical but still independent.
            'Acceleration is constant to provide a parabolic segment of the trajectory
            'Deceleration is also constant to provide another parabolic segment of the trajectory
            'Speed is constant in the centre segment of the trajectory
            Dim mstep As Integer
            mScope.T_DELAY.Value = 3

            ' Trigger level is a quarter of the requested speed.
            mScope.T_VALUE.Value = v_SPEED.Value / 4

            mScope.T_MODE.SelectedIndex = 1
            Dim SA, SDEC As Double
            Dim Track, Speed, Acc, Dec As Double
            Dim t1, t2, t3 As Double
            ' Distance is scaled by 6.28 / mResolution and the other three by 6.28 / 60 before the
            ' profile times are computed.
            Track = CDbl(v_DISTANCE.Value * 6.28 / mResolution)
            Speed = CDbl(v_SPEED.Value * 6.28 / 60)
            Acc = CDbl(v_ACC.Value * 6.28 / 60)
            Dec = CDbl(v_DEC.Value * 6.28 / 60)
            ' Start refuses a speed, acc or dec of 0, which would make these Double divisions give
            ' Infinity or NaN and the CInt below throw.
            t1 = Speed / Acc
            t3 = Speed / Dec
            ' SA and SDEC are the distances covered while ramping up to Speed and back down to
            ' zero.
            SA = 0.5 * Acc * t1 * t1
            SDEC = 0.5 * Dec * t3 * t3
            ' Example: Track 10, Speed 2, Acc 1, Dec 1 give t1 = t3 = 2 and SA = SDEC = 2, so t2 =
            ' (10 - 4) / 2 = 3, total 7.
            If (SA + SDEC) < (Track) Then ' we require an intermediate section with constant velocity
                t2 = (Track - SA - SDEC) / Speed
            Else
                ' The ramps alone reach or pass Track, so Speed is never held: Track 1 with Acc =
                ' Dec = 1 gives t1 = t3 = 1 and t2 = 0.
                t1 = System.Math.Sqrt(Track / Acc)
                t3 = System.Math.Sqrt(Track / Dec)
                t2 = 0# ' noACC-DEC To USER_SPEED segment
            End If
            ' Shows the estimated profile time t1 + t2 + t3.
            Label22.Text = "Time: " & t1 + t3 + t2
            mstep = CInt((t1 + t3 + t2) * 1000 * 2 * 1.03 / 256 / (mTick / 1000))
            mScope.TrackBar.Value = mstep + 1
            mTime = 1000 + 2500 * (t1 + t3 + t2)
            ' TrackBar and mTime take their final values from these two lines, independent of the
            ' profile time: with mTick 100, 3000 / 25.6 = 117.2 gives 117, and mTime = 118 * 25.6
            ' + 1000 = 4020.8, rounded to 4021 ms.
            mScope.TrackBar.Value = CInt(3000 / (256 * (mTick / 1000)))
            mTime = CInt((mScope.TrackBar.Value + 1) * 256 * (mTick / 1000) + 1000)
        Else
            ' Without auto-scope the wait follows the user's trackbar: (steps + 1) * 256 * mTick /
            ' 1000 ms plus 1000.
            mTime = CInt((mScope.TrackBar.Value + 1) * 256 * (mTick / 1000) + 1000)
        End If

        mScope.SCOPE_START()

        If m_CONNECTED Then
            '-------------------------------------- Recupera il modo     
            m_srv.ReadOutputRegisters(247, m_BaseOutput + 2, 1, aVal)
            ' Same input sequence as the c_ run; for this mode ThreadTask later clears +7 rather
            ' than +6.
            aVal(0) = 0
            m_srv.PresetSingleRegister(247, m_BaseInput + 7, aVal(0))
            aVal(0) = 1
            m_srv.PresetSingleRegister(247, m_BaseInput + 6, aVal(0))
            aVal(0) = 1
            m_srv.PresetSingleRegister(247, m_BaseInput + 7, aVal(0))

            trd = New Threading.Thread(AddressOf ThreadTask)
            trd.IsBackground = True
            trd.Start()
        End If

    End Sub
    '-------------------------------------------------
    Private Sub p_START_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_START.Click
        Dim aVal
        aVal = 0

        If mStart Then
            MsgBox("Another Tuning Process is Running")
            Exit Sub
        End If
        ' The profile time below divides by speed, acc and dec.
        If p_AUTOSCOPE.Checked And (p_SPEED.Value = 0 Or p_ACC.Value = 0 Or p_DEC.Value = 0) Then
            MsgBox("Speed, Acceleration and Deceleration must not be 0!")
            Exit Sub
        End If
        mStart = True
        '--------------------------------------- 
        mMode = -1
        ' mMode -1 also makes ThreadTask clear +7 at the end.
        p_APPLY_SUB()
        MainForm.ACTIVATE_SCOPE()
        mScope.LOAD_SCOPE_DATA()
        mScope.ChannelArray(0).SelectedIndex = 0
        mScope.ChannelArray(1).SelectedIndex = 0
        mScope.ChannelArray(2).SelectedIndex = 1
        mScope.ChannelArray(3).SelectedIndex = 1
        mScope.ChannelArray(4).SelectedIndex = 2
        mScope.ChannelArray(5).SelectedIndex = 3
        mScope.ChannelArray(6).SelectedIndex = 3
        If p_AUTOSCOPE.Checked Then
            mScope.ValueArray(7).SelectedIndex = 0
        End If

        Select Case m_Axis
            Case 1
                ' The p_ run sets seven scope channels, again plus 34 per index for axis 2.
                mScope.ValueArray(0).SelectedIndex = 10
                mScope.ValueArray(1).SelectedIndex = 11
                mScope.ValueArray(2).SelectedIndex = 13
                mScope.ValueArray(3).SelectedIndex = 14
                mScope.ValueArray(4).SelectedIndex = 20
                mScope.ValueArray(5).SelectedIndex = 18
                mScope.ValueArray(6).SelectedIndex = 19
                If p_AUTOSCOPE.Checked Then
                    mScope.T_CHANNEL.SelectedIndex = 13
                End If
            Case 2
                mScope.ValueArray(0).SelectedIndex = 44
                mScope.ValueArray(1).SelectedIndex = 45
                mScope.ValueArray(2).SelectedIndex = 47
                mScope.ValueArray(3).SelectedIndex = 48
                mScope.ValueArray(4).SelectedIndex = 54
                mScope.ValueArray(5).SelectedIndex = 52
                mScope.ValueArray(6).SelectedIndex = 53
                If p_AUTOSCOPE.Checked Then
                    mScope.T_CHANNEL.SelectedIndex = 47
                End If
        End Select

        If m_CONNECTED And p_AUTOSCOPE.Checked Then
            Dim mstep As Integer
            mScope.T_DELAY.Value = 3

            mScope.T_VALUE.Value = p_SPEED.Value / 4

            mScope.T_MODE.SelectedIndex = 1
            Dim SA, SDEC As Double
            Dim Track, Speed, Acc, Dec As Double
            Dim t1, t2, t3 As Double
            ' Same ramp-and-cruise estimate as v_START_Click, built from the p_ controls.
            Track = CDbl(p_DISTANCE.Value * 6.28 / mResolution)
            Speed = CDbl(p_SPEED.Value * 6.28 / 60)
            Acc = CDbl(p_ACC.Value * 6.28 / 60)
            Dec = CDbl(p_DEC.Value * 6.28 / 60)
            t1 = Speed / Acc
            t3 = Speed / Dec
            SA = 0.5 * Acc * t1 * t1
            SDEC = 0.5 * Dec * t3 * t3
            If (SA + SDEC) < (Track) Then ' we require an intermediate section with constant velocity
                t2 = (Track - SA - SDEC) / Speed
            Else
                t1 = System.Math.Sqrt(Track / Acc)
                t3 = System.Math.Sqrt(Track / Dec)
                t2 = 0# ' no ACC-DEC To USER_SPEED segment
            End If
            Label22.Text = "Time: " & t1 + t3 + t2
            mstep = CInt((t1 + t3 + t2) * 1000 * 2 * 1.03 / 256 / (mTick / 1000))

            mTime = 1000 + 2500 * (t1 + t3 + t2)
            mScope.TrackBar.Value = mstep + 1
            ' As in v_START_Click, these two lines fix the final trackbar and mTime.
            mScope.TrackBar.Value = CInt(3000 / (256 * (mTick / 1000)))
            mTime = CInt((mScope.TrackBar.Value + 1) * 256 * (mTick / 1000) + 1000)

        Else
            mTime = CInt((mScope.TrackBar.Value + 1) * 256 * (mTick / 1000) + 1000)
        End If

        mScope.SCOPE_START()

        If m_CONNECTED Then
            '-------------------------------------- Recupera il modo     
            m_srv.ReadOutputRegisters(247, m_BaseOutput + 2, 1, aVal)
            ' Same +7, +6, +7 order as the other Start buttons.
            aVal(0) = 0
            m_srv.PresetSingleRegister(247, m_BaseInput + 7, aVal(0))
            aVal(0) = 1
            m_srv.PresetSingleRegister(247, m_BaseInput + 6, aVal(0))
            aVal(0) = 1
            m_srv.PresetSingleRegister(247, m_BaseInput + 7, aVal(0))

            trd = New Threading.Thread(AddressOf ThreadTask)
            trd.IsBackground = True
            trd.Start()
        End If

    End Sub
    '-----------------------------------------------------
    Private Sub ThreadTask()
        Dim aVal
        '------------------------------------------------------
        System.Threading.Thread.Sleep(mTime)
        aVal = 0
        ' If the connection dropped during the wait, no input is cleared, but the guard is still
        ' released.
        If m_CONNECTED Then
            '-------------------------------------- Recupera il modo     
            m_srv.ReadOutputRegisters(247, m_BaseOutput + 2, 1, aVal)
            ' The c_ run (-4) ends by clearing +6; the v_ and p_ runs (-3, -1) clear +7, the input
            ' their Start raised last.
            If mMode = -4 Then
                aVal(0) = 0
                m_srv.PresetSingleRegister(247, m_BaseInput + 6, aVal(0))
            End If
            If (mMode = -1) Or (mMode = -3) Then
                aVal(0) = 0
                m_srv.PresetSingleRegister(247, m_BaseInput + 7, aVal(0))
            End If
        End If
        ' Reset last, from the worker thread; clearing mStart is what lets the next Start click
        ' proceed.
        mMode = 0
        mStart = False

    End Sub
    '-----------------------------------------------------
    Private Sub DISABLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DISABLE.Click
        Dim aVal
        aVal = 0

        If m_CONNECTED Then
            '-------------------------------------- Recupera il modo     
            m_srv.ReadOutputRegisters(247, m_BaseOutput + 2, 1, aVal)
            ' +8 and +6 are written 0, then after 10 ms +8 is written 1, so +8 sees 0 then 1 while
            ' +6 stays 0.
            aVal(0) = 0
            m_srv.PresetSingleRegister(247, m_BaseInput + 8, aVal(0))
            m_srv.PresetSingleRegister(247, m_BaseInput + 6, aVal(0))
            System.Threading.Thread.Sleep(10)
            aVal(0) = 1
            m_srv.PresetSingleRegister(247, m_BaseInput + 8, aVal(0))

        End If
    End Sub
    '-----------------------------------------------------
    Private Sub ENABLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENABLE.Click
        Dim aVal
        aVal = 0

        If m_CONNECTED Then
            '-------------------------------------- Recupera il modo     
            m_srv.ReadOutputRegisters(247, m_BaseOutput + 2, 1, aVal)
            ' Sets +6 to 1, the input each Start sets before raising +7 and that tab changes clear
            ' before a mode write.
            aVal(0) = 1
            m_srv.PresetSingleRegister(247, m_BaseInput + 6, aVal(0))
        End If

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub
End Class
