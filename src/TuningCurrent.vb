' Tunes the current loop of one drive axis through registers of device 247, using PI gains, a
' filter and three pulse settings. Load picks fixed register bases for the axis and fills the
' numeric controls from the drive. It then saves the present control mode and switches the drive
' to mode -4. Each control's ValueChanged handler writes its value back to the register it was
' loaded from. Run sets the word at InputAddress+7. Closing restores the saved mode, so it depends
' on Load having run first.
Imports NationalInstruments.UI

Public Class TuningCurrent
    ''' <summary>
    ''' Fixed at 1 in Load. Only 1 and 2 set the address bases; any other value leaves both bases at
    ''' 0.
    ''' </summary>
    Dim AxisNum As Integer
    Dim ParametersAddress As Integer
    Dim InputAddress As Integer
    ''' <summary>
    ''' Holds the mode register as it was in Load, so FormClosing can write it back.
    ''' </summary>
    Dim ControlModeBackup As Integer

    Private Sub TuningCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A value the control refuses is skipped, so the control mode is still backed up.
        On Error Resume Next
        Dim l_Buffer As Object = New VariantType

        AxisNum = 1
        Me.Text = "Current Tuning Axis #" & AxisNum
        ' Register numbers are base plus offset. For axis 1, frequency is read from 128+71=199 and
        ' the mode from 128.
        Select Case AxisNum
            Case 1
                ParametersAddress = 128
                InputAddress = 540
            Case 2
                ParametersAddress = 320
                InputAddress = 590
        End Select

        If m_CONNECTED Then
            'read current parameters
            m_srv.ReadOutputRegisters(247, ParametersAddress + 71, 3, l_Buffer, VariantType.Long)
            ' Setting Value raises ValueChanged, so each loaded value is also written back to the
            ' drive. A value outside the control's Minimum and Maximum, such as a frequency below
            ' 50 or a delay above 25, makes NumericUpDown throw, and that control keeps its value.
            m_FREQUENCY.Value = l_Buffer(0)
            m_DELAY.Value = l_Buffer(1)
            M_DUTY.Value = l_Buffer(2)
            ' The same buffer is reused for each read, and only its leading elements are taken.
            m_srv.ReadOutputRegisters(247, ParametersAddress + 6, 2, l_Buffer, VariantType.Long)
            m_KP.Value = l_Buffer(0)
            m_KI.Value = l_Buffer(1)
            m_srv.ReadOutputRegisters(247, ParametersAddress + 61, 2, l_Buffer, VariantType.Long)
            m_FILTER.Value = l_Buffer(0)

            'backup present control mode
            m_srv.ReadOutputRegisters(247, ParametersAddress + 0, 2, l_Buffer, VariantType.Long)
            ControlModeBackup = l_Buffer(0)

            'set for current control mode
            l_Buffer(0) = 0
            ' The input word is cleared before the mode changes, matching the order used again
            ' when closing.
            m_srv.PresetSingleRegister(247, InputAddress + 6, l_Buffer(0))
            l_Buffer(0) = -4
            m_srv.PresetSingleRegister(247, ParametersAddress + 0, l_Buffer(0))
        End If
    End Sub

    Private Sub m_RUN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_RUN.Click
        Dim l_Buffer As Object = New VariantType

        If m_CONNECTED Then
            ' The writes below set InputAddress+6 to 1, set InputAddress+7 to 1, then return
            ' InputAddress+6 to 0, so InputAddress+7 is left at 1.
            m_srv.ReadOutputRegisters(247, ParametersAddress + 71, 3, l_Buffer, VariantType.Long)
            l_Buffer(0) = 1
            m_srv.PresetSingleRegister(247, InputAddress + 6, l_Buffer(0))
            l_Buffer(0) = 1
            m_srv.PresetSingleRegister(247, InputAddress + 7, l_Buffer(0))
            l_Buffer(0) = 0
            m_srv.PresetSingleRegister(247, InputAddress + 6, l_Buffer(0))
        End If


    End Sub

    ''' <summary>
    ''' Writes the proportional gain to ParametersAddress+6, the register Load read it from. This
    ''' also fires when Load assigns Value.
    ''' </summary>
    Private Sub m_KP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_KP.ValueChanged
        Dim l_Buffer As Object = New VariantType
        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, ParametersAddress, 2, l_Buffer, VariantType.Long)
            l_Buffer(0) = m_KP.Value
            m_srv.PresetSingleRegister(247, ParametersAddress + 6, l_Buffer(0))

        End If
    End Sub

    ''' <summary>
    ''' The integral gain goes to ParametersAddress+7, next to the proportional gain.
    ''' </summary>
    Private Sub m_KI_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_KI.ValueChanged
        Dim l_Buffer As Object = New VariantType
        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, ParametersAddress, 2, l_Buffer, VariantType.Long)
            l_Buffer(0) = m_KI.Value
            m_srv.PresetSingleRegister(247, ParametersAddress + 7, l_Buffer(0))

        End If
    End Sub

    ''' <summary>
    ''' The filter value goes to ParametersAddress+61, the only register taken from Load's third
    ''' read.
    ''' </summary>
    Private Sub m_FILTER_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_FILTER.ValueChanged
        Dim l_Buffer As Object = New VariantType

        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, ParametersAddress, 2, l_Buffer, VariantType.Long)
            l_Buffer(0) = m_FILTER.Value
            m_srv.PresetSingleRegister(247, ParametersAddress + 61, l_Buffer(0))
        End If
    End Sub

    ''' <summary>
    ''' Frequency, delay and duty occupy consecutive registers 71, 72 and 73 above the base,
    ''' matching Load's three-register read.
    ''' </summary>
    Private Sub m_FREQUENCY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_FREQUENCY.ValueChanged
        Dim l_Buffer As Object = New VariantType

        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, ParametersAddress, 2, l_Buffer, VariantType.Long)
            l_Buffer(0) = m_FREQUENCY.Value
            m_srv.PresetSingleRegister(247, ParametersAddress + 71, l_Buffer(0))
        End If
    End Sub

    ''' <summary>
    ''' The delay is written to offset 72, the second element of Load's first read.
    ''' </summary>
    Private Sub m_DELAY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_DELAY.ValueChanged
        Dim l_Buffer As Object = New VariantType

        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, ParametersAddress, 2, l_Buffer, VariantType.Long)
            l_Buffer(0) = m_DELAY.Value
            m_srv.PresetSingleRegister(247, ParametersAddress + 72, l_Buffer(0))
        End If

    End Sub

    ''' <summary>
    ''' The duty is written to offset 73, the third element of Load's first read.
    ''' </summary>
    Private Sub M_DUTY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_DUTY.ValueChanged
        Dim l_Buffer As Object = New VariantType

        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, ParametersAddress, 2, l_Buffer, VariantType.Long)
            l_Buffer(0) = M_DUTY.Value
            m_srv.PresetSingleRegister(247, ParametersAddress + 73, l_Buffer(0))
        End If
    End Sub

    ''' <summary>
    ''' With errors resumed, a failed write does not stop the form from closing. The input word is
    ''' cleared before the saved mode is written back, mirroring the order in Load.
    ''' </summary>
    Private Sub TuningCurrent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        Dim l_Buffer As Object = New VariantType

        If m_CONNECTED Then
            m_srv.ReadOutputRegisters(247, ParametersAddress + 0, 2, l_Buffer, VariantType.Long)
            l_Buffer(0) = 0
            m_srv.PresetSingleRegister(247, InputAddress + 6, l_Buffer(0))
            l_Buffer(0) = ControlModeBackup
            m_srv.PresetSingleRegister(247, ParametersAddress + 0, l_Buffer(0))
        End If
    End Sub

    Private Sub GetScopeValue()

    End Sub
End Class
