Public Class Axis_Pulse_and_Dir
    Public Axis As Integer
    Private Sub Axis_Pulse_and_Dir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both spinners accept 0 through &H80000000 (2147483648), the largest value the
        ' two-register fields below are given.
        P_NUM.Minimum = 0
        P_NUM.Maximum = &H80000000UI
        P_DIV.Minimum = 0
        P_DIV.Maximum = &H80000000UI
        Text = " Axis [" & Axis & "] Pulse and Direction Parameters"
        Dim IOValues As Object = VariantType.Empty
        If m_CONNECTED <> 0 Then
            ' Each axis has a block of six registers: 216 for axis 1 and 408 for axis 2. Entry 0
            ' is enable, 1 is polarity, 2–3 are the numerator, and 4–5 are the divider.
            Select Case Axis
                Case 1
                    m_srv.ReadOutputRegisters(247, 216, 6, IOValues)
                Case 2
                    m_srv.ReadOutputRegisters(247, 408, 6, IOValues)
            End Select
            M_ENABLE.Checked = IOValues(0)
            M_POLARITY.Checked = IOValues(1)
            ' The higher index is passed first, so index 3 is treated as the high half and index 2
            ' as the low half.
            P_NUM.Value = UnsignedFromValue(IOValues(3), IOValues(2))
            P_DIV.Value = UnsignedFromValue(IOValues(5), IOValues(4))
        End If
    End Sub

    Private Sub MB_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MB_APPLY.Click
        Dim IOValues As Object = VariantType.Empty
        If (m_CONNECTED <> 0) Then
            ' This read fills a six-element array, and every entry is overwritten below before the
            ' write.
            m_srv.ReadOutputRegisters(247, 0, 6, IOValues)
            If (M_ENABLE.Checked) Then
                IOValues(0) = 1
            Else
                IOValues(0) = 0
            End If

            If (M_POLARITY.Checked) Then
                IOValues(1) = 1
            Else
                IOValues(1) = 0
            End If

            ' The low half goes to the even index, matching the order the load handler reads back.
            IOValues(2) = GetLVal(P_NUM.Value)
            IOValues(3) = GetHVal(P_NUM.Value)

            IOValues(4) = GetLVal(P_DIV.Value)
            IOValues(5) = GetHVal(P_DIV.Value)

            Select Case Axis
                Case 1
                    m_srv.PresetMultipleRegisters(247, 216, 6, IOValues)
                Case 2
                    m_srv.PresetMultipleRegisters(247, 408, 6, IOValues)
            End Select

        End If
    End Sub
End Class
