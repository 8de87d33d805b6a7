''' <summary>
''' Shows and edits six 32-bit numerator/divisor pairs (position, velocity, acceleration) for one
''' axis, stored as twelve 16-bit registers on device 247. On load, when connected, the form reads
''' the selected axis's register block and joins each low/high register pair into one value. Apply
''' splits each value back into low and high words and writes all twelve registers to the same
''' block. Axis must be set before the form loads, and only the values 1 and 2 select a register
''' block (starting at 232 or 424).
''' </summary>
Public Class Axis_ConversionFactor
    Public Axis As Integer
    Private Sub Axis_ConversionFactor_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        P_NUM.Minimum = 1
        P_NUM.Maximum = 2147483648
        P_DIV.Minimum = 1
        P_DIV.Maximum = 2147483648

        V_NUM.Minimum = 1
        V_NUM.Maximum = 2147483648
        V_DIV.Minimum = 1
        V_DIV.Maximum = 2147483648

        A_NUM.Minimum = 1
        A_NUM.Maximum = 2147483648
        A_DIV.Minimum = 1
        A_DIV.Maximum = 2147483648

        Text = " Axis [" & Axis & "] Conversion Factor"


        Dim reg As Object = VariantType.Empty
        If m_CONNECTED Then
            Select Case Axis
                Case 1
                    m_srv.ReadOutputRegisters(247, 232, 12, reg)
                Case 2
                    m_srv.ReadOutputRegisters(247, 424, 12, reg)
            End Select
            ' Even indices hold the low word and odd indices the high word, so 70000 is stored as
            ' low 4464 and high 1 (1 × 65536 + 4464).
            P_NUM.Value = UnsignedFromValue(reg(1), reg(0))
            P_DIV.Value = UnsignedFromValue(reg(3), reg(2))
            V_NUM.Value = UnsignedFromValue(reg(5), reg(4))
            V_DIV.Value = UnsignedFromValue(reg(7), reg(6))
            A_NUM.Value = UnsignedFromValue(reg(9), reg(8))
            A_DIV.Value = UnsignedFromValue(reg(11), reg(10))
        End If

       
    End Sub

    Private Sub MB_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MB_APPLY.Click
        Dim reg As Object = VariantType.Empty
        If m_CONNECTED Then

            ' This read supplies a twelve-element array, and every element is replaced below, so
            ' the values read from address 0 are not written back.
            m_srv.ReadOutputRegisters(247, 0, 12, reg)

            reg(0) = GetLVal(P_NUM.Value)
            reg(1) = GetHVal(P_NUM.Value)

            reg(2) = GetLVal(P_DIV.Value)
            reg(3) = GetHVal(P_DIV.Value)

            reg(4) = GetLVal(V_NUM.Value)
            reg(5) = GetHVal(V_NUM.Value)

            reg(6) = GetLVal(V_DIV.Value)
            reg(7) = GetHVal(V_DIV.Value)

            reg(8) = GetLVal(A_NUM.Value)
            reg(9) = GetHVal(A_NUM.Value)

            reg(10) = GetLVal(A_DIV.Value)
            reg(11) = GetHVal(A_DIV.Value)

            Select Case Axis
                Case 1
                    m_srv.PresetMultipleRegisters(247, 232, 12, reg)
                Case 2
                    m_srv.PresetMultipleRegisters(247, 424, 12, reg)
            End Select
        End If
       
    End Sub

    Private Sub Axis_ConversionFactor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resetting the size on every resize keeps the form at a fixed size.
        Me.Size = New Size(517, 427)
    End Sub
End Class
