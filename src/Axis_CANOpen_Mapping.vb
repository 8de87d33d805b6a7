' Shows and edits the static receive and transmit PDO mapping for drive axis 1 or 2, kept as a
' 52-register block on Modbus unit 247. On load, the form reads the block for the axis named in
' the Axis field and spreads it over numeric boxes, enable checkboxes and four mapping lists.
' Apply reads the same block again, overwrites the fields the form owns and writes the whole block
' back. Add, Remove and Reset change only the form, and the lists are capped at four entries each,
' so nothing reaches the device until Apply.
Imports IniFile
Imports MODBUSSERVERLib.ModbusSrv
Imports MODBUSSERVERLib

Public Class Axis_CANOpen_Mapping
    ''' <summary>
    ''' The caller sets this before showing the form. A value of 1 selects the block at register 264
    ''' and 2 selects the block at 456.
    ''' </summary>
    Public Axis As Integer
    Private Sub Axis_CANOpen_Mapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, x, y, z
        Me.Text = "Static PDO Mapping Axis #" & Axis
        ' Ranges are set before any value is loaded, because a register value outside these limits
        ' would be rejected when assigned below. COB-IDs take 16 bits, transmission types 8 bits,
        ' inhibit times up to 1000 and event timers up to 10000.
        m_RPDO1_COBID.Minimum = 0
        m_RPDO1_COBID.Maximum = &HFFFF
        m_RPDO2_COBID.Minimum = 0
        m_RPDO2_COBID.Maximum = &HFFFF
        m_TPDO1_COBID.Minimum = 0
        m_TPDO1_COBID.Maximum = &HFFFF
        m_TPDO2_COBID.Minimum = 0
        m_TPDO2_COBID.Maximum = &HFFFF
        m_RPDO1_TT.Minimum = 0
        m_RPDO1_TT.Maximum = &HFF
        m_RPDO2_TT.Minimum = 0
        m_RPDO2_TT.Maximum = &HFF
        m_TPDO1_TT.Minimum = 0
        m_TPDO1_TT.Maximum = &HFF
        m_TPDO2_TT.Minimum = 0
        m_TPDO2_TT.Maximum = &HFF
        m_TPDO1_Inhibit.Minimum = 0
        m_TPDO1_Inhibit.Maximum = &H3E8
        m_TPDO1_Event.Minimum = 0
        m_TPDO1_Event.Maximum = &H2710
        m_TPDO2_Inhibit.Minimum = 0
        m_TPDO2_Inhibit.Maximum = &H3E8
        m_TPDO2_Event.Minimum = 0
        m_TPDO2_Event.Maximum = &H2710
        Dim regVAL As Object
        regVAL = VariantType.Empty
        ' Reads 52 registers starting at 264 for axis 1 or 456 for axis 2. The code below uses
        ' them as follows: 0-5 hold RPDO COB-IDs, flag words and transmission types; 6-7 RPDO
        ' entry counts; 8-23 RPDO entries; 24-33 TPDO settings; 34-35 TPDO counts; 36-51 TPDO
        ' entries.
        If m_CONNECTED Then
            Select Case Axis
                Case 1
                    m_srv.ReadOutputRegisters(247, 264, 52, regVAL, VariantType.Long)
                Case 2
                    m_srv.ReadOutputRegisters(247, 456, 52, regVAL, VariantType.Long)
            End Select
        End If
        ' Bit 15 of the word after each COB-ID marks the PDO as disabled, so a set bit clears the
        ' checkbox. The other bits of that word are ignored.
        If (regVAL(1) And &H8000) = &H8000 Then
            m_RPDO1_ENABLE.Checked = False
        Else
            m_RPDO1_ENABLE.Checked = True
        End If
        m_RPDO1_COBID.Value = regVAL(0)
        m_RPDO1_TT.Value = regVAL(4)
        If (regVAL(3) And &H8000) = &H8000 Then
            m_RPDO2_ENABLE.Checked = False
        Else
            m_RPDO2_ENABLE.Checked = True
        End If
        m_RPDO2_COBID.Value = regVAL(2)
        m_RPDO2_TT.Value = regVAL(5)
        m_RPDO1_List.Items.Clear()
        ' Each entry takes two registers. The odd one holds the object index, and the even one
        ' packs the subindex in its high byte and the size in its low byte, so 528 (&H0210)
        ' unpacks to subindex 2 and size 16. The count register decides how many pairs are read,
        ' and four pairs fill registers 8 to 15.
        For i = 1 To regVAL(6)
            m_RPDO1_List.Items.Add(New BasicPROUI.PDOInfo(regVAL(9 + (i - 1) * 2), regVAL(8 + (i - 1) * 2) >> 8, regVAL(8 + (i - 1) * 2) And &HFF))
        Next
        m_RPDO2_List.Items.Clear()
        ' RPDO2 uses the same pair layout starting at register 16, so its four pairs end at 23.
        For x = 1 To regVAL(7)
            m_RPDO2_List.Items.Add(New BasicPROUI.PDOInfo(regVAL(17 + (x - 1) * 2), regVAL(16 + (x - 1) * 2) >> 8, regVAL(16 + (x - 1) * 2) And &HFF))
        Next
        ' The transmit block mirrors the receive one, with the TPDO1 flag at 25 and the TPDO2 flag
        ' at 27, plus inhibit times and event timers in 30 to 33.
        If (regVAL(25) And &H8000) = &H8000 Then
            m_TPDO1_ENABLE.Checked = False
        Else
            m_TPDO1_ENABLE.Checked = True
        End If
        m_TPDO1_COBID.Value = regVAL(24)
        m_TPDO1_TT.Value = regVAL(28)
        m_TPDO1_Inhibit.Value = regVAL(30)
        m_TPDO1_Event.Value = regVAL(31)
        If (regVAL(27) And &H8000) = &H8000 Then
            m_TPDO2_ENABLE.Checked = False
        Else
            m_TPDO2_ENABLE.Checked = True
        End If
        m_TPDO2_COBID.Value = regVAL(26)
        m_TPDO2_TT.Value = regVAL(29)
        m_TPDO2_Inhibit.Value = regVAL(32)
        m_TPDO2_Event.Value = regVAL(33)
        m_TPDO1_List.Items.Clear()
        ' TPDO1 entry pairs start at 36 and TPDO2 pairs at 44, each with room for four pairs.
        For y = 1 To regVAL(34)
            m_TPDO1_List.Items.Add(New BasicPROUI.PDOInfo(regVAL(37 + (y - 1) * 2), regVAL(36 + (y - 1) * 2) >> 8, regVAL(36 + (y - 1) * 2) And &HFF))
        Next
        m_TPDO2_List.Items.Clear()
        For z = 1 To regVAL(35)
            m_TPDO2_List.Items.Add(New BasicPROUI.PDOInfo(regVAL(45 + (z - 1) * 2), regVAL(44 + (z - 1) * 2) >> 8, regVAL(44 + (z - 1) * 2) And &HFF))
        Next
    End Sub

    Private Sub B_RPDO1_REMOVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_RPDO1_REMOVE.Click
        ' When nothing is selected, SelectedIndex is -1 and RemoveAt raises an error, which this
        ' line makes the handler skip silently.
        On Error Resume Next
        m_RPDO1_List.Items.RemoveAt(m_RPDO1_List.SelectedIndex)
    End Sub

    Private Sub B_RPDO2_REMOVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_RPDO2_REMOVE.Click
        On Error Resume Next
        m_RPDO2_List.Items.RemoveAt(m_RPDO2_List.SelectedIndex)
    End Sub

    Private Sub B_TPDO1_REMOVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_TPDO1_REMOVE.Click
        On Error Resume Next
        m_TPDO1_List.Items.RemoveAt(m_TPDO1_List.SelectedIndex)
    End Sub

    Private Sub B_TPDO2_REMOVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_TPDO2_REMOVE.Click
        On Error Resume Next
        m_TPDO2_List.Items.RemoveAt(m_TPDO2_List.SelectedIndex)
    End Sub

    Private Sub B_TPDO1_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_TPDO1_ADD.Click
        ' PDO_Mapping is a shared dialog instance, so its fields are zeroed first to stop values
        ' from an earlier add from reappearing.
        With PDO_Mapping
            .m_index.Value = 0
            .m_subindex.Value = 0
            .m_size.Value = 0
            ' The four-entry cap matches the four register pairs reserved per PDO in the block.
            ' The check runs before the dialog opens, so a full list never prompts.
            If m_TPDO1_List.Items.Count < 4 Then
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    m_TPDO1_List.Items.Add(New BasicPROUI.PDOInfo(.m_index.Value, .m_subindex.Value, .m_size.Value))
                End If
            Else
                MsgBox("Too many items already")
            End If
        End With
    End Sub

    Private Sub B_TPDO2_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_TPDO2_ADD.Click
        With PDO_Mapping
            .m_index.Value = 0
            .m_subindex.Value = 0
            .m_size.Value = 0
            If m_TPDO2_List.Items.Count < 4 Then
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    m_TPDO2_List.Items.Add(New BasicPROUI.PDOInfo(.m_index.Value, .m_subindex.Value, .m_size.Value))
                End If
            Else
                MsgBox("Too many items already")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Uses the same zero-then-prompt flow and four-entry cap as the TPDO add handlers, applied to
    ''' the RPDO1 list.
    ''' </summary>
    Private Sub B_RPDO1_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_RPDO1_ADD.Click
        With PDO_Mapping
            .m_index.Value = 0
            .m_subindex.Value = 0
            .m_size.Value = 0
            If m_RPDO1_List.Items.Count < 4 Then
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    m_RPDO1_List.Items.Add(New BasicPROUI.PDOInfo(.m_index.Value, .m_subindex.Value, .m_size.Value))
                End If
            Else
                MsgBox("Too many items already")
            End If
        End With
    End Sub

    Private Sub B_RPDO2_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_RPDO2_ADD.Click
        With PDO_Mapping
            .m_index.Value = 0
            .m_subindex.Value = 0
            .m_size.Value = 0
            If m_RPDO2_List.Items.Count < 4 Then
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    m_RPDO2_List.Items.Add(New BasicPROUI.PDOInfo(.m_index.Value, .m_subindex.Value, .m_size.Value))
                End If
            Else
                MsgBox("Too many items already")
            End If
        End With
    End Sub

    Private Sub B_RESET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_RESET.Click
        ' Restores defaults on the form only: all four PDOs unchecked, fixed COB-ID values, zero
        ' timing and empty lists. The device keeps its settings until Apply writes them.
        m_RPDO1_ENABLE.Checked = False
        m_RPDO1_COBID.Value = 512
        m_RPDO1_TT.Value = 0
        m_RPDO2_ENABLE.Checked = False
        m_RPDO2_COBID.Value = 768
        m_RPDO2_TT.Value = 0
        m_RPDO1_List.Items.Clear()
        m_RPDO2_List.Items.Clear()
        m_TPDO1_ENABLE.Checked = False
        m_TPDO1_COBID.Value = 384
        m_TPDO1_TT.Value = 0
        m_TPDO1_Inhibit.Value = 0
        m_TPDO1_Event.Value = 0
        m_TPDO2_ENABLE.Checked = False
        m_TPDO2_COBID.Value = 640
        m_TPDO2_TT.Value = 0
        m_TPDO2_Inhibit.Value = 0
        m_TPDO2_Event.Value = 0
        m_TPDO1_List.Items.Clear()
        m_TPDO2_List.Items.Clear()
    End Sub

    Private Sub B_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_APPLY.Click
        ' Without a connection the button does nothing.
        If m_CONNECTED Then
            Dim regVAL As Object
            regVAL = VariantType.Empty
            Dim i As Integer, PDOI As BasicPROUI.PDOInfo
            Dim x As Integer, PDOX As BasicPROUI.PDOInfo
            Dim y As Integer, PDOY As BasicPROUI.PDOInfo
            Dim z As Integer, PDOZ As BasicPROUI.PDOInfo
            ' The block is read first so that registers the form does not set, such as entry pairs
            ' beyond each count, keep their current device values when all 52 registers are
            ' written back. Any Axis value other than 2 reads the axis 1 block here.
            Select Case Axis
                Case 2
                    m_srv.ReadOutputRegisters(247, 456, 52, regVAL, VariantType.Long)
                Case Else
                    m_srv.ReadOutputRegisters(247, 264, 52, regVAL, VariantType.Long)
            End Select
            ' Writing 0 or &H8000 replaces the whole flag word, so only bit 15 of what was read
            ' survives the round trip.
            If m_RPDO1_ENABLE.Checked = True Then
                regVAL(1) = 0
            Else
                regVAL(1) = &H8000
            End If
            regVAL(0) = m_RPDO1_COBID.Value
            regVAL(4) = m_RPDO1_TT.Value
            If m_RPDO2_ENABLE.Checked = True Then
                regVAL(3) = 0
            Else
                regVAL(3) = &H8000
            End If
            regVAL(2) = m_RPDO2_COBID.Value
            regVAL(5) = m_RPDO2_TT.Value
            ' The count is stored with the pairs. With four entries, i runs from 1 to 4 and fills
            ' registers 8 to 15; the third entry, for example, goes to 12 (packed word) and 13
            ' (index).
            regVAL(6) = m_RPDO1_List.Items.Count
            For i = 1 To m_RPDO1_List.Items.Count
                PDOI = CType(m_RPDO1_List.Items.Item(i - 1), BasicPROUI.PDOInfo)
                regVAL(9 + (i - 1) * 2) = PDOI.GetIndex
                ' Packs the subindex into the high byte and the size into the low byte, the
                ' reverse of the unpacking on load. Subindex 2 with size 16 gives 528.
                regVAL(8 + (i - 1) * 2) = (PDOI.GetSubIndex << 8) Or PDOI.GetSize
            Next
            regVAL(7) = m_RPDO2_List.Items.Count
            For x = 1 To m_RPDO2_List.Items.Count
                PDOX = CType(m_RPDO2_List.Items.Item(x - 1), BasicPROUI.PDOInfo)
                regVAL(17 + (x - 1) * 2) = PDOX.GetIndex
                regVAL(16 + (x - 1) * 2) = (PDOX.GetSubIndex << 8) Or PDOX.GetSize
            Next
            If m_TPDO1_ENABLE.Checked = True Then
                regVAL(25) = 0
            Else
                regVAL(25) = &H8000
            End If
            regVAL(24) = m_TPDO1_COBID.Value
            regVAL(28) = m_TPDO1_TT.Value
            regVAL(30) = m_TPDO1_Inhibit.Value
            regVAL(31) = m_TPDO1_Event.Value
            If m_TPDO2_ENABLE.Checked = True Then
                regVAL(27) = 0
            Else
                regVAL(27) = &H8000
            End If
            regVAL(26) = m_TPDO2_COBID.Value
            regVAL(29) = m_TPDO2_TT.Value
            regVAL(32) = m_TPDO2_Inhibit.Value
            regVAL(33) = m_TPDO2_Event.Value
            regVAL(34) = m_TPDO1_List.Items.Count
            For y = 1 To m_TPDO1_List.Items.Count
                PDOY = CType(m_TPDO1_List.Items.Item(y - 1), BasicPROUI.PDOInfo)
                regVAL(37 + (y - 1) * 2) = PDOY.GetIndex
                regVAL(36 + (y - 1) * 2) = (PDOY.GetSubIndex << 8) Or PDOY.GetSize
            Next
            regVAL(35) = m_TPDO2_List.Items.Count
            For z = 1 To m_TPDO2_List.Items.Count
                PDOZ = CType(m_TPDO2_List.Items.Item(z - 1), BasicPROUI.PDOInfo)
                regVAL(45 + (z - 1) * 2) = PDOZ.GetIndex
                regVAL(44 + (z - 1) * 2) = (PDOZ.GetSubIndex << 8) Or PDOZ.GetSize
            Next
            ' The write is sent only when Axis is 1 or 2. Any other value reads a block above but
            ' writes nothing.
            Select Case Axis
                Case 1
                    m_srv.PresetMultipleRegisters(247, 264, 52, regVAL, VariantType.Long)
                Case 2
                    m_srv.PresetMultipleRegisters(247, 456, 52, regVAL, VariantType.Long)
            End Select
        End If
    End Sub

    Private Sub Axis_CANOpen_Mapping_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Setting the size back on every resize keeps the form fixed at 577 by 451, however the
        ' user drags it.
        Me.Size = New Size(577, 451)
    End Sub
End Class
