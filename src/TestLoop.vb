''' <summary>
''' On each timer tick after Start, steps through a loop that alternates between the targets in P1
''' and P2. Steps 1 and 4 write the target to two registers from 554 through m_srv, then write 0 and
''' then 1 to register 547. The next two steps wait on Axis1_Outputs before the other target is
''' sent, and step 6 returns to step 1. Stop only clears Status, which freezes StepP until Start
''' resets it to 1.
''' </summary>
Public Class TestLoop

    Dim Status As Integer
    Dim StepP As Integer

    Private Sub TestLoop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer.Enabled = True
    End Sub

    Private Sub T_START_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_START.Click
        Status = 1
        StepP = 1
    End Sub


    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick

        ' NewObj is indexed as an array below, so the write steps rely on the read at the top of
        ' the tick filling it.
        Dim NewObj As Object = VariantType.Empty

        If Status = 1 Then
            m_srv.ReadOutputRegisters(247, 0, 10, NewObj)

            Select Case StepP
                Case 1
                    If m_CONNECTED <> 0 Then
                        ' Splits the value into low and high 16-bit words; for 70000, NewObj(0)
                        ' becomes 4464 and NewObj(1) becomes 1.
                        NewObj(0) = P1.Value And 65535
                        NewObj(1) = (P1.Value And &HFFFF0000) >> 16
                        m_srv.PresetMultipleRegisters(247, 554, 2, NewObj)
                        NewObj(0) = 0
                        m_srv.PresetSingleRegister(247, 547, NewObj(0))
                        NewObj(0) = 1
                        m_srv.PresetSingleRegister(247, 547, NewObj(0))
                    End If

                    StepP = 2
                Case 2
                    ' Waits for bit &H1000 of the first output word, then step 3 waits for output
                    ' 15 to read 1.
                    If (Axis1_Outputs(0) And &H1000) = &H1000 Then
                        StepP = 3
                    End If
                Case 3
                    If Axis1_Outputs(15) = 1 Then
                        StepP = 4
                    End If
                Case 4
                    If m_CONNECTED <> 0 Then
                        NewObj(0) = P2.Value And 65535
                        NewObj(1) = (P2.Value And &HFFFF0000) >> 16
                        m_srv.PresetMultipleRegisters(247, 554, 2, NewObj)
                        NewObj(0) = 0
                        m_srv.PresetSingleRegister(247, 547, NewObj(0))
                        NewObj(0) = 1
                        m_srv.PresetSingleRegister(247, 547, NewObj(0))
                    End If

                    StepP = 5
                Case 5
                    If (Axis1_Outputs(0) And &H1000) = &H1000 Then
                        StepP = 6
                    End If
                Case 6
                    If Axis1_Outputs(15) = 1 Then
                        StepP = 1
                    End If
            End Select
        End If
        ' Updated on every tick, also while stopped.
        m_label.Text = CStr(StepP) + " " + CStr(Status) + " " + CStr(Axis1_Outputs(15))
    End Sub

    Private Sub T_STOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_STOP.Click
        Status = 0
    End Sub
End Class
