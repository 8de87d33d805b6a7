' Lets the user edit the I/O configuration of the Modbus device at unit 247 and watch its live
' inputs and outputs. On load the polarity and function combo boxes are filled, with function
' names taken from the INPUT_FUNCTION and OUTPUT_FUNCTION sections of myIniFile. Update_DATA then
' selects each box from holding registers 20–47. OK_Button_Click and Button1_Click write the 28
' selections back in the same order. A timer at half the main form's interval mirrors bits of
' Generic_Outputs(23) and Generic_Outputs(24) onto the LEDs and writes the four relay switches to
' register 535. Ctrl+U reloads the selections.
Imports MODBUSSERVERLib.ModbusSrv
Public Class IO_Configuration

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim l_ret As Integer
        Dim l_variant As Object
        ' The upper bound &H1B gives 28 slots, one for each register from 0x14 (20) through 47,
        ' matching the count 0x1C.
        l_variant = New Object(&H1B) {}


        'Read Multiple Registers MODBUS
        If (m_CONNECTED <> 0) Then
            ' Every element this read returns is overwritten below, so its values are not used.
            l_ret = m_srv.ReadOutputRegisters(247, &H14, &H1C, l_variant, VariantType.Long)
        End If


        ' Slot i goes to register 20+i: input functions are 20–29, output functions 30–33, input
        ' polarities 34–43 and output polarities 44–47. Update_DATA and Button1_Click use the same
        ' layout, so any reordering must change all three.
        l_variant(0) = m_function_I1.SelectedIndex
        l_variant(1) = m_function_I2.SelectedIndex
        l_variant(2) = m_function_I3.SelectedIndex
        l_variant(3) = m_function_I4.SelectedIndex
        l_variant(4) = m_function_I5.SelectedIndex
        l_variant(5) = m_function_I6.SelectedIndex
        l_variant(6) = m_function_I7.SelectedIndex
        l_variant(7) = m_function_I8.SelectedIndex
        l_variant(8) = m_function_I9.SelectedIndex
        l_variant(9) = m_function_I10.SelectedIndex


        ' SelectedIndex is stored unchanged, so a box with no selection contributes -1.
        l_variant(10) = m_function_O1.SelectedIndex
        l_variant(11) = m_function_O2.SelectedIndex
        l_variant(12) = m_function_O3.SelectedIndex
        l_variant(13) = m_function_O4.SelectedIndex

        ' Load adds exactly High then Low to the input polarity boxes, so 0 means High and 1 means
        ' Low.
        l_variant(14) = m_polarity_I1.SelectedIndex
        l_variant(15) = m_polarity_I2.SelectedIndex
        l_variant(16) = m_polarity_I3.SelectedIndex
        l_variant(17) = m_polarity_I4.SelectedIndex
        l_variant(18) = m_polarity_I5.SelectedIndex
        l_variant(19) = m_polarity_I6.SelectedIndex
        l_variant(20) = m_polarity_I7.SelectedIndex
        l_variant(21) = m_polarity_I8.SelectedIndex
        l_variant(22) = m_polarity_I9.SelectedIndex
        l_variant(23) = m_polarity_I10.SelectedIndex

        l_variant(24) = m_polarity_O1.SelectedIndex
        l_variant(25) = m_polarity_O2.SelectedIndex
        l_variant(26) = m_polarity_O3.SelectedIndex
        l_variant(27) = m_polarity_O4.SelectedIndex

        If (m_CONNECTED <> 0) Then
            ' All 28 registers go in one request. When not connected nothing is sent, yet the
            ' dialog still closes with OK.
            l_ret = m_srv.PresetMultipleRegisters(247, &H14, &H1C, l_variant)
        End If



        ' The result in l_ret is not checked, so a failed write still returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub IO_Configuration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Without KeyPreview a focused combo box would take the keystroke and Ctrl+U would not
        ' reach IO_Configuration_KeyDown.
        KeyPreview = True

        ' Example: a main interval of 500 gives 250 ms. An odd interval such as 333 halves to
        ' 166.5, which VB converts to Integer with round-half-to-even, giving 166.
        Timer.Interval = MainForm.Timer.Interval / 2

        ' The lists are rebuilt so each holds only the two entries added below, keeping index 0 as
        ' High and 1 as Low.
        m_polarity_I1.Items.Clear()
        m_polarity_I2.Items.Clear()
        m_polarity_I3.Items.Clear()
        m_polarity_I4.Items.Clear()
        m_polarity_I5.Items.Clear()
        m_polarity_I6.Items.Clear()
        m_polarity_I7.Items.Clear()
        m_polarity_I8.Items.Clear()
        m_polarity_I9.Items.Clear()
        m_polarity_I10.Items.Clear()

        m_polarity_I1.Items.Add("High")
        m_polarity_I1.Items.Add("Low")
        m_polarity_I2.Items.Add("High")
        m_polarity_I2.Items.Add("Low")
        m_polarity_I3.Items.Add("High")
        m_polarity_I3.Items.Add("Low")
        m_polarity_I4.Items.Add("High")
        m_polarity_I4.Items.Add("Low")
        m_polarity_I5.Items.Add("High")
        m_polarity_I5.Items.Add("Low")
        m_polarity_I6.Items.Add("High")
        m_polarity_I6.Items.Add("Low")
        m_polarity_I7.Items.Add("High")
        m_polarity_I7.Items.Add("Low")
        m_polarity_I8.Items.Add("High")
        m_polarity_I8.Items.Add("Low")
        m_polarity_I9.Items.Add("High")
        m_polarity_I9.Items.Add("Low")
        m_polarity_I10.Items.Add("High")
        m_polarity_I10.Items.Add("Low")


        ' per Type istanziabile fino a 8 inputs
        If (Type > 2) Then
            ' With Type above 2, only input rows 1–6 stay editable. Rows 7–10 still load from and
            ' save to their registers, because the click handlers read SelectedIndex from disabled
            ' boxes too.
            m_function_I7.Enabled = False
            m_function_I8.Enabled = False
            m_function_I9.Enabled = False
            m_function_I10.Enabled = False
            m_polarity_I7.Enabled = False
            m_polarity_I8.Enabled = False
            m_polarity_I9.Enabled = False
            m_polarity_I10.Enabled = False

        End If

        ' This must run after the polarity lists are filled, since Update_DATA sets their
        ' SelectedIndex from register values and needs both items to exist.
        Update_DATA()

        'update OUTPUT LEDS by the MODBUS register 535
        If (m_CONNECTED <> 0) Then
            Dim l_ret As Integer
            Dim l_variant As Object
            l_variant = VariantType.Empty


            'Read Multiple Registers MODBUS
            l_ret = m_srv.ReadOutputRegisters(247, &H217, &H1, l_variant, VariantType.Long)

            ' Bits 0–3 of Generic_Outputs(24) drive OLed1–OLed4 and Switch1–Switch4; for example,
            ' 6 turns on items 2 and 3. Seeding the switches from the current outputs makes the
            ' timer's first write to register 535 repeat the existing relay state rather than
            ' clear it.
            If ((Generic_Outputs(24) And 1) <> 0) Then
                Me.OLed1.Checked = True
                Me.Switch1.Checked = True
            Else
                Me.OLed1.Checked = False
                Me.Switch1.Checked = False
            End If


            If ((Generic_Outputs(24) And 2) = 2) Then
                Me.OLed2.Checked = True
                Me.Switch2.Checked = True
            Else
                Me.OLed2.Checked = False
                Me.Switch2.Checked = False
            End If

            If ((Generic_Outputs(24) And 4) = 4) Then
                Me.OLed3.Checked = True
                Me.Switch3.Checked = True
            Else
                Me.OLed3.Checked = False
                Me.Switch3.Checked = False
            End If

            If ((Generic_Outputs(24) And 8) = 8) Then
                Me.OLed4.Checked = True
                Me.Switch4.Checked = True
            Else
                Me.OLed4.Checked = False
                Me.Switch4.Checked = False
            End If
        End If


    End Sub

    Private Sub IO_Configuration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The = operator binds tighter than And, so this tests Control And (KeyCode = Keys.U),
        ' both Boolean.
        If (e.Control And e.KeyCode = Keys.U) Then
            Update_DATA()
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the function lists from the INI file and then selects every combo box from
    ''' registers 20–47. This read runs whether or not m_CONNECTED is set.
    ''' </summary>
    Private Sub Update_DATA()

        ' These zeros are only defaults; the register values assigned at the end replace them.
        m_polarity_I1.SelectedIndex = 0
        m_polarity_I2.SelectedIndex = 0
        m_polarity_I3.SelectedIndex = 0
        m_polarity_I4.SelectedIndex = 0
        m_polarity_I5.SelectedIndex = 0
        m_polarity_I6.SelectedIndex = 0
        m_polarity_I7.SelectedIndex = 0
        m_polarity_I8.SelectedIndex = 0
        m_polarity_I9.SelectedIndex = 0
        m_polarity_I10.SelectedIndex = 0


        m_polarity_O1.SelectedIndex = 0
        m_polarity_O2.SelectedIndex = 0
        m_polarity_O3.SelectedIndex = 0
        m_polarity_O4.SelectedIndex = 0


        Dim tempStr As String = ""

        m_function_I1.Items.Clear()
        m_function_I2.Items.Clear()
        m_function_I3.Items.Clear()
        m_function_I4.Items.Clear()
        m_function_I5.Items.Clear()
        m_function_I6.Items.Clear()
        m_function_I7.Items.Clear()
        m_function_I8.Items.Clear()
        m_function_I9.Items.Clear()
        m_function_I10.Items.Clear()

        ' Each key's value becomes an item in section order, and every box gets the same order. A
        ' register value is therefore a position in this list: for example, 2 in register 20
        ' selects the third INPUT_FUNCTION entry for input 1.
        Dim arrLst As ArrayList = myIniFile.GetKeys("INPUT_FUNCTION")
        Dim k As Integer
        For k = 0 To arrLst.Count - 1
            m_function_I1.Items.Add(arrLst.Item(k).value)
            m_function_I2.Items.Add(arrLst.Item(k).value)
            m_function_I3.Items.Add(arrLst.Item(k).value)
            m_function_I4.Items.Add(arrLst.Item(k).value)
            m_function_I5.Items.Add(arrLst.Item(k).value)
            m_function_I6.Items.Add(arrLst.Item(k).value)
            m_function_I7.Items.Add(arrLst.Item(k).value)
            m_function_I8.Items.Add(arrLst.Item(k).value)
            m_function_I9.Items.Add(arrLst.Item(k).value)
            m_function_I10.Items.Add(arrLst.Item(k).value)

        Next

        ' Setting index 0 needs at least one key in the section; on an empty list ComboBox raises
        ' ArgumentOutOfRangeException.
        m_function_I1.SelectedIndex = 0
        m_function_I2.SelectedIndex = 0
        m_function_I3.SelectedIndex = 0
        m_function_I4.SelectedIndex = 0
        m_function_I5.SelectedIndex = 0
        m_function_I6.SelectedIndex = 0
        m_function_I7.SelectedIndex = 0
        m_function_I8.SelectedIndex = 0
        m_function_I9.SelectedIndex = 0
        m_function_I10.SelectedIndex = 0

        m_function_O1.Items.Clear()
        m_function_O2.Items.Clear()
        m_function_O3.Items.Clear()
        m_function_O4.Items.Clear()

        arrLst = myIniFile.GetKeys("OUTPUT_FUNCTION")
        For k = 0 To arrLst.Count - 1
            m_function_O1.Items.Add(arrLst.Item(k).value)
            m_function_O2.Items.Add(arrLst.Item(k).value)
            m_function_O3.Items.Add(arrLst.Item(k).value)
            m_function_O4.Items.Add(arrLst.Item(k).value)


        Next
        m_function_O1.SelectedIndex = 0
        m_function_O2.SelectedIndex = 0
        m_function_O3.SelectedIndex = 0
        m_function_O4.SelectedIndex = 0

        Dim l_ret As Integer
        Dim l_variant As Object
        l_variant = VariantType.Empty


        'Read Multiple Registers MODBUS
        l_ret = m_srv.ReadOutputRegisters(247, &H14, &H1C, l_variant, VariantType.Long)

        ' Register values are used directly as indexes. Each must be between -1 and the item count
        ' minus one, or the assignment throws; -1 clears the selection.
        m_function_I1.SelectedIndex = l_variant(0)
        m_function_I2.SelectedIndex = l_variant(1)
        m_function_I3.SelectedIndex = l_variant(2)
        m_function_I4.SelectedIndex = l_variant(3)
        m_function_I5.SelectedIndex = l_variant(4)
        m_function_I6.SelectedIndex = l_variant(5)
        m_function_I7.SelectedIndex = l_variant(6)
        m_function_I8.SelectedIndex = l_variant(7)
        m_function_I9.SelectedIndex = l_variant(8)
        m_function_I10.SelectedIndex = l_variant(9)


        m_function_O1.SelectedIndex = l_variant(10)
        m_function_O2.SelectedIndex = l_variant(11)
        m_function_O3.SelectedIndex = l_variant(12)
        m_function_O4.SelectedIndex = l_variant(13)


        ' Input polarity registers 34–43 must hold 0 or 1, since each of these boxes has only High
        ' and Low.
        m_polarity_I1.SelectedIndex = l_variant(14)
        m_polarity_I2.SelectedIndex = l_variant(15)
        m_polarity_I3.SelectedIndex = l_variant(16)
        m_polarity_I4.SelectedIndex = l_variant(17)
        m_polarity_I5.SelectedIndex = l_variant(18)
        m_polarity_I6.SelectedIndex = l_variant(19)
        m_polarity_I7.SelectedIndex = l_variant(20)
        m_polarity_I8.SelectedIndex = l_variant(21)
        m_polarity_I9.SelectedIndex = l_variant(22)
        m_polarity_I10.SelectedIndex = l_variant(23)

        m_polarity_O1.SelectedIndex = l_variant(24)
        m_polarity_O2.SelectedIndex = l_variant(25)
        m_polarity_O3.SelectedIndex = l_variant(26)
        m_polarity_O4.SelectedIndex = l_variant(27)

    End Sub

    ''' <summary>
    ''' Polls only while m_CONNECTED is nonzero. Each tick refreshes the output LEDs, writes the
    ''' relay switches to register 535 and refreshes the input LEDs.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick


        If (m_CONNECTED <> 0) Then

            'update OUTPUT LEDS by the MODBUS register 535
            Dim l_ret As Integer
            Dim l_variant As Object
            l_variant = VariantType.Empty


            l_ret = m_srv.ReadOutputRegisters(247, &H217, &H1, l_variant, VariantType.Long)


            ' Only the LEDs follow Generic_Outputs(24) here, not the switches, so a switch the
            ' user has just toggled is not overwritten before it is sent.
            If ((Generic_Outputs(24) And 1) = 1) Then
                Me.OLed1.Checked = True

            Else
                Me.OLed1.Checked = False

            End If

            If ((Generic_Outputs(24) And 2) = 2) Then
                Me.OLed2.Checked = True

            Else
                Me.OLed2.Checked = False

            End If

            If ((Generic_Outputs(24) And 4) = 4) Then
                Me.OLed3.Checked = True

            Else
                Me.OLed3.Checked = False

            End If

            If ((Generic_Outputs(24) And 8) = 8) Then
                Me.OLed4.Checked = True

            Else
                Me.OLed4.Checked = False

            End If

            'Switches Relay
            l_variant(0) = -1 * (CInt(Me.Switch1.Checked)) - 2 * (CInt(Me.Switch2.Checked)) - 4 * (CInt(Me.Switch3.Checked)) - 8 * (CInt(Me.Switch4.Checked))
            ' CInt(True) is -1 in VB, so each term -n*CInt(...) adds n for a checked switch.
            ' Switch1 and Switch3 checked give 1 + 4 = 5. Because this write happens on every
            ' tick, the relays follow the switches within one interval.
            m_srv.PresetSingleRegister(247, &H217, l_variant(0))

            'update Input
            If ((Generic_Outputs(23) And 1) <> 0) Then

                ' Bits 0–9 of Generic_Outputs(23) drive ILed1–ILed10 in order; for example, 517
                ' (512 + 4 + 1) lights ILed1, ILed3 and ILed10.
                Me.ILed1.Checked = True

            Else
                Me.ILed1.Checked = False

            End If

            If ((Generic_Outputs(23) And 2) = 2) Then

                Me.ILed2.Checked = True

            Else
                Me.ILed2.Checked = False

            End If

            If ((Generic_Outputs(23) And 4) = 4) Then

                Me.ILed3.Checked = True

            Else
                Me.ILed3.Checked = False

            End If

            If ((Generic_Outputs(23) And 8) = 8) Then

                Me.ILed4.Checked = True

            Else
                Me.ILed4.Checked = False

            End If


            If ((Generic_Outputs(23) And 16) = 16) Then

                Me.ILed5.Checked = True

            Else
                Me.ILed5.Checked = False

            End If

            If ((Generic_Outputs(23) And 32) = 32) Then

                Me.ILed6.Checked = True

            Else
                Me.ILed6.Checked = False

            End If


            If ((Generic_Outputs(23) And 64) = 64) Then

                Me.ILed7.Checked = True

            Else
                Me.ILed7.Checked = False

            End If

            If ((Generic_Outputs(23) And 128) = 128) Then

                Me.ILed8.Checked = True

            Else
                Me.ILed8.Checked = False

            End If

            If ((Generic_Outputs(23) And 256) = 256) Then

                Me.ILed9.Checked = True

            Else
                Me.ILed9.Checked = False

            End If

            If ((Generic_Outputs(23) And 512) = 512) Then

                Me.ILed10.Checked = True

            Else
                Me.ILed10.Checked = False

            End If

        End If

    End Sub

    Private Sub Switch3_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs)

    End Sub

    ''' <summary>
    ''' Applies the same 28-register write as OK_Button_Click but leaves the form open, so editing
    ''' and the timer's polling continue.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim l_ret As Integer
        Dim l_variant As Object
        l_variant = New Object(&H1B) {}


        'Read Multiple Registers MODBUS
        If (m_CONNECTED <> 0) Then
            l_ret = m_srv.ReadOutputRegisters(247, &H14, &H1C, l_variant, VariantType.Long)
        End If


        ' The slot layout must stay identical to OK_Button_Click and Update_DATA: functions in
        ' slots 0–13, polarities in slots 14–27.
        l_variant(0) = m_function_I1.SelectedIndex
        l_variant(1) = m_function_I2.SelectedIndex
        l_variant(2) = m_function_I3.SelectedIndex
        l_variant(3) = m_function_I4.SelectedIndex
        l_variant(4) = m_function_I5.SelectedIndex
        l_variant(5) = m_function_I6.SelectedIndex
        l_variant(6) = m_function_I7.SelectedIndex
        l_variant(7) = m_function_I8.SelectedIndex
        l_variant(8) = m_function_I9.SelectedIndex
        l_variant(9) = m_function_I10.SelectedIndex


        l_variant(10) = m_function_O1.SelectedIndex
        l_variant(11) = m_function_O2.SelectedIndex
        l_variant(12) = m_function_O3.SelectedIndex
        l_variant(13) = m_function_O4.SelectedIndex

        l_variant(14) = m_polarity_I1.SelectedIndex
        l_variant(15) = m_polarity_I2.SelectedIndex
        l_variant(16) = m_polarity_I3.SelectedIndex
        l_variant(17) = m_polarity_I4.SelectedIndex
        l_variant(18) = m_polarity_I5.SelectedIndex
        l_variant(19) = m_polarity_I6.SelectedIndex
        l_variant(20) = m_polarity_I7.SelectedIndex
        l_variant(21) = m_polarity_I8.SelectedIndex
        l_variant(22) = m_polarity_I9.SelectedIndex
        l_variant(23) = m_polarity_I10.SelectedIndex

        l_variant(24) = m_polarity_O1.SelectedIndex
        l_variant(25) = m_polarity_O2.SelectedIndex
        l_variant(26) = m_polarity_O3.SelectedIndex
        l_variant(27) = m_polarity_O4.SelectedIndex

        If (m_CONNECTED <> 0) Then
            ' As with OK, nothing is written when disconnected, and the result in l_ret is not
            ' checked.
            l_ret = m_srv.PresetMultipleRegisters(247, &H14, &H1C, l_variant)
        End If

    End Sub

    Private Sub Switch1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs)

    End Sub
End Class
