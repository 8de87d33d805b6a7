''' <summary>
''' Shows and edits a drive's serial and CAN link settings over Modbus through the shared m_srv
''' connection, addressing unit 247. On load it fills the baud-rate lists and, when m_CONNECTED is
''' set, selects list entries and node numbers from registers 5, 8, 9 and 10. A timer then refreshes
''' error fields from the shared Generic_Outputs array, and Button1 writes the four settings back to
''' the same registers.
''' </summary>
Public Class DriveCommunication

    Private Sub DriveCommunication_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Drive Communication "
        ' The second ListInfo argument equals the item's position, so the value read from register
        ' 5 on load can serve directly as SelectedIndex, and the value written on save matches it.
        ' Register 5 is expected to hold 0 to 3.
        Me.M_BAUD_RATE.Items.Add(New ListInfo("57.600", 0))
        Me.M_BAUD_RATE.Items.Add(New ListInfo("38.400", 1))
        Me.M_BAUD_RATE.Items.Add(New ListInfo("19.200", 2))
        Me.M_BAUD_RATE.Items.Add(New ListInfo("9.600", 3))

        ' Register 10 follows the same scheme with codes 0 to 5. A register value outside the
        ' list's range would make setting SelectedIndex throw.
        Me.M_CAN_BAUD_RATE.Items.Add(New ListInfo("1000", 0))
        Me.M_CAN_BAUD_RATE.Items.Add(New ListInfo("500", 1))
        Me.M_CAN_BAUD_RATE.Items.Add(New ListInfo("250", 2))
        Me.M_CAN_BAUD_RATE.Items.Add(New ListInfo("125", 3))
        Me.M_CAN_BAUD_RATE.Items.Add(New ListInfo("100", 4))
        Me.M_CAN_BAUD_RATE.Items.Add(New ListInfo("50", 5))

        Dim Value As Object = New VariantType
        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, 5, 1, Value)
            Me.M_BAUD_RATE.SelectedIndex = Value(0)
            m_srv.ReadOutputRegisters(247, 8, 1, Value)
            Me.M_CAN_NODE_1.Value = Value(0)
            m_srv.ReadOutputRegisters(247, 9, 1, Value)
            Me.m_CAN_NODE_2.Value = Value(0)
            m_srv.ReadOutputRegisters(247, 10, 1, Value)
            Me.M_CAN_BAUD_RATE.SelectedIndex = Value(0)
        End If
        ' Borrowing MainForm's interval makes these fields refresh at the same rate as the main
        ' form's timer.
        Me.Timer.Interval = MainForm.Timer.Interval
        Me.Timer.Enabled = True
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        If m_CONNECTED Then
            '' RS232 Error
            If Generic_Outputs(20) = 0 Then
                M_RS232_ERROR.Text = "No Error"
            Else
                M_RS232_ERROR.Text = Generic_Outputs(20)
            End If
            If Generic_Outputs(21) = 0 Then
                M_MODBUS_ERROR.Text = "No Error"
            Else
                M_MODBUS_ERROR.Text = Generic_Outputs(21)
            End If

            '' CAN errors 
            M_CAN_RX_ERROR.Text = Generic_Outputs(12)
            M_CAN_TX_ERROR.Text = Generic_Outputs(11)
            M_CAN_ERROR_REG.Text = Generic_Outputs(19)
            M_CAN_STATUS_REG.Text = Generic_Outputs(18)

        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Value As Object = New VariantType
        Dim LI As ListInfo
        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, 0, 1, Value)
            ' An item must be selected in each list. With none, SelectedItem is Nothing and
            ' calling GetVal throws.
            LI = CType(Me.M_BAUD_RATE.SelectedItem, ListInfo)
            Value(0) = LI.GetVal
            m_srv.PresetSingleRegister(247, 5, Value(0))

            Value(0) = Me.M_CAN_NODE_1.Value
            m_srv.PresetSingleRegister(247, 8, Value(0))

            Value(0) = Me.m_CAN_NODE_2.Value
            m_srv.PresetSingleRegister(247, 9, Value(0))

            LI = CType(Me.M_CAN_BAUD_RATE.SelectedItem, ListInfo)
            Value(0) = LI.GetVal
            m_srv.PresetSingleRegister(247, 10, Value(0))
        End If
    End Sub
End Class
