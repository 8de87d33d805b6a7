''' <summary>
''' Shows and edits the CANopen state of one drive axis, chosen by Axis, over a Modbus-style link to
''' unit 247 through m_srv. On load it reads two stored settings into numeric controls. It then
''' starts a timer that refreshes the display on each tick. The status word comes from the shared
''' Axis1_Outputs/Axis2_Outputs arrays, while the control word is read straight from a register each
''' tick. Both words are spread across 16 checkboxes each, and the status word is also decoded into
''' a state label. Button1 writes the two edited settings back to the register block of the same
''' axis.
''' </summary>
Public Class Axis_CANOpen_Status
    ''' <summary>
    ''' Must be set before the form loads, because Load and every tick use it to pick register
    ''' addresses and the output array. Only the values 1 and 2 are handled.
    ''' </summary>
    Public Axis As Integer
    Private Sub Axis_CANOpen_Status_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "CAN Open status Axis #" & Axis
        ' The timer uses the main form's interval, so this view refreshes at the same rate as the
        ' main polling.
        Timer.Interval = MainForm.Timer.Interval
        Timer.Enabled = True

        ' The ranges are set before the Value assignments below, because a NumericUpDown rejects
        ' any value outside Minimum..Maximum.
        M_NMT_STARTUP.Minimum = 0
        M_NMT_STARTUP.Maximum = 50

        M_SW_MASK.Minimum = 0
        M_SW_MASK.Maximum = 65535
        ' ReadOutputRegisters fills anArray by reference. It starts as a placeholder and only
        ' becomes indexable once a read has run.
        Dim anArray As Object = VariantType.Empty

        If m_CONNECTED Then

            Select Case Axis
                Case 1
                    ' Two consecutive registers are read: the first is the NMT startup setting and
                    ' the second is the status-word mask. Axis 1 uses the block at 250 and axis 2
                    ' the block at 442, the same addresses Button1_Click writes to.
                    m_srv.ReadOutputRegisters(247, 250, 2, anArray, VariantType.Long)
                Case 2
                    m_srv.ReadOutputRegisters(247, 442, 2, anArray, VariantType.Long)
            End Select
            M_NMT_STARTUP.Value = anArray(0)
            M_SW_MASK.Value = anArray(1)
        End If
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Dim anArray As Object = VariantType.Empty

        If m_CONNECTED Then

            Select Case Axis
                Case 1

                    '-- Get Status Word
                    FillStatus(Axis1_Outputs(0))
                    FillStatusLabel(Axis1_Outputs(0))
                    m_srv.ReadOutputRegisters(247, 540, 1, anArray, VariantType.Long)
                    FillControl(anArray(0))

                    ' Element 2 holds the control mode and element 38 the NMT state. For example,
                    ' 0x7F is shown as "0x7F - Preoperational".
                    M_CONTROL_MODE_DISPLAY.Text = Axis1_Outputs(2)
                    M_NMT_STATUS.Text = "0x" & Hex(Axis1_Outputs(38)) & " - " & NMT_STATE(Axis1_Outputs(38))

                Case 2
                    '-- Get Status Word
                    FillStatus(Axis2_Outputs(0))
                    FillStatusLabel(Axis2_Outputs(0))

                    ' Axis 2 reads its control word from 590, where axis 1 uses 540. Everything
                    ' else mirrors the axis 1 branch.
                    m_srv.ReadOutputRegisters(247, 590, 1, anArray, VariantType.Long)
                    FillControl(anArray(0))
                    M_CONTROL_MODE_DISPLAY.Text = Axis2_Outputs(2)
                    M_NMT_STATUS.Text = "0x" & Hex(Axis2_Outputs(38)) & " - " & NMT_STATE(Axis2_Outputs(38))

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Maps an NMT state code to its name. Any code not listed, for example 3, gives "Unknown"
    ''' rather than failing.
    ''' </summary>
    Private Function NMT_STATE(ByVal State As Integer) As String
        Dim tmp As String = ""
        Select Case State
            Case &H4
                tmp = "Stopped"
            Case &H5
                tmp = "Operational"
            Case &H7F
                tmp = "Preoperational"
            Case &H0
                tmp = "Initialization"
            Case Else
                tmp = "Unknown"
        End Select
        NMT_STATE = tmp
    End Function

    ''' <summary>
    ''' Decodes the state from the low nibble (bits 0-3), bit 5 and bit 6. The eight patterns are
    ''' mutually exclusive, so their order does not matter. If no pattern matches, the label keeps
    ''' the text from the previous tick. In VB, "=" binds tighter than "And", so each masked
    ''' comparison is evaluated before the comparisons are combined.
    ''' </summary>
    Private Sub FillStatusLabel(ByVal StatusWord As Integer)
        '-- Change Status on Status Word to understand all machine status 
        '-- Not Ready to switch on
        If (StatusWord And &HF) = &H0 And (StatusWord And &H40) = &H0 Then
            m_status_label.Text = "Not Ready to switch on"
        End If
        '-- Switched on disabled
        If (StatusWord And &HF) = &H0 And (StatusWord And &H40) = &H40 Then
            m_status_label.Text = "Switch on disabled"
        End If
        '-- Ready to switch on
        If (StatusWord And &HF) = &H1 And (StatusWord And &H40) = &H0 And (StatusWord And &H20) = &H20 Then
            m_status_label.Text = "Ready to switch on"
        End If
        '-- Switched on
        If (StatusWord And &HF) = &H3 And (StatusWord And &H40) = &H0 And (StatusWord And &H20) = &H20 Then
            m_status_label.Text = "Switch on"
        End If
        '-- Operation enable
        If (StatusWord And &HF) = &H7 And (StatusWord And &H40) = &H0 And (StatusWord And &H20) = &H20 Then
            m_status_label.Text = "Operation Enable"
        End If
        '-- Quick stop
        If (StatusWord And &HF) = &H7 And (StatusWord And &H40) = &H0 And (StatusWord And &H20) = &H0 Then
            m_status_label.Text = "Quick stop"
        End If
        '-- Fault Reaction active
        If (StatusWord And &HF) = &HF And (StatusWord And &H40) = &H0 Then
            m_status_label.Text = "Fault reaction active"
        End If
        '-- Fault
        If (StatusWord And &HF) = &H8 And (StatusWord And &H40) = &H0 Then
            m_status_label.Text = "Fault"
        End If
    End Sub

    ''' <summary>
    ''' Bit n of the control word drives checkbox m_cw(n+1). Every box is either set or cleared on
    ''' each call, so no state from an earlier tick remains. For example, 0x000F checks m_cw1 to
    ''' m_cw4 and clears the other twelve.
    ''' </summary>
    Private Sub FillControl(ByVal Controlword As Integer)
        '-- bit0
        If (Controlword And &H1) = &H1 Then
            m_cw1.Checked = True
        Else
            m_cw1.Checked = False
        End If
        '-- bit1
        If (Controlword And &H2) = &H2 Then
            m_cw2.Checked = True
        Else
            m_cw2.Checked = False
        End If
        '-- bit2
        If (Controlword And &H4) = &H4 Then
            m_cw3.Checked = True
        Else
            m_cw3.Checked = False
        End If
        '-- bit3
        If (Controlword And &H8) = &H8 Then
            m_cw4.Checked = True
        Else
            m_cw4.Checked = False
        End If
        '-- bit4
        If (Controlword And &H10) = &H10 Then
            m_cw5.Checked = True
        Else
            m_cw5.Checked = False
        End If
        '-- bit5
        If (Controlword And &H20) = &H20 Then
            m_cw6.Checked = True
        Else
            m_cw6.Checked = False
        End If
        '-- bit6
        If (Controlword And &H40) = &H40 Then
            m_cw7.Checked = True
        Else
            m_cw7.Checked = False
        End If
        '-- bit7
        If (Controlword And &H80) = &H80 Then
            m_cw8.Checked = True
        Else
            m_cw8.Checked = False
        End If
        '-- bit8
        If (Controlword And &H100) = &H100 Then
            m_cw9.Checked = True
        Else
            m_cw9.Checked = False
        End If
        '-- bit9
        If (Controlword And &H200) = &H200 Then
            m_cw10.Checked = True
        Else
            m_cw10.Checked = False
        End If
        '-- bit10
        If (Controlword And &H400) = &H400 Then
            m_cw11.Checked = True
        Else
            m_cw11.Checked = False
        End If
        '-- bit11
        If (Controlword And &H800) = &H800 Then
            m_cw12.Checked = True
        Else
            m_cw12.Checked = False
        End If
        '-- bit12
        If (Controlword And &H1000) = &H1000 Then
            m_cw13.Checked = True
        Else
            m_cw13.Checked = False
        End If
        '-- bit13
        If (Controlword And &H2000) = &H2000 Then
            m_cw14.Checked = True
        Else
            m_cw14.Checked = False
        End If
        '-- bit14
        If (Controlword And &H4000) = &H4000 Then
            m_cw15.Checked = True
        Else
            m_cw15.Checked = False
        End If
        '-- bit15
        If (Controlword And &H8000) = &H8000 Then
            m_cw16.Checked = True
        Else
            m_cw16.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same layout as FillControl for the status word: bit n of the status word drives checkbox
    ''' m_sw(n+1).
    ''' </summary>
    Private Sub FillStatus(ByVal StatusWord As Integer)
        '-- bit0
        If (StatusWord And &H1) = &H1 Then
            m_sw1.Checked = True
        Else
            m_sw1.Checked = False
        End If
        '-- bit1
        If (StatusWord And &H2) = &H2 Then
            m_sw2.Checked = True
        Else
            m_sw2.Checked = False
        End If
        '-- bit2
        If (StatusWord And &H4) = &H4 Then
            m_sw3.Checked = True
        Else
            m_sw3.Checked = False
        End If
        '-- bit3
        If (StatusWord And &H8) = &H8 Then
            m_sw4.Checked = True
        Else
            m_sw4.Checked = False
        End If
        '-- bit4
        If (StatusWord And &H10) = &H10 Then
            m_sw5.Checked = True
        Else
            m_sw5.Checked = False
        End If
        '-- bit5
        If (StatusWord And &H20) = &H20 Then
            m_sw6.Checked = True
        Else
            m_sw6.Checked = False
        End If
        '-- bit6
        If (StatusWord And &H40) = &H40 Then
            m_sw7.Checked = True
        Else
            m_sw7.Checked = False
        End If
        '-- bit7
        If (StatusWord And &H80) = &H80 Then
            m_sw8.Checked = True
        Else
            m_sw8.Checked = False
        End If
        '-- bit8
        If (StatusWord And &H100) = &H100 Then
            m_sw9.Checked = True
        Else
            m_sw9.Checked = False
        End If
        '-- bit9
        If (StatusWord And &H200) = &H200 Then
            m_sw10.Checked = True
        Else
            m_sw10.Checked = False
        End If
        '-- bit10
        If (StatusWord And &H400) = &H400 Then
            m_sw11.Checked = True
        Else
            m_sw11.Checked = False
        End If
        '-- bit11
        If (StatusWord And &H800) = &H800 Then
            m_sw12.Checked = True
        Else
            m_sw12.Checked = False
        End If
        '-- bit12
        If (StatusWord And &H1000) = &H1000 Then
            m_sw13.Checked = True
        Else
            m_sw13.Checked = False
        End If
        '-- bit13
        If (StatusWord And &H2000) = &H2000 Then
            m_sw14.Checked = True
        Else
            m_sw14.Checked = False
        End If
        '-- bit14
        If (StatusWord And &H4000) = &H4000 Then
            m_sw15.Checked = True
        Else
            m_sw15.Checked = False
        End If
        '-- bit15
        If (StatusWord And &H8000) = &H8000 Then
            m_sw16.Checked = True
        Else
            m_sw16.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the two edited settings back to the register block of the selected axis.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim anArray As Object = VariantType.Empty

        '-- first of all read values saved on eeprom (LAP 128)
        m_srv.ReadOutputRegisters(247, 128, 2, anArray, VariantType.Long)
        '-- Then write the new value
        If m_CONNECTED Then

            '-- update value read from eeprom with user setting
            anArray(0) = M_NMT_STARTUP.Value
            ' The element order must match the read in Load: the NMT startup value first, then the
            ' mask.
            anArray(1) = M_SW_MASK.Value

            '-- decide what to write depending on axis current selectd
            Select Case Axis
                Case 1
                    m_srv.PresetMultipleRegisters(247, 250, 2, anArray)
                Case 2
                    m_srv.PresetMultipleRegisters(247, 442, 2, anArray)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The size is reset on every resize, so the form stays fixed at 644x382 whatever the user
    ''' drags.
    ''' </summary>
    Private Sub Axis_CANOpen_Status_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Size = New System.Drawing.Size(644, 382)
    End Sub
End Class
