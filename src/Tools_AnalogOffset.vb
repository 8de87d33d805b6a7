''' <summary>
''' Shows and sets one axis's analog input offset register on Modbus slave 247. Load reads the
''' register through SignedValue into m_OFFSET, which is limited to ±10000, and Apply writes the
''' control's value back. Axis must be set before the form loads, because Address uses it.
''' </summary>
Public Class Tools_AnalogOffset

    ' *==========================================================================
    ' *
    ' * Analog input offset compensation [mV], axis parameter 80
    ' * Axis tells which axis the window is open for
    ' *
    ' *==========================================================================
    Public Axis As Integer

    ''' <summary>
    ''' Each axis owns a 192-register block starting at 128, and the offset is word 80 of that
    ''' block.
    ''' </summary>
    Private Function Address() As Integer
        ' Register 208 for axis 1 and 400 for axis 2.
        Address = 128 + 192 * (Axis - 1) + 80
    End Function

    Private Sub Tools_AnalogOffset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = " Axis [" & Axis & "] Analog Input Offset"
        m_OFFSET.Minimum = -10000
        m_OFFSET.Maximum = 10000

        Dim v As Object = VariantType.Empty

        If (m_CONNECTED) Then
            m_srv.ReadOutputRegisters(247, Address(), 1, v)
            ' Only element 0 is used, because a single register is read into v through the ByRef
            ' argument.
            m_OFFSET.Value = SignedValue(v(0))
        End If

    End Sub

    Private Sub MB_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MB_APPLY.Click

        If (m_CONNECTED) Then
            m_srv.PresetSingleRegister(247, Address(), m_OFFSET.Value)
        End If

    End Sub

End Class
