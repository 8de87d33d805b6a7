''' <summary>
''' Shows and edits the drive settings of one axis, 1 or 2 as chosen by the Axis field, reading and
''' writing device registers through m_srv. The Load handler sets the numeric ranges and the
''' control-mode list, copies the commanded values from the axis's register blocks into the
''' controls, then starts a two-second timer. Each tick refreshes fault text, current, speed,
''' position and I2T from the Axis1_Outputs or Axis2_Outputs array and re-reads the control mode,
''' locking the mode list while the drive reports itself enabled. The buttons write back to the same
''' addresses Load reads, so reads and writes share one register layout per axis. Choosing a mode
''' writes it to the device and enables just the fields that mode uses.
''' </summary>
Public Class AxisStatus

    ''' <summary>
    ''' Selects the register block for every read and write: 1 and 2 have their own addresses, and
    ''' any other value makes Load, the timer and the buttons skip all device access. It must be set
    ''' before the form loads.
    ''' </summary>
    Public Axis As Integer
    Private Sub AxisStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any error in the rest of Load is skipped, so a failed read leaves the affected controls
        ' at their defaults and the form still opens and starts its timer.
        On Error Resume Next
        Me.Text = "Axis #" & Axis & " Status"
        ' Milliseconds, so the display refreshes every two seconds once Load enables the timer at
        ' its end.
        Timer.Interval = 2000
        ' Setto il massimo e minimo dei campi
        m_TargetPosition.Minimum = Int32.MinValue
        m_TargetPosition.Maximum = 2147483648

        m_MaxSpeed.Minimum = Int32.MinValue
        m_MaxSpeed.Maximum = 2147483648

        m_TargetSpeed.Minimum = Int32.MinValue
        m_TargetSpeed.Maximum = 2147483648

        m_dec.Minimum = 0
        m_dec.Maximum = 2147483648

        m_acc.Minimum = 0
        m_acc.Maximum = 2147483648

        m_StopDeleceration.Minimum = 0
        m_StopDeleceration.Maximum = 2147483648

        ' Torque is entered in whole units but sent as thousandths, so this range maps to register
        ' values from -50000 to 50000.
        m_TargetTorque.Minimum = -50
        m_TargetTorque.Maximum = 50

        ' Metto i modi di controllo disponibili:
        m_ControlMode.Items.Add(New ModeInfo("Current Mode", "4"))
        m_ControlMode.Items.Add(New ModeInfo("Velocity Mode", "3"))
        m_ControlMode.Items.Add(New ModeInfo("Position Mode", "1"))
        m_ControlMode.Items.Add(New ModeInfo("Position Tuning", "-1"))
        m_ControlMode.Items.Add(New ModeInfo("Velocity Tuning", "-3"))
        m_ControlMode.Items.Add(New ModeInfo("Current Tuning", "-4"))
        m_ControlMode.Items.Add(New ModeInfo("IP Mode", "7"))
        m_ControlMode.Items.Add(New ModeInfo("Homing Mode", "6"))

        ' questa è una variable generica che serve per contenere i valori a 32 bit
        Dim valore As Object = CType(0, VariantType)
        Dim valore_d As Double

        Select Case Axis
            Case 1
                If m_CONNECTED Then
                    ' Registers 128 (axis 1) and 320 (axis 2) hold the control mode, the same
                    ' addresses the mode handler writes.
                    m_srv.ReadOutputRegisters(247, 128, 2, valore) ' legge le variabili comandate
                    SelectMode(valore(0))

                    ' Reads 551 to 565: index 0 is absolute/relative, 1 the torque, 2 and 3 the
                    ' speed words, 4 and 5 the position words, matching the addresses b_Begin
                    ' writes.
                    m_srv.ReadOutputRegisters(247, 551, 15, valore) ' legge le variabili comandate

                    ' A register value of 0 means absolute, which b_Begin writes back as 0 when
                    ' this box is checked.
                    m_absrel.Checked = valore(0) = 0
                    ' Stored in thousandths; b_Begin multiplies by 1000 to undo this, so a stored
                    ' 2500 shows as 2.5.
                    valore_d = SignedValue(valore(1)) / 1000
                    m_TargetTorque.Value = valore_d
                    ' Combines two 16-bit words with the first as the low word: words 4464 and 1
                    ' give 4464 + 65536 = 70000.
                    m_TargetSpeed.Value = SignedValueLong(valore(2) + (65536 * valore(3)))

                    m_TargetPosition.Value = SignedValueLong(valore(4) + (65536 * valore(5)))

                    ' Reads 153 to 162: index 0 is the profiler flag, then low/high word pairs for
                    ' acceleration (154), deceleration (156), stop deceleration (158) and maximum
                    ' speed (160).
                    m_srv.ReadOutputRegisters(247, 153, 10, valore) ' legge le variabili comandate

                    ' Only a stored 1 checks the profiler box; any other value leaves it
                    ' unchecked.
                    If valore(0) = 1 Then
                        m_Profiler.Checked = True
                    Else
                        m_Profiler.Checked = False
                    End If


                    m_acc.Value = SignedValueLong(valore(1) + (65536 * valore(2)))
                    m_dec.Value = SignedValueLong(valore(3) + (65536 * valore(4)))
                    m_StopDeleceration.Value = SignedValueLong(valore(5) + (65536 * valore(6)))
                    m_MaxSpeed.Value = SignedValueLong(valore(7) + (65536 * valore(8)))
                End If
            Case 2
                If m_CONNECTED Then
                    ' Same layout as axis 1, with the mode at 320, the motion block at 601 (50
                    ' above axis 1) and the profile block at 345 (192 above axis 1).
                    m_srv.ReadOutputRegisters(247, 320, 2, valore) ' legge le variabili comandate
                    SelectMode(valore(0))
                    m_srv.ReadOutputRegisters(247, 601, 15, valore) ' legge le variabili comandate

                    m_absrel.Checked = valore(0) = 0
                    valore_d = SignedValue(valore(1)) / 1000
                    m_TargetTorque.Value = valore_d
                    m_TargetSpeed.Value = SignedValueLong(valore(2) + (65536 * valore(3)))

                    m_TargetPosition.Value = SignedValueLong(valore(4) + (65536 * valore(5)))


                    m_srv.ReadOutputRegisters(247, 345, 10, valore) ' legge le variabili comandate

                    If valore(0) = 1 Then
                        m_Profiler.Checked = True
                    Else
                        m_Profiler.Checked = False
                    End If


                    m_acc.Value = SignedValueLong(valore(1) + (65536 * valore(2)))
                    m_dec.Value = SignedValueLong(valore(3) + (65536 * valore(4)))
                    m_StopDeleceration.Value = SignedValueLong(valore(5) + (65536 * valore(6)))
                    m_MaxSpeed.Value = SignedValueLong(valore(7) + (65536 * valore(8)))

                End If

        End Select

        ' accende il Timer
        Timer.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes a single 0 to the axis enable register (546 or 596); b_enable writes 0 then 1 to the
    ''' same address.
    ''' </summary>
    Private Sub b_disable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_disable.Click
        Dim valore As Object = CType(0, VariantType)

        If m_CONNECTED Then
            ' The read only supplies an array for valore; its contents are overwritten before the
            ' write.
            m_srv.ReadOutputRegisters(247, 0, 2, valore) ' legge le variabili comandate
            Select Case Axis
                Case 1
                    valore(0) = 0
                    m_srv.PresetSingleRegister(247, 546, valore(0))
                Case 2
                    valore(0) = 0
                    m_srv.PresetSingleRegister(247, 596, valore(0))
            End Select


        End If
    End Sub

    ''' <summary>
    ''' Refreshes the read-only displays from the Axis1_Outputs/Axis2_Outputs arrays; only the
    ''' control mode is read from the device here.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' variable generica che serve se volete anche solo scrivere sullo schermo il valore di un registro Modbus
        Dim valore As Object = CType(0, VariantType)
        Dim valore_c As Object = CType(0, VariantType)
        Dim valore_s As Object = CType(0, VariantType)


        ' abilita/disabilita gli oggetti che no dovrebbero essere modificati
        Dim tmpval As Integer
        Select Case Axis
            Case 1
                ' Bit 0 of entry 49 marks the drive as enabled; while it is set the mode list is
                ' locked so the mode cannot be changed on a running drive.
                tmpval = Axis1_Outputs(49) 'stato locale drive
                If tmpval And &H1 Then
                    'Drive abilitato:
                    m_ControlMode.Enabled = False
                Else
                    'Drive disabilitato:
                    m_ControlMode.Enabled = True
                End If

            Case 2
                tmpval = Axis2_Outputs(49) 'stato locale drive
                If tmpval And &H1 Then
                    'Drive abilitato:
                    m_ControlMode.Enabled = False
                Else
                    'Drive disabilitato:
                    m_ControlMode.Enabled = True
                End If
        End Select

        ' qui andrebbe fatto il caso per duplex....ecc.... è lo stesso del codice dopo....io faro' comandare solo cio' che ho nell'indirizzo di controllo, 1 e basta
        Select Case Axis
            Case 1


                ' SelectMode runs only when the read returns 0; if the register now holds another
                ' mode, changing SelectedIndex raises SelectedIndexChanged, which re-enables the
                ' fields and writes that mode back to the same register.
                If m_srv.ReadOutputRegisters(247, 128, 2, valore) = 0 Then SelectMode(valore(0)) ' legge le variabili comandate

                ' Shows the fault word in decimal and hex, e.g. 5 appears as "5 - [0x5]", followed
                ' by its decoded text.
                m_faultreg.Text = Axis1_Outputs(1) & " - [0x" & Hex(Axis1_Outputs(1)) & "]"
                m_fault_text.Text = FillFaultText(Axis1_Outputs(1))

                ' Current is shown in thousandths with three decimals, the same scaling Load uses
                ' for target torque.
                a_current.Text = Format(SignedValue(Axis1_Outputs(6)) / 1000, "0.000")
                ' Speed and position are each built from a pair of entries (14/15 and 24/25) into
                ' one 32-bit value.
                a_speed.Text = Format(SignedValueLong(Build32(Axis1_Outputs(14), Axis1_Outputs(15))), "0")

                a_pos.Text = SignedValueLong(Build32(Axis1_Outputs(24), Axis1_Outputs(25)))

                m_I2T.Value = Axis1_Outputs(36)
            Case 2
                If m_srv.ReadOutputRegisters(247, 320, 2, valore) = 0 Then SelectMode(valore(0)) ' legge le variabili comandate

                m_faultreg.Text = Axis2_Outputs(1) & " - [0x" & Hex(Axis2_Outputs(1)) & "]"
                m_fault_text.Text = FillFaultText(Axis2_Outputs(1))


                a_current.Text = Format(SignedValue(Axis2_Outputs(6)) / 1000, "0.000")
                a_speed.Text = Format(SignedValueLong(Build32(Axis2_Outputs(14), Axis2_Outputs(15))), "0")

                a_pos.Text = SignedValueLong(Build32(Axis2_Outputs(24), Axis2_Outputs(25)))

                m_I2T.Value = Axis2_Outputs(36)

        End Select


    End Sub

    ''' <summary>
    ''' Builds the fault description by testing bits 0 to 10 in order and appending each set bit's
    ''' text, so 0x5 gives Over Voltage followed by Peak Motor Current. A value of 0 gives " Servo
    ''' Ready"; a value with only bits above 0x400 gives an empty string.
    ''' </summary>
    Public Function FillFaultText(ByVal Axis_Fault As Integer) As String
        Dim cad As String = ""

        If Axis_Fault = 0 Then cad = " Servo Ready"
        If (Axis_Fault And &H1) = 1 Then ' =1
            cad = cad & " Over Voltage"
        End If
        If (Axis_Fault And &H2) = 2 Then ' =2
            cad = cad & "Under Voltage"
        End If
        If (Axis_Fault And &H4) = 4 Then ' =4
            cad = cad & "Peak Motor Current"
        End If
        If (Axis_Fault And &H8) = 8 Then
            cad = cad & "Rated Motor Current"
        End If
        If (Axis_Fault And &H10) = 16 Then ' =10H
            cad = cad & "Short Circuit"
        End If
        If (Axis_Fault And &H20) = 32 Then
            cad = cad & "Rated Brake Current"
        End If
        If (Axis_Fault And &H40) = 64 Then ' Hall Sensors Problem
            cad = cad & "Hall Sensors Problem"
        End If
        If (Axis_Fault And &H80) = 128 Then
            cad = cad & "Analog Input Error"
        End If
        If (Axis_Fault And &H100) = 256 Then ' =100h
            cad = cad & "Position Tracking Error"
        End If
        If (Axis_Fault And &H200) = 512 Then ' =200h
            cad = cad & "Velocity Tracking Error"
        End If
        If (Axis_Fault And &H400) = 1024 Then ' =400h (aggiunto)
            cad = cad & "Over Velocity"
        End If


        Return cad
    End Function

    ''' <summary>
    ''' Maps a mode code to its index in the list filled by Load, e.g. 7 selects index 6, "IP Mode";
    ''' an unknown code leaves the selection unchanged.
    ''' </summary>
    Public Sub SelectMode(ByVal Mode As Integer)
        Select Case SignedValue(Mode)
            Case 4 ' corrente
                m_ControlMode.SelectedIndex = 0
            Case 3 ' velocità
                m_ControlMode.SelectedIndex = 1
            Case 1 ' position mode
                m_ControlMode.SelectedIndex = 2
            Case 7 ' IP mode
                m_ControlMode.SelectedIndex = 6
            Case 6 ' homing mode
                m_ControlMode.SelectedIndex = 7

            Case -1 ' modo tuning in posizioneo
                m_ControlMode.SelectedIndex = 3
            Case -3 ' modo tuning in velocita
                m_ControlMode.SelectedIndex = 4
            Case -4 ' modo tuning corrente
                m_ControlMode.SelectedIndex = 5
        End Select
    End Sub

    ''' <summary>
    ''' Enables only the inputs that b_Begin's values matter for in each mode: velocity uses speed
    ''' and ramps, current uses torque only, position uses position, limits and absolute/relative.
    ''' Every other mode, tuning, IP and homing, disables all of them.
    ''' </summary>
    Private Sub ChangeMode(ByVal Mode As Integer)
        Select Case Mode
            Case 3 ' vel
                m_TargetTorque.Enabled = False
                m_TargetSpeed.Enabled = True
                m_TargetPosition.Enabled = False
                m_MaxSpeed.Enabled = False
                m_acc.Enabled = True
                m_dec.Enabled = True
                m_absrel.Enabled = False
                m_StopDeleceration.Enabled = True
                m_Profiler.Enabled = True
            Case 4 ' per la corrente
                m_TargetTorque.Enabled = True
                m_TargetSpeed.Enabled = False
                m_TargetPosition.Enabled = False
                m_MaxSpeed.Enabled = False
                m_acc.Enabled = False
                m_dec.Enabled = False
                m_absrel.Enabled = False
                m_StopDeleceration.Enabled = False
                m_Profiler.Enabled = False
            Case 1
                m_TargetTorque.Enabled = False
                m_TargetSpeed.Enabled = False
                m_TargetPosition.Enabled = True
                m_MaxSpeed.Enabled = True
                m_acc.Enabled = True
                m_dec.Enabled = True
                m_absrel.Enabled = True
                m_StopDeleceration.Enabled = True
                m_Profiler.Enabled = True
            Case Else
                m_TargetTorque.Enabled = False
                m_TargetSpeed.Enabled = False
                m_TargetPosition.Enabled = False
                m_MaxSpeed.Enabled = False
                m_acc.Enabled = False
                m_dec.Enabled = False
                m_absrel.Enabled = False
                m_StopDeleceration.Enabled = False
                m_Profiler.Enabled = False
        End Select
    End Sub

    Private Sub m_ControlMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ControlMode.SelectedIndexChanged
        ' scegliere fra corrente e velocita' assolute e relative
        Dim valore As Object = New Object(1) {}
        Dim mode As ModeInfo

        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, 0, 2, valore) ' legge le variabili comandate
        End If

        ' Assumes an item is selected; the handler runs only when the index changes, which Load
        ' and SelectMode set to a valid item.
        mode = m_ControlMode.SelectedItem

        ' Cambio le abilitazioni del resto della form
        ChangeMode(mode.GetMode)

        ' The selected mode code is written to 128 or 320, the same register SelectMode reads, so
        ' the device and the list stay in step.
        valore(0) = mode.GetMode

        ' setta la modalita' di controllo
        Select Case Axis
            Case 1
                If m_CONNECTED Then
                    m_srv.PresetSingleRegister(247, 128, valore(0))
                End If
            Case 2
                If m_CONNECTED Then
                    m_srv.PresetSingleRegister(247, 320, valore(0))

                End If

        End Select
    End Sub

    ''' <summary>
    ''' Writes 0 then 1 to the enable register (546 or 596), so each click produces a change from 0
    ''' to 1 even when it already held 1.
    ''' </summary>
    Private Sub b_enable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_enable.Click
        Dim valore As Object = CType(0, VariantType)

        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, 0, 2, valore) ' legge le variabili comandate
            Select Case Axis
                Case 1
                    valore(0) = 0
                    m_srv.PresetSingleRegister(247, 546, valore(0))
                    valore(0) = 1
                    m_srv.PresetSingleRegister(247, 546, valore(0))
                Case 2
                    valore(0) = 0
                    m_srv.PresetSingleRegister(247, 596, valore(0))
                    valore(0) = 1
                    m_srv.PresetSingleRegister(247, 596, valore(0))
            End Select


        End If
    End Sub

    ''' <summary>
    ''' Same 0-then-1 sequence as b_enable, on the fault reset register 548 or 598.
    ''' </summary>
    Private Sub b_faultreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_faultreset.Click
        Dim valore As Object = CType(0, VariantType)

        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, 0, 2, valore) ' legge le variabili comandate
            Select Case Axis
                Case 1
                    valore(0) = 0
                    m_srv.PresetSingleRegister(247, 548, valore(0))
                    valore(0) = 1
                    m_srv.PresetSingleRegister(247, 548, valore(0))
                Case 2
                    valore(0) = 0
                    m_srv.PresetSingleRegister(247, 598, valore(0))
                    valore(0) = 1
                    m_srv.PresetSingleRegister(247, 598, valore(0))


            End Select

        End If
    End Sub

    ''' <summary>
    ''' Toggles the halt register (549 or 599): a stored 1 becomes 0 and any other value becomes 1,
    ''' so one button both sets and clears halt.
    ''' </summary>
    Private Sub b_Halt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Halt.Click
        Dim valore As Object = CType(0, VariantType)

        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, 0, 2, valore) ' legge le variabili comandate
            Select Case Axis
                Case 1
                    m_srv.ReadOutputRegisters(247, 549, 1, valore) ' legge halt status
                    If valore(0) = 1 Then
                        valore(0) = 0
                    Else
                        valore(0) = 1
                    End If
                    m_srv.PresetSingleRegister(247, 549, valore(0))
                Case 2
                    m_srv.ReadOutputRegisters(247, 599, 1, valore) ' legge halt status
                    If valore(0) = 1 Then ' halt attivo
                        valore(0) = 0
                    Else
                        valore(0) = 1
                    End If
                    m_srv.PresetSingleRegister(247, 599, valore(0))


            End Select

        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' Writes every motion parameter for the axis to the registers Load reads, then writes 0 and 1
    ''' to register 547 or 597 to start the move. The control mode is not written here; the mode
    ''' list handler already wrote it.
    ''' </summary>
    Private Sub b_Begin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Begin.Click
        Dim valore As Object = CType(0, VariantType)

        If m_CONNECTED Then

            ' prima leggo tutto cio' che gia' c'e', scrivero i valori piu' avanti, tranne ovviamente la control mode
            m_srv.ReadOutputRegisters(247, 0, 4, valore) ' legge le variabili comandate
            Select Case Axis
                Case 1
                    If m_absrel.Checked Then
                        valore(0) = 0 ' posizione assoluta
                    Else
                        valore(0) = 1 ' posizione relativa
                    End If
                    m_srv.PresetSingleRegister(247, 551, valore(0)) ' set del relativo o assoluto

                    ' ora scrivo il NON-target position (sono in assoluto)
                    valore(0) = m_TargetTorque.Value * 1000
                    m_srv.PresetSingleRegister(247, 552, valore(0))
                    ' "Target Speed" 
                    valore(0) = CType(m_TargetSpeed.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_TargetSpeed.Value, Int64) And &HFFFF0000) >> 16  ' LSW-MSW
                    m_srv.PresetMultipleRegisters(247, 553, 2, valore)

                    valore(0) = CType(m_TargetPosition.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_TargetPosition.Value, Int64) And &HFFFF0000) >> 16
                    m_srv.PresetMultipleRegisters(247, 555, 2, valore)

                    ' "acc"
                    valore(0) = CType(m_acc.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_acc.Value, Int64) And &HFFFF0000) >> 16
                    ' Acceleration, deceleration, maximum speed and stop deceleration go to the
                    ' pairs 154, 156, 160 and 158, matching the word pairs Load reads from 153
                    ' onward.
                    m_srv.PresetMultipleRegisters(247, 154, 2, valore)
                    ' "dec"
                    valore(0) = CType(m_dec.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_dec.Value, Int64) And &HFFFF0000) >> 16
                    m_srv.PresetMultipleRegisters(247, 156, 2, valore)
                    ' "max vel"
                    valore(0) = CType(m_MaxSpeed.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_MaxSpeed.Value, Int64) And &HFFFF0000) >> 16
                    m_srv.PresetMultipleRegisters(247, 160, 2, valore)

                    If m_Profiler.Checked Then
                        valore(0) = 1 ' Profiler Attivato
                    Else
                        valore(0) = 0 ' Profiler Disattivato
                    End If
                    ' The profiler flag at 153 is the single register Load reads as index 0 of the
                    ' profile block.
                    m_srv.PresetSingleRegister(247, 153, valore(0))

                    valore(0) = CType(m_StopDeleceration.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_StopDeleceration.Value, Int64) And &HFFFF0000) >> 16
                    m_srv.PresetMultipleRegisters(247, 158, 2, valore)

                    ' The start register is set to 0 and then 1 so that every click produces a
                    ' change from 0 to 1, as with enable and fault reset.
                    valore(0) = 0  ' Blocco eseguito
                    m_srv.PresetSingleRegister(247, 547, valore(0))
                    valore(0) = 1  ' Blocco eseguito
                    m_srv.PresetSingleRegister(247, 547, valore(0))

                Case 2
                    If m_absrel.Checked Then
                        valore(0) = 0 ' posizione assoluta
                    Else
                        valore(0) = 1 ' posizione relativa
                    End If
                    ' Axis 2 writes the same sequence at its own addresses: 601 to 606 for the
                    ' motion values, 345 to 353 for the profile, and 597 to start.
                    m_srv.PresetSingleRegister(247, 601, valore(0)) ' set del relativo o assoluto

                    ' ora scrivo il NON-target position (sono in assoluto)
                    valore(0) = m_TargetTorque.Value * 1000
                    m_srv.PresetSingleRegister(247, 602, valore(0))
                    ' "Target Speed" 
                    valore(0) = CType(m_TargetSpeed.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_TargetSpeed.Value, Int64) And &HFFFF0000) >> 16  ' LSW-MSW
                    m_srv.PresetMultipleRegisters(247, 603, 2, valore)
                    ' "Target Position" 
                    valore(0) = CType(m_TargetPosition.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_TargetPosition.Value, Int64) And &HFFFF0000) >> 16  ' LSW-MSW
                    m_srv.PresetMultipleRegisters(247, 605, 2, valore)
                    ' "acc"
                    valore(0) = CType(m_acc.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_acc.Value, Int64) And &HFFFF0000) >> 16
                    m_srv.PresetMultipleRegisters(247, 346, 2, valore)
                    ' "dec"
                    valore(0) = CType(m_dec.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_dec.Value, Int64) And &HFFFF0000) >> 16
                    m_srv.PresetMultipleRegisters(247, 348, 2, valore)
                    ' "max vel"
                    valore(0) = CType(m_MaxSpeed.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_MaxSpeed.Value, Int64) And &HFFFF0000) >> 16
                    m_srv.PresetMultipleRegisters(247, 352, 2, valore)


                    If m_Profiler.Checked Then
                        valore(0) = 1 ' Profiler Attivato
                    Else
                        valore(0) = 0 ' Profiler Disattivato
                    End If
                    m_srv.PresetSingleRegister(247, 345, valore(0))

                    valore(0) = CType(m_StopDeleceration.Value, Int64) And &HFFFF&  ' MSW-LSW
                    valore(1) = (CType(m_StopDeleceration.Value, Int64) And &HFFFF0000) >> 16
                    m_srv.PresetMultipleRegisters(247, 350, 2, valore)

                    valore(0) = 0  ' Blocco eseguito
                    m_srv.PresetSingleRegister(247, 597, valore(0))
                    valore(0) = 1  ' Blocco eseguito
                    m_srv.PresetSingleRegister(247, 597, valore(0))


            End Select

        End If
    End Sub

    ''' <summary>
    ''' Forces the form back to a fixed 663 by 387 size on every resize, so the user cannot change
    ''' it.
    ''' </summary>
    Private Sub AxisStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Size = New Size(663, 387)
    End Sub
End Class
