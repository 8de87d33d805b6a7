''' <summary>
''' Drives an eight-trace capture through Modbus registers of unit 247 and turns the samples into a
''' file for an external viewer. At load, three rows of eight combo boxes are built from the SCOPE
''' section of the INI file, and LOAD_SCOPE_DATA fills them from the device's packed settings.
''' SCOPE_START writes those settings and the trigger block, then sets StartTrigger to 1. Timer_Tick
''' polls the status block at 1990, and when the counter reaches 256 it calls GetDataFromScope.
''' GetDataFromScope reads each trace, scales it, writes BSCOPE.GRF and starts Scope.exe.
''' StartTrigger and mRes are the state these routines share.
''' </summary>
Public Class Scope

    ''' <summary>
    ''' One combo per trace listing the INI signals S0..S(n-1); its SelectedIndex is the signal
    ''' number packed into bits 0-9 of the trace's setting word, and index 0 marks the trace as off
    ''' in the GRF file.
    ''' </summary>
    Public ValueArray As ComboArray
    ''' <summary>
    ''' One combo per trace holding channels " 1" to " 8"; its zero-based SelectedIndex is packed
    ''' into bits 13-15.
    ''' </summary>
    Public ChannelArray As ComboArray
    ''' <summary>
    ''' One combo per trace with eight colour names, one for each value of the 3-bit field in bits
    ''' 10-12; these combos are disabled, so they only reflect or keep the stored value.
    ''' </summary>
    Public ColorArray As ComboArray
    ''' <summary>
    ''' 1 while a capture is armed and Timer_Tick is waiting to download it, 0 otherwise.
    ''' </summary>
    Public StartTrigger As Integer

    ''' <summary>
    ''' Register 1993 divided by 1000, refreshed on each tick.
    ''' </summary>
    Public mResolution As Double
    ''' <summary>
    ''' The same value as mResolution, for example 0.5 when register 1993 holds 500. Scaling modes 2
    ''' and 3 multiply by it, and Scope_Load sets it once so LOAD_SCOPE_DATA can use it before the
    ''' first tick.
    ''' </summary>
    Public mRes As Double

    Private Sub Scope_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With Resume Next, a failed register read or a missing INI field skips only that
        ' statement, so the form still opens while disconnected.
        On Error Resume Next

        Dim n As Integer
        Dim idch As Integer

        Dim tmp As Object

        Dim ris As String = ""

        StartTrigger = 0

        ValueArray = New ComboArray(Me)
        ChannelArray = New ComboArray(Me)
        ColorArray = New ComboArray(Me)

        TrackBar.SetRange(0, 1000)

        ' Each S<index> entry is a ";"-separated record: field 0 is the name, 2 the scale, 3 the
        ' signed flag, 4 the transducer type, and 5 the scaling mode.
        Dim Keys = myIniFile.GetKeys("SCOPE")

        ' NUMBER gives how many S entries are listed in each value combo and in T_CHANNEL.
        FindKey(Keys, "NUMBER", ris)

        n = CInt(Val(ris))

        T_MODE.Items.Clear()
        T_MODE.Items.Add("    <=")
        T_MODE.Items.Add("    >=")
        ' Index 0 ("<=") is stored on the device as mode 1 and index 1 (">=") as mode 2, so ">="
        ' is the default.
        T_MODE.SelectedIndex = 1


        Dim registers4 As Object = vbEmpty

        If m_CONNECTED <> 0 Then
            m_srv.ReadOutputRegisters(247, 1990, 6, registers4, VariantType.Long)
        End If

        ' This equals register 1993 divided by 1000 and is computed before LOAD_SCOPE_DATA, which
        ' needs it for modes 2 and 3.
        mRes = 1 / (1000 / registers4(3))

        ' Builds eight rows of three combos at fixed x positions and fills them; the trigger list
        ' is filled once, on the last pass.
        For id = 0 To 7

            ChannelArray.AddNewCombo(10, 50)
            ColorArray.AddNewCombo(70, 70)
            ValueArray.AddNewCombo(150, 189)

            For idch = 0 To n - 1
                FindKey(Keys, "S" & idch, ris)

                tmp = Split(ris, ";")

                ' When a signal has a transducer, its type is appended to the name, for example
                ' "Load #1", so rows that share a name can be told apart.
                If tmp(4) = 0 Then
                    ValueArray(id).Items.Add(tmp(0))
                    If id = 7 Then T_CHANNEL.Items.Add(tmp(0))
                Else
                    ValueArray(id).Items.Add(tmp(0) & " #" & tmp(4))
                    If id = 7 Then T_CHANNEL.Items.Add(tmp(0) & " #" & tmp(4))
                End If
            Next

            If id = 7 Then T_CHANNEL.SelectedIndex = 0

            ValueArray(id).DropDownStyle = ComboBoxStyle.DropDownList
            ValueArray(id).SelectedIndex = 0


            For idch = 1 To 8
                ChannelArray(id).Items.Add(Str(idch))
            Next


            ChannelArray(id).DropDownStyle = ComboBoxStyle.DropDownList
            ' By default, trace k shows channel k+1.
            ChannelArray(id).SelectedIndex = id

            ColorArray(id).Enabled = False
            ColorArray(id).Items.Add("Black")
            ColorArray(id).Items.Add("Red")
            ColorArray(id).Items.Add("Green")
            ColorArray(id).Items.Add("Cyan")
            ColorArray(id).Items.Add("Magenta")
            ColorArray(id).Items.Add("Blu")
            ColorArray(id).Items.Add("Yellow")
            ColorArray(id).Items.Add("White")

            ColorArray(id).DropDownStyle = ComboBoxStyle.DropDownList
            ColorArray(id).SelectedIndex = 0

        Next

        ' Errors raised inside LOAD_SCOPE_DATA propagate back here, and Resume Next continues with
        ' the statements below.
        LOAD_SCOPE_DATA()

        ' Loaded is set only after the device values have been placed in the combos.
        ValueArray.Loaded = 1
        ColorArray.Loaded = 1
        ChannelArray.Loaded = 1

        ' The timer starts last, so polling begins only once all combos exist.
        Timer.Enabled = True

    End Sub

    ''' <summary>
    ''' Copies the device's stored trace settings and trigger block into the controls, then writes
    ''' the TrackBar position to register 1995; it does nothing while disconnected.
    ''' </summary>
    Sub LOAD_SCOPE_DATA()

        Dim ch As Integer
        Dim color As Integer
        Dim value As Integer

        Dim registers1 As Object = vbEmpty
        Dim registers2 As Object = vbEmpty
        Dim registers3 As Object = vbEmpty

        Dim con1 As Double
        Dim ris As Double
        Dim con2 As Double
        Dim raw As Double
        Dim ratio As Double

        Dim Keys As ArrayList
        Dim mA_mVA As String

        Dim M_INFO As Object

        Dim tipo As Integer

        If m_CONNECTED <> 0 Then
            ' Registers 120-127 hold one packed word per trace, and 115-119 hold trigger mode,
            ' trigger channel, the 32-bit trigger value in two words, and the delay.
            m_srv.ReadOutputRegisters(247, 120, 8, registers1, VariantType.Long)
            m_srv.ReadOutputRegisters(247, 115, 5, registers2, VariantType.Long)

            T_DELAY.Value = registers2(4)
            T_CHANNEL.SelectedIndex = registers2(1)
            ' Mode 1 maps back to "<="; any other value, including 0 for no trigger, shows ">=".
            If registers2(0) = 1 Then
                T_MODE.SelectedIndex = 0
            Else
                T_MODE.SelectedIndex = 1
            End If

            Keys = myIniFile.GetKeys("SCOPE")
            mA_mVA = ""

            ' The scale used for the trigger value comes from the INI entry of the trigger
            ' channel.
            FindKey(Keys, "S" & registers2(1), mA_mVA)

            M_INFO = Split(mA_mVA, ";")

            ris = Val(M_INFO(2))

            tipo = 0
            tipo = CInt(M_INFO(5))

            ' Transducer type 0 sets all four factors to 1. Types 1 and 2 each read four quotients
            ' of Build32 register pairs, from 232 and 218 or from 424 and 410.
            Select Case M_INFO(4)

                Case 0 ' NO TRANDUCER
                    con2 = 1
                    con1 = 1
                    raw = 1
                    ratio = 1

                Case 1 ' SG TRANDUCER

                    If m_CONNECTED <> 0 Then
                        m_srv.ReadOutputRegisters(247, 232, 12, registers3, VariantType.Long)
                        con1 = Build32(registers3(0), registers3(1)) / Build32(registers3(2), registers3(3))
                        con2 = Build32(registers3(4), registers3(5)) / Build32(registers3(6), registers3(7))
                        raw = Build32(registers3(8), registers3(9)) / Build32(registers3(10), registers3(11))

                        m_srv.ReadOutputRegisters(247, 218, 4, registers3, VariantType.Long)
                        ratio = Build32(registers3(0), registers3(1)) / Build32(registers3(2), registers3(3))
                    End If

                Case 2 ' 4x20

                    If m_CONNECTED <> 0 Then
                        m_srv.ReadOutputRegisters(247, 424, 12, registers3, VariantType.Long)
                        con1 = Build32(registers3(0), registers3(1)) / Build32(registers3(2), registers3(3))
                        con2 = Build32(registers3(4), registers3(5)) / Build32(registers3(6), registers3(7))
                        raw = Build32(registers3(8), registers3(9)) / Build32(registers3(10), registers3(11))

                        m_srv.ReadOutputRegisters(247, 410, 4, registers3, VariantType.Long)
                        ratio = Build32(registers3(0), registers3(1)) / Build32(registers3(2), registers3(3))
                    End If

            End Select

            ' The scaling mode picks which factor multiplies the base scale. Example: a scale of
            ' 10 with mode 2, con2 of 4 and mRes of 0.5 gives 20.
            Select Case tipo

                Case 0

                Case 1
                    ris = ris * con1
                Case 2
                    ris = ris * con2 * mRes
                Case 3
                    ris = ris * raw * mRes
                Case 4
                    ris = ris * ratio

            End Select

            ' A zero scale is replaced by 1, so the division below never divides by zero.
            If ris = 0 Then ris = 1

            ' The stored trigger value is shown divided by the scale; with a scale of 10, a stored
            ' value of 500 shows as 50. SCOPE_START multiplies by the same scale when writing.
            T_VALUE.Value = CDec(Build32(registers2(2), registers2(3)) / ris)

            For id = 0 To 7
                ' Unpacks the word: for 19461 (&H4C05), the channel index is 2, the colour is 3
                ' and the value index is 5.
                ch = (registers1(id) And &HE000) >> 13
                color = (registers1(id) And &H1C00) >> 10
                value = registers1(id) And &H3FF

                ChannelArray(id).SelectedIndex = ch
                ColorArray(id).SelectedIndex = color
                ValueArray(id).SelectedIndex = value

            Next id

            registers1(0) = TrackBar.Value

            m_srv.PresetSingleRegister(247, 1995, registers1(0))

        End If

    End Sub

    ''' <summary>
    ''' Packs the current selections and writes them to 120-127. The read beforehand gives
    ''' registers1 the eight elements that the loop assigns.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error Resume Next

        Dim registers1 As Object = vbEmpty

        If m_CONNECTED <> 0 Then
            m_srv.ReadOutputRegisters(247, 120, 8, registers1, VariantType.Long)
        End If

        Dim id As Integer

        For id = 0 To 7
            ' Channel*8192 shifts into bits 13-15 and colour*1024 into bits 10-12; for channel 2,
            ' colour 3 and value 5 this gives 19461.
            registers1(id) = CInt((ChannelArray(id).SelectedIndex * 8192 + ColorArray(id).SelectedIndex * 1024 + ValueArray(id).SelectedIndex) And &HFFFF)
        Next id


        If m_CONNECTED <> 0 Then
            m_srv.PresetMultipleRegisters(247, 120, 8, registers1)
        End If

    End Sub

    ''' <summary>
    ''' Arms a capture: writes the trace words, the trigger block and the TrackBar step, then sets
    ''' StartTrigger. It does nothing while a capture is already armed.
    ''' </summary>
    Sub SCOPE_START()

        On Error Resume Next

        Dim registers1 As Object = vbEmpty
        Dim registers2 As Object = vbEmpty
        Dim registers3 As Object = vbEmpty

        Dim id As Integer

        Dim con1 As Double
        Dim ris As Double
        Dim con2 As Double
        Dim raw As Double
        Dim ratio As Double

        Dim trigValue As Long

        Dim M_INFO As Object
        Dim Keys As ArrayList
        Dim mA_mVA As String
        Dim tipo As Integer

        If StartTrigger = 0 Then

            If m_CONNECTED <> 0 Then
                ' This read only gives registers1 eight elements; each is overwritten before
                ' anything is written.
                m_srv.ReadOutputRegisters(247, 1990, 8, registers1, VariantType.Long)
            End If


            For id = 0 To 7
                registers1(id) = CInt((ChannelArray(id).SelectedIndex * 8192 + ColorArray(id).SelectedIndex * 1024 + ValueArray(id).SelectedIndex) And &HFFFF)
            Next id

            If m_CONNECTED <> 0 Then
                m_srv.PresetMultipleRegisters(247, 120, 8, registers1)
            End If

            If m_CONNECTED <> 0 Then
                ' Trigger index 0 writes mode 0 and channel 0 with a scale of 1. Otherwise the
                ' mode is the T_MODE index plus 1, and the channel is the T_CHANNEL index.
                If T_CHANNEL.SelectedIndex = 0 Then
                    registers1(0) = 0
                    registers1(1) = 0
                    ris = 1
                Else
                    registers1(1) = T_CHANNEL.SelectedIndex
                    registers1(0) = T_MODE.SelectedIndex + 1

                    Keys = myIniFile.GetKeys("SCOPE")
                    mA_mVA = ""

                    FindKey(Keys, "S" & T_CHANNEL.SelectedIndex, mA_mVA)

                    M_INFO = Split(mA_mVA, ";")

                    ris = Val(M_INFO(2))

                    tipo = 0
                    tipo = CInt(M_INFO(5))

                    Select Case M_INFO(4)

                        Case 0 ' NO TRANDUCER
                            con2 = 1
                            con1 = 1
                            raw = 1
                            ratio = 1

                        Case 1 ' SG TRANDUCER

                            If m_CONNECTED <> 0 Then
                                m_srv.ReadOutputRegisters(247, 232, 12, registers3, VariantType.Long)
                                con1 = Build32(registers3(0), registers3(1)) / Build32(registers3(2), registers3(3))
                                con2 = Build32(registers3(4), registers3(5)) / Build32(registers3(6), registers3(7))
                                raw = Build32(registers3(8), registers3(9)) / Build32(registers3(10), registers3(11))

                                m_srv.ReadOutputRegisters(247, 218, 4, registers3, VariantType.Long)
                                ratio = Build32(registers3(0), registers3(1)) / Build32(registers3(2), registers3(3))
                            End If

                        Case 2 ' 4x20

                            If m_CONNECTED <> 0 Then
                                m_srv.ReadOutputRegisters(247, 424, 12, registers3, VariantType.Long)
                                con1 = Build32(registers3(0), registers3(1)) / Build32(registers3(2), registers3(3))
                                con2 = Build32(registers3(4), registers3(5)) / Build32(registers3(6), registers3(7))
                                raw = Build32(registers3(8), registers3(9)) / Build32(registers3(10), registers3(11))

                                m_srv.ReadOutputRegisters(247, 410, 4, registers3, VariantType.Long)
                                ratio = Build32(registers3(0), registers3(1)) / Build32(registers3(2), registers3(3))
                            End If

                    End Select

                    Select Case tipo

                        Case 0

                        Case 1
                            ris = ris * con1
                        Case 2
                            ris = ris * con2 * mRes
                        Case 3
                            ris = ris * raw * mRes
                        Case 4
                            ris = ris * ratio

                    End Select

                End If

                ' The displayed value is turned back into device units. Example: 50 with a scale
                ' of 10 stores 500.
                trigValue = T_VALUE.Value * ris

                ' The 32-bit value is split low word first; 70000 becomes 4464 and 1.
                registers1(2) = trigValue And &HFFFF
                registers1(3) = (trigValue And &HFFFF0000) >> 16
                registers1(4) = T_DELAY.Value

                ' Registers 115-119 receive mode, channel, low word, high word and delay, in that
                ' order.
                m_srv.PresetMultipleRegisters(247, 115, 5, registers1)

            End If

            registers1(0) = TrackBar.Value
            If m_CONNECTED <> 0 Then m_srv.PresetSingleRegister(247, 1995, registers1(0))

            If m_CONNECTED <> 0 Then
                ' StartTrigger becomes 1 only after this read of register 1999 succeeds while
                ' connected.
                m_srv.ReadOutputRegisters(247, 1999, 1, registers1, VariantType.Long)
                StartTrigger = 1
            End If

            ProgressBar.Minimum = 0
            ' The maximum is 256, matching the counter value at which Timer_Tick starts the
            ' download.
            ProgressBar.Maximum = 256
            ProgressBar.Value = 0

        End If

    End Sub

    Private Sub Start_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Button.Click

        ' When a capture is armed, the button only clears the flag, so Timer_Tick will not
        ' download it; nothing is sent to the device.
        If StartTrigger = 1 Then
            StartTrigger = 0
        Else
            SCOPE_START()
        End If

    End Sub

