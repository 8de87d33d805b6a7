' Shows and edits one axis's motor settings held in Modbus registers of device 247, for the axis
' number put in Axis before the form loads; only axes 1 and 2 have register addresses. When
' m_CONNECTED is set, loading reads a 25-register block plus a separate phase register and scales
' them into the numeric controls. Apply writes the control values back to the same addresses,
' scaled the other way.
Option Explicit On
Public Class Axis_Motor
    Public Axis As Integer
    Private Sub Axis_Motor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        M_POLE_PAIRS.Minimum = 0
        M_POLE_PAIRS.Maximum = 200
        M_IN.Minimum = 0
        M_IN.Maximum = 10
        M_IN.DecimalPlaces = 3
        M_IMAX.Minimum = 0
        M_IMAX.Maximum = 15
        M_IMAX.DecimalPlaces = 3
        M_KT.Minimum = 0
        ' 655.35 is 65535 / 100, the largest value whose scaled form fits in one 16-bit register.
        M_KT.Maximum = 655.35
        M_KT.DecimalPlaces = 2
        M_I2T.Minimum = 0
        M_I2T.Maximum = 3000
        M_PPR.Minimum = 0
        M_PPR.Maximum = 2 ^ 31
        M_MAX_SPEED.Minimum = 0
        M_MAX_SPEED.Maximum = 2 ^ 31
        M_PHASE.Minimum = 0
        M_PHASE.Maximum = 360
        Me.Text = " Axis [" & Axis & "] Motor Configuration"
        Dim VAR As Object, VAR1 As Object
        VAR = VariantType.Empty : VAR1 = VariantType.Empty

        If m_CONNECTED Then
            Select Case Axis
                Case 1
                    m_srv.ReadOutputRegisters(247, 128, 25, VAR)
                    m_srv.ReadOutputRegisters(247, 229, 1, VAR1)

                Case 2
                    m_srv.ReadOutputRegisters(247, 320, 25, VAR)
                    m_srv.ReadOutputRegisters(247, 421, 1, VAR1)

            End Select
            ' Block offsets map to write addresses: offset 13 is register 141 for axis 1 (128 +
            ' 13) and 333 for axis 2 (320 + 13), the addresses Apply writes.
            M_POLE_PAIRS.Value = VAR(13)
            ' Registers hold thousandths, so a raw 2500 shows as 2.500.
            M_IN.Value = VAR(14) / 1000
            M_IMAX.Value = VAR(15) / 1000
            M_KT.Value = VAR(16) / 100
            M_I2T.Value = VAR(17)
            ' PPR spans two registers: the low word is at offset 20 and the high word at offset
            ' 21, the same order Apply writes to 148 and 149.
            M_PPR.Value = UnsignedFromValue(VAR(21), VAR(20))
            M_MAX_SPEED.Value = UnsignedFromValue(VAR(23), VAR(22))
            M_PHASE.Value = VAR1(0)


        End If
    End Sub

    Private Sub MB_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MB_APPLY.Click
        Dim VAR As Object

        VAR = VariantType.Empty
        If m_CONNECTED Then
            ' Reading two registers gives VAR two slots that the writes below reuse; the values
            ' read are overwritten before they are used.
            m_srv.ReadOutputRegisters(247, 128, 2, VAR)
            Select Case Axis
                Case 1
                    VAR(0) = M_POLE_PAIRS.Value
                    m_srv.PresetSingleRegister(247, 141, VAR(0))
                    ' Reverses the load scaling: 2.5 becomes 2500.
                    VAR(0) = M_IN.Value * 1000
                    m_srv.PresetSingleRegister(247, 142, VAR(0))
                    VAR(0) = M_IMAX.Value * 1000
                    m_srv.PresetSingleRegister(247, 143, VAR(0))
                    VAR(0) = M_KT.Value * 100
                    m_srv.PresetSingleRegister(247, 144, VAR(0))
                    VAR(0) = M_I2T.Value
                    m_srv.PresetSingleRegister(247, 145, VAR(0))

                    ' Splits the value into two 16-bit words: 70000 gives low word 4464 and high
                    ' word 1.
                    VAR(0) = M_PPR.Value And &HFFFF
                    VAR(1) = (M_PPR.Value And &HFFFF0000) >> 16 : m_srv.PresetMultipleRegisters(247, 148, 2, VAR)

                    VAR(0) = M_MAX_SPEED.Value And &HFFFF
                    VAR(1) = (M_MAX_SPEED.Value And &HFFFF0000) >> 16 : m_srv.PresetMultipleRegisters(247, 150, 2, VAR)
                    VAR(0) = M_PHASE.Value
                    m_srv.PresetSingleRegister(247, 229, VAR(0))
                Case 2
                    VAR(0) = M_POLE_PAIRS.Value
                    m_srv.PresetSingleRegister(247, 333, VAR(0))
                    VAR(0) = M_IN.Value * 1000
                    m_srv.PresetSingleRegister(247, 334, VAR(0))
                    VAR(0) = M_IMAX.Value * 1000
                    m_srv.PresetSingleRegister(247, 335, VAR(0))
                    VAR(0) = M_KT.Value * 100
                    m_srv.PresetSingleRegister(247, 336, VAR(0))
                    VAR(0) = M_I2T.Value
                    m_srv.PresetSingleRegister(247, 337, VAR(0))

                    VAR(0) = M_PPR.Value And &HFFFF
                    VAR(1) = (M_PPR.Value And &HFFFF0000) >> 16 : m_srv.PresetMultipleRegisters(247, 340, 2, VAR)

                    VAR(0) = M_MAX_SPEED.Value And &HFFFF
                    VAR(1) = (M_MAX_SPEED.Value And &HFFFF0000) >> 16 : m_srv.PresetMultipleRegisters(247, 342, 2, VAR)
                    VAR(0) = M_PHASE.Value
                    m_srv.PresetSingleRegister(247, 421, VAR(0))

            End Select

        End If
    End Sub

    Private Sub Axis_Motor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Pins the form at 546 x 350, so any resize snaps back.
        Me.Size = New Size(546, 350)
    End Sub
End Class
