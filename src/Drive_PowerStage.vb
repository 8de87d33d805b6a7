''' <summary>
''' A form that loads the PWM frequency and DC link undervoltage from registers 3 and 2 of unit 247
''' when connected, and writes both back through Apply. Changing the frequency refreshes three
''' derived labels.
''' </summary>
Public Class Drive_PowerStage

    Private Sub Drive_PowerStage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' set the form text
        Me.Text = "Power Stage Configuration"
        ' retrieve initial values and update related objects
        M_FREQUENCY.Minimum = 4
        M_FREQUENCY.Maximum = 20
        M_UNDERVOLTAGE.Minimum = 0
        M_UNDERVOLTAGE.Maximum = 500
        Dim value As Object = VariantType.Empty
        If m_CONNECTED Then
            ' pwm frequency
            m_srv.ReadOutputRegisters(247, 3, 1, value)
            M_FREQUENCY.Value = value(0)
            ' dc link undervoltage
            m_srv.ReadOutputRegisters(247, 2, 1, value)
            M_UNDERVOLTAGE.Value = value(0)
        End If
    End Sub

    Private Sub M_FREQUENCY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_FREQUENCY.ValueChanged
        ' The labels keep a 1:2:4 ratio; at 10 they read 100.00, 200.00 and 400.00.
        M_CL.Text = FormatNumber(1000 / M_FREQUENCY.Value, 2)
        M_VL.Text = FormatNumber(2000 / M_FREQUENCY.Value, 2)
        M_PL.Text = FormatNumber(4000 / M_FREQUENCY.Value, 2)
    End Sub

    Private Sub B_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_APPLY.Click
        Dim value As Object = VariantType.Empty
        If m_CONNECTED Then
            ' pwm frequency
            m_srv.ReadOutputRegisters(247, 0, 1, value)
            value(0) = M_FREQUENCY.Value
            m_srv.PresetSingleRegister(247, 3, value(0))
            ' dc link undervoltage
            value(0) = M_UNDERVOLTAGE.Value
            m_srv.PresetSingleRegister(247, 2, value(0))
        End If
    End Sub
End Class
