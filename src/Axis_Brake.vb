''' <summary>
''' Edits the TON and TOFF brake times of the axis set in Axis, kept as two consecutive registers on
''' unit 247 at address 198 for axis 1 or 390 for axis 2. Load copies them into the controls, and
''' Apply writes the control values back.
''' </summary>
Public Class Axis_Brake

    ' *==========================================================================
    ' *
    ' * PARAMETRI PER IL PILOTAGGIO DEL FRENO
    ' * la variabile Axis determina quale asse e' correntemente aperto dalla GUI
    ' *
    ' *==========================================================================
    Public Axis As Integer

    Private Sub Axis_Brake_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = " Axis [" & Axis & "] Brake Parameters"
        ' Limits are set before any register value is loaded into the controls.
        m_TON.Minimum = 0
        m_TON.Maximum = 3000
        m_TOFF.Minimum = 0
        m_TOFF.Maximum = 3000

        Dim v As Object = VariantType.Empty

        If (m_CONNECTED) Then

            Select Case Axis
                Case 1
                    m_srv.ReadOutputRegisters(247, 198, 2, v)
                Case 2
                    m_srv.ReadOutputRegisters(247, 390, 2 * 6, v)
                Case Else
            End Select

            ' The first two registers read hold TON then TOFF.
            m_TON.Value = v(0)
            m_TOFF.Value = v(1)

        End If

    End Sub
    Private Sub MB_APPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MB_APPLY.Click

        Dim v As Object = VariantType.Empty

        If (m_CONNECTED) Then

            ' This read gives v a register array, whose first two elements are replaced before
            ' writing.
            m_srv.ReadOutputRegisters(247, 0, 2, v)

            v(0) = m_TON.Value
            v(1) = m_TOFF.Value
            Select Case Axis
                Case 1
                    m_srv.PresetMultipleRegisters(247, 198, 2, v)
                Case 2
                    m_srv.PresetMultipleRegisters(247, 390, 2, v)
            End Select

        End If
    End Sub

    Private Sub Axis_Brake_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resetting the size on each resize keeps the window fixed at 369 by 170.
        Me.Size = New System.Drawing.Size(369, 170)
    End Sub
End Class