#Region "DataGet"

    ''' <summary>
    ''' Reads every trace's samples, divides each by that trace's scale, writes BSCOPE.GRF beside
    ''' the executable, and starts Scope.exe with LOAD.
    ''' </summary>
    Private Sub GetDataFromScope()

        Dim Keys As ArrayList = myIniFile.GetKeys("SCOPE")
        Dim objWriter As System.IO.StreamWriter
        Dim mA_mVA As Object
        Dim raw As Double
        Dim raw_1 As Double
        Dim raw_2 As Double
        Dim raw_3 As Double
        Dim raw_4 As Double
        Dim cycles As Integer
        Dim regPerBlock As Integer
        Dim mymatrix() As Double

        Dim registers1 As Object = vbEmpty
        Dim registers2 As Object = vbEmpty
        Dim registers3 As Object = vbEmpty

        Dim errcode As Integer
        Dim try_ As Integer

        If m_CONNECTED <> 0 Then
            errcode = 1
            try_ = 0
            ' Each read is retried up to ten times and stops at the first call that returns 0.
            Do Until (errcode = 0) Or (try_ = 10)
                try_ = try_ + 1
                errcode = m_srv.ReadOutputRegisters(247, 1990, 8, registers1, VariantType.Long)
            Loop
        End If

        ' Register 1991 gives the number of samples per trace.
        cycles = registers1(1)

        ReDim mymatrix(cycles * 8 + 100)

        ' Each 64-register read carries 32 samples, so 2*regPerBlock reads cover one trace; 256
        ' samples give regPerBlock 4 and eight reads.
        regPerBlock = CInt(cycles / 64)

        ProgressBar.Minimum = 0
        ProgressBar.Maximum = 7
        ProgressBar.Value = 0

        m_modus_err.Text = "---"

        mA_mVA = ""

        ' Both timers stop so that no tick polls the device or starts another download in the
        ' middle of this one.
        MainForm.Timer.Enabled = False

        Timer.Enabled = False

        ' Whatever ends the download, both timers run again.
        Try
            For id = 0 To 7

                Dim keystr As String = "S" & ValueArray(id).SelectedIndex
                Dim Ris As String = ""

                ' If the key is not found, mA_mVA keeps the fields of the previous trace.
                If FindKey(Keys, keystr, Ris) = 1 Then
                    mA_mVA = Split(Ris, ";")
                End If

                raw = Val(mA_mVA(2))

                If raw = 0 Then raw = 1

                Dim tipo As Integer
                tipo = 0

                tipo = CInt(mA_mVA(5))

                Select Case mA_mVA(4)

                    Case 0 ' NO TRANDUCER
                        raw_2 = 1
                        raw_3 = 1
                        raw_1 = 1
                        raw_4 = 1

                    Case 1 ' SG TRANDUCER

                        If m_CONNECTED <> 0 Then
                            m_srv.ReadOutputRegisters(247, 232, 12, registers2, VariantType.Long)
                            raw_1 = Build32(registers2(0), registers2(1)) / Build32(registers2(2), registers2(3))
                            raw_2 = Build32(registers2(4), registers2(5)) / Build32(registers2(6), registers2(7))
                            raw_3 = Build32(registers2(8), registers2(9)) / Build32(registers2(10), registers2(11))

                            m_srv.ReadOutputRegisters(247, 218, 4, registers2, VariantType.Long)
                            raw_4 = Build32(registers2(0), registers2(1)) / Build32(registers2(2), registers2(3))
                        End If

                    Case 2 ' 4x20

                        If m_CONNECTED <> 0 Then
                            m_srv.ReadOutputRegisters(247, 424, 12, registers2, VariantType.Long)
                            raw_1 = Build32(registers2(0), registers2(1)) / Build32(registers2(2), registers2(3))
                            raw_2 = Build32(registers2(4), registers2(5)) / Build32(registers2(6), registers2(7))
                            raw_3 = Build32(registers2(8), registers2(9)) / Build32(registers2(10), registers2(11))

                            m_srv.ReadOutputRegisters(247, 410, 4, registers2, VariantType.Long)
                            raw_4 = Build32(registers2(0), registers2(1)) / Build32(registers2(2), registers2(3))
                        End If

                End Select

                Select Case tipo

                    Case 0
                    Case 1
                        raw = raw * raw_1
                    Case 2
                        raw = raw * raw_2 * mRes
                    Case 3
                        raw = raw * raw_3 * mRes
                    Case 4
                        raw = raw * raw_4

                End Select


                ' Trace id occupies 2*cycles registers starting at 2000; with 256 samples, trace 1
                ' starts at 2512 and read i adds 64*(i-1).
                For i = 1 To 2 * regPerBlock

                    If (m_CONNECTED <> 0) Then

                        errcode = 1
                        try_ = 0
                        Do Until (errcode = 0) Or (try_ = 10)
                            try_ = try_ + 1
                            errcode = m_srv.ReadOutputRegisters(247, 2000 + 2 * cycles * id + 64 * (i - 1), 64, registers3, VariantType.Long)
                        Loop

                        ' A read that still fails after ten tries is reported with its hex code
                        ' and address. The samples are then taken from whatever registers3 held
                        ' before.
                        If errcode <> 0 Then
                            Me.m_modus_err.Text = "Error on Modbus [" & Hex(errcode) & "]  ADDR: " & (2000 + 2 * cycles * id + 64 * (i - 1))
                        End If
                    End If

                    For j = 0 To 31
                        Dim sample As Long
                        ' Each sample is the low word plus the high word times 65536. When field 3
                        ' is 1, SignedValueLong interprets it as signed.
                        sample = Convert.ToInt64(registers3(2 * j) + registers3(2 * j + 1) * 65536)
                        If Val(mA_mVA(3)) = 1 Then
                            ' The index is cycles*id + (i-1)*32 + j, so each trace fills one
                            ' contiguous run of cycles slots.
                            mymatrix(cycles * id + (i - 1) * 32 + j) = SignedValueLong(sample) / raw
                        Else
                            mymatrix(cycles * id + (i - 1) * 32 + j) = sample / raw
                        End If
                    Next j

                    ' The bar's range here is 0-7 and it advances once per trace.
                    ProgressBar.Value = id

                Next i
            Next

            Dim p As String

            p = Trim(System.Reflection.Assembly.GetExecutingAssembly().Location)
            p = System.IO.Path.GetDirectoryName(p)

            objWriter = System.IO.File.CreateText(System.IO.Path.Combine(p, "BSCOPE.GRF"))

            ' The header is registers 1993 and 1995 combined as step*(TrackBar+1), followed by the
            ' sample count.
            objWriter.WriteLine(registers1(3) * (registers1(5) + 1))
            objWriter.WriteLine(cycles)

            ' Three groups of eight lines follow: the value index, the channel number from 1 to 8,
            ' and a flag of 1. An unused trace writes -1 in all three groups.
            For id = 0 To 7
                If ValueArray(id).SelectedIndex = 0 Then
                    objWriter.WriteLine("-1")
                Else
                    objWriter.WriteLine(ValueArray(id).SelectedIndex)
                End If
            Next id

            For id = 0 To 7
                If ValueArray(id).SelectedIndex = 0 Then
                    objWriter.WriteLine("-1")
                Else
                    objWriter.WriteLine(ChannelArray(id).SelectedIndex + 1)
                End If
            Next id

            For id = 0 To 7
                If ValueArray(id).SelectedIndex = 0 Then
                    objWriter.WriteLine("-1")
                Else
                    objWriter.WriteLine("1")
                End If
            Next id

            objWriter.WriteLine("0")
            objWriter.WriteLine("0")

            For id = 0 To cycles * 8 - 1

                Dim s As String
                s = Str(mymatrix(id))
                ' Str already writes a decimal point; the Replace makes sure no comma reaches the
                ' file.
                s = Replace(s, ",", ".")
                objWriter.WriteLine(s)

            Next id

            objWriter.Close()
        Finally
            ' Finally restores both timers even when the download throws.
            MainForm.Timer.Enabled = True

            Timer.Enabled = True
        End Try

        If m_CONNECTED <> 0 Then Process.Start("Scope.exe", "LOAD")

    End Sub

    ''' <summary>
    ''' Any exception from the download is swallowed here, after the Finally block in
    ''' GetDataFromScope has restarted the timers.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        GetDataFromScope()

    End Sub

    ''' <summary>
    ''' Resets only the controls; the device keeps its settings until SCOPE_START writes them.
    ''' </summary>
    Private Sub Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reset.Click

        On Error Resume Next

        For i = 0 To 7
            ChannelArray(i).SelectedIndex = 0
            ColorArray(i).SelectedIndex = 0
            ValueArray(i).SelectedIndex = 0
        Next i

        T_DELAY.Value = 0
        T_CHANNEL.SelectedIndex = 0
        T_VALUE.Value = 0

    End Sub


    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick

        On Error Resume Next

        Dim registers7 As Object = vbEmpty
        Dim errcode As Integer

        If m_CONNECTED <> 0 Then

            ' Registers 1990-1995: 1990 is the status, 1991 the sample count, 1993 the time step,
            ' 1994 the progress counter, and 1995 is also shown.
            errcode = m_srv.ReadOutputRegisters(247, 1990, 6, registers7, VariantType.Long)

        End If

        mRes = 1 / (1000 / registers7(3))
        mResolution = registers7(3) / 1000

        ' Example: a step of 500 with the TrackBar at 9 shows a resolution of 5 ms, and 256
        ' samples show 1.28 s.
        counter.Text = " Resolution " & ((TrackBar.Value + 1) * registers7(3) / 1000) & " ms Time " & ((registers7(1) * ((TrackBar.Value + 1) * registers7(3) / 1000)) / 1000) & "s  Status: " & registers7(0) & " R:" & registers7(5) & " Cnt: " & registers7(4) & "T:" & StartTrigger

        If (registers7(4) <> 0) Or (registers7(4) = 0 And ProgressBar.Value <> 0) Or (registers7(4) <> 256) Then
            ' A counter outside the bar's range makes this assignment fail, and Resume Next leaves
            ' the bar as it was.
            ProgressBar.Value = registers7(4)
        End If

        ' The download happens once: the flag is cleared before GetDataFromScope runs, so later
        ' ticks at 256 do not repeat it.
        If (m_CONNECTED And StartTrigger = 1) And (registers7(4) = 256) Then
            StartTrigger = 0
            GetDataFromScope()
        End If

    End Sub

    ''' <summary>
    ''' Opens the viewer on the last written file without reading the device.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Process.Start("Scope.exe", "LOAD")
    End Sub
#End Region

End Class
