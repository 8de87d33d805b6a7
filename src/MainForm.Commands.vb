' Handles the main form's menu and toolbar commands for a two-axis drive reached through m_srv at
' device address 247. Most handlers open an MDI child form with its Axis or type set for generic,
' axis 1 or axis 2 use, and skip it when m_CONNECTED is zero. The save-to-file command reads 512
' parameter registers into a .prm file. Reset, default restore and flash save refuse while bit 0
' of either axis's output word 49 is set, then write 0 and then 1 to a single command register.
' Save_to_Flash starts the flash save only by priming Save_To_Flash_Counter, Save_To_Flash_Check
' and the status bar.
Imports IniFile
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes Blocks blocks of 64 registers. Block i takes keys SrcAddress+64*i to
    ''' SrcAddress+64*i+63 and sends them to DestAddress+64*i. For example, with SrcAddress 0 and
    ''' DestAddress 512, block 2 sends keys 128..191 to registers 640..703. vOutput must hold at
    ''' least 64 values.
    ''' </summary>
    Private Sub Block_Save(ByVal Blocks As Integer, ByVal DestAddress As Integer, ByVal SrcAddress As Integer, ByRef Bar As ToolStripProgressBar, ByVal Keys As ArrayList, ByRef vOutput As Object, ByVal who As String)
        Dim i As Integer
        Dim ret As Integer
        Dim Data As String
        ' Bar.Value grows by one per register, Blocks * 64 in all, so the caller must set
        ' Bar.Maximum at least that high first, or the assignment throws.
        For i = 0 To Blocks - 1
            For j = 0 To 64 - 1

                ' Keys is indexed by position, so entry SrcAddress + 64*i + j must exist; for
                ' block 1 with SrcAddress 0, j = 10 reads entry 74.
                Data = Keys(SrcAddress + 64 * i + j).value
                ' Only the text before the first semicolon is sent; a value with no semicolon is
                ' sent whole.
                vOutput(j) = Data.Split(";")(0)
                Bar.Value += 1
            Next
            ' The 64 values go out in one multi-register write to DestAddress + 64*i, and vOutput
            ' is refilled for each block.
            ret = m_srv.PresetMultipleRegisters(247, DestAddress + i * 64, 64, vOutput, vbLong)
            ' A failed block only shows a message, and the loop still writes the blocks after it.
            If ret < 0 Then
                MsgBox("Error while saving " & who & " Param Block # " & CStr(i))
            End If
        Next
    End Sub

    Private Sub SaveToFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToFileToolStripMenuItem.Click

        ' Without a connection the save dialog is not shown at all.
        If m_CONNECTED = 0 Then Exit Sub

        Dim PBar As ToolStripProgressBar
        Dim NReg As Integer
        Dim RetLong As Integer
        Dim Value As Object

        Dim Tmp As Integer
        Dim Str As String
        Dim k As Integer
        Dim Str_e As Integer
        Value = VariantType.Empty
        SFD1.FileName = ("TEST")
        SFD1.Filter = ("*.PRM|*.prm")

        'Prompt the user with the default Save As dialog box.
        If SFD1.ShowDialog = Windows.Forms.DialogResult.OK And m_CONNECTED Then
            Dim fileInf As New FileInfo(SFD1.FileName)

            ' The save starts with no file at the chosen path, before the IniFile object is
            ' created on it.
            If fileInf.Exists Then
                fileInf.Delete()
            End If
            ' Registers are read 64 at a time, and Tmp stays 0, so the 8 blocks cover addresses 0
            ' to 511.
            NReg = 64
            Tmp = 0
            Dim ini As IniFile.IniFile = New IniFile.IniFile(SFD1.FileName, True)
            ini.AddSection("Parameters")
            PBar = StatusBar.Items(0)
            ' Maximum 511 matches the last address given to PBar.Value inside the loop.
            PBar.Maximum = 512 - 1
            PBar.Minimum = 0
            PBar.Value = 0
            For i = 0 To 8 - 1
                ' Value is passed by reference and is indexed afterwards as the 64 values of block
                ' i.
                If m_CONNECTED Then RetLong = m_srv.ReadOutputRegisters(247, Tmp + (i * NReg), NReg, Value, vbLong)
                ' A failed read ends the save before the file is written.
                If RetLong < 0 Then
                    MsgBox("Error while reading Param Block # " & CStr(i))
                    Exit Sub
                End If
                For j = 0 To NReg - 1
                    Str = Value(j)
                    ' Str_e drops by one for each extra key digit so that the key plus the padded
                    ' value keeps the same length. For example, value "100" at register 5 gets 31
                    ' spaces (34 characters plus 1 key digit), while at register 150 it gets 29
                    ' (32 characters plus 3 key digits), giving 35 in both cases. A value longer
                    ' than Str_e gets no padding.
                    Str_e = 33
                    If Tmp + (i * NReg) + j > 9 Then Str_e = 32
                    If Tmp + (i * NReg) + j > 99 Then Str_e = 31
                    If Tmp + (i * NReg) + j > 999 Then Str_e = 30
                    For k = 0 To Str_e - Str.Length
                        Str = Str + " "
                    Next
                    ' The description for the same address follows the padding, so descriptions
                    ' line up in one column; Descriptions needs an entry for every address up to
                    ' 511.
                    Str = Str + Descriptions(Tmp + (i * NReg) + j)
                    ' The key is the decimal register address, placed in the Parameters section.
                    ini.AddKey(CStr(Tmp + (i * NReg) + j), Str, "Parameters")
                    PBar.Value = Tmp + (i * NReg) + j
                Next
            Next
            ' The INFO section is reached only after all 8 blocks were read, since a failed read
            ' exits above.
            ini.AddSection("INFO")
            ini.AddKey("Firmware", Generic_Outputs(0), "INFO", False)
            ' Generic_Outputs(4) forms the high 16 bits and Generic_Outputs(3) the low 16 bits:
            ' for example, 2 and 5 give 2*65536 + 5 = 131077.
            ini.AddKey("Product Code", CStr(Generic_Outputs(4) * 65536 + Generic_Outputs(3)), "INFO")
            ' The file is written only by this call, so any exit above happens before anything is
            ' saved.
            ini.Save(SFD1.FileName)
            MsgBox("Operation Completed")
            ' The bar is cleared only on success; after a read error it stays where the loop
            ' stopped.
            PBar.Value = 0
        End If

    End Sub
    ''' <summary>
    ''' ShowDialog opens the communication settings modally, with no connection check, unlike the
    ''' MDI children below.
    ''' </summary>
    Private Sub CommunicationParametersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommunicationParametersToolStripMenuItem.Click
        CommunicationParameters.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opened only when m_CONNECTED is nonzero, as an MDI child of this form.
    ''' </summary>
    Private Sub DigitalIOConfigurationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DigitalIOConfigurationToolStripMenuItem.Click
        If m_CONNECTED Then
            Dim _form As New IO_Configuration
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub
    Private Sub AllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only the exact value -1 (True) passes here, unlike the handlers that just test for zero.
        If m_CONNECTED <> -1 Then Exit Sub
        ' With As New, each listed name gets its own instance, so nine separate child forms are
        ' created.
        Dim Form_Output1, Form_Output2, Form_Output3 As New GenericOutput
        Dim Form_Input1, Form_Input2, Form_Input3 As New GenericInput
        Dim Form_Parameter1, Form_Parameter2, Form_Parameter3 As New GenericParameterNew
        ' Each row of forms (output, input, parameter) gets one generic view and one view per
        ' axis.
        Form_Output1.type = M_GENERIC
        Form_Output2.type = M_AXIS1
        Form_Output3.type = M_AXIS2
        Form_Input1.type = M_GENERIC
        Form_Input2.type = M_AXIS1
        Form_Input3.type = M_AXIS2
        Form_Parameter1.type = M_GENERIC
        Form_Parameter2.type = M_AXIS1
        Form_Parameter3.type = M_AXIS2
        Form_Output1.MdiParent = Me
        Form_Output2.MdiParent = Me
        Form_Output3.MdiParent = Me
        Form_Input1.MdiParent = Me
        Form_Input2.MdiParent = Me
        Form_Input3.MdiParent = Me
        Form_Parameter1.MdiParent = Me
        Form_Parameter2.MdiParent = Me
        Form_Parameter3.MdiParent = Me

        Form_Output1.Show()
        Form_Output2.Show()
        Form_Output3.Show()
        Form_Input1.Show()
        Form_Input2.Show()
        Form_Input3.Show()
        Form_Parameter1.Show()
        Form_Parameter2.Show()
        Form_Parameter3.Show()
        ' Tiling runs after all nine forms are shown, so every one of them takes part in the
        ' layout.
        LayoutMdi(MdiLayout.TileVertical)

    End Sub
    Private Sub DebugToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DebugToolStripMenuItem.Click
    End Sub
    Private Sub StatusToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusToolStripMenuItem.Click
        ' The form is built and its Axis set even without a connection, but it is shown only when
        ' m_CONNECTED is nonzero.
        Dim _Status As New AxisStatus
        _Status.Axis = 1
        If m_CONNECTED Then
            _Status.MdiParent = Me
            _Status.Show()
        End If
    End Sub
    Private Sub StatusToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusToolStripMenuItem1.Click
        Dim _Status As New AxisStatus
        _Status.Axis = 2
        If m_CONNECTED Then
            _Status.MdiParent = Me
            _Status.Show()
        End If
    End Sub
    Private Sub Restore_Default_Parameters()
        Dim Retlong As Integer
        Dim Val As Object
        If m_CONNECTED = 0 Then Exit Sub
        ' VB's And binds tighter than Or, so this tests bit 0 of word 49 for each axis, and either
        ' bit being set blocks the command.
        If Axis1_Outputs(49) And 1 Or Axis2_Outputs(49) And 1 Then
            MsgBox("Disable the Motors before Restoring Parameters!")
            Exit Sub
        End If
        If MsgBox("Are you sure to Restore to Default?", vbYesNo) = vbNo Then Exit Sub
        Val = VariantType.Empty
        ' The read fills Val so that Val(0) can be assigned, and the three values read are then
        ' overwritten or ignored.
        Retlong = m_srv.ReadOutputRegisters(247, 512, 3, Val, vbLong)
        Val(0) = 0

        ' Writing 0, pausing 100 ms, then writing 1 gives register 515 a change from 0 to 1;
        ' without the first write, a register already at 1 would see no change.
        Retlong = m_srv.PresetSingleRegister(247, 515, Val(0), vbLong)
        System.Threading.Thread.Sleep(100)
        Val(0) = 1
        Retlong = m_srv.PresetSingleRegister(247, 515, Val(0), vbLong)
    End Sub
    Private Sub Save_to_Flash()
        If m_CONNECTED = 0 Then Exit Sub
        If Axis1_Outputs(49) And 1 Or Axis2_Outputs(49) And 1 Then
            MsgBox("Disable the Motors before saving to Flash!")
            Exit Sub
        End If
        If MsgBox("Save to Flash?", vbYesNo) = vbNo Then Exit Sub
        Dim Val As Object = VariantType.Empty
        Dim err As Long
        Dim Bar As ToolStripProgressBar
        ' Same 0, pause, 1 sequence as the default restore, applied to register 514.
        err = m_srv.ReadOutputRegisters(247, 512, 2, Val, vbLong)
        Val(0) = 0
        err = m_srv.PresetSingleRegister(247, 514, Val(0), vbLong)
        System.Threading.Thread.Sleep(100)
        Val(0) = 1
        err = m_srv.PresetSingleRegister(247, 514, Val(0), vbLong)

        ' The bar is set to 0 through 512 and the counter is zeroed so the flash-save progress
        ' starts from nothing.
        Bar = StatusBar.Items(0)
        Bar.Maximum = 512
        Bar.Minimum = 0
        Bar.Value = 0
        Save_To_Flash_Counter = 0

        ' The flag is set last, so the counter and bar are already reset when it becomes True.
        Save_To_Flash_Check = True
    End Sub
    ''' <summary>
    ''' This toolbar button and the Save To Flash menu item share the same motor check and
    ''' confirmation.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Save_to_Flash()
    End Sub
    ''' <summary>
    ''' Axis 1 variant; the next handler differs only in setting Axis to 2.
    ''' </summary>
    Private Sub OffsetCompeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OffsetCompeToolStripMenuItem.Click
        If m_CONNECTED = 0 Then Exit Sub
        Dim _form As New Tools_AnalogOffset
        _form.Axis = 1
        _form.MdiParent = Me
        _form.Show()
    End Sub
    Private Sub OffsetCompensationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OffsetCompensationToolStripMenuItem.Click
        If m_CONNECTED = 0 Then Exit Sub
        Dim _form As New Tools_AnalogOffset
        _form.Axis = 2
        _form.MdiParent = Me
        _form.Show()
    End Sub
    Private Sub TetsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _Tuning As New TuningLoops
        _Tuning.m_Axis = 2
        _Tuning.MdiParent = Me
        _Tuning.Show()

    End Sub
    ''' <summary>
    ''' TuningToolStripMenuItem1 opens the tuning form for axis 1, and TuningToolStripMenuItem opens
    ''' it for axis 2.
    ''' </summary>
    Private Sub TuningToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TuningToolStripMenuItem1.Click
        If m_CONNECTED = 0 Then Exit Sub
        Dim _Tuning As New TuningLoops
        _Tuning.m_Axis = 1
        _Tuning.MdiParent = Me
        _Tuning.Show()
    End Sub
    Private Sub TuningToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TuningToolStripMenuItem.Click
        If m_CONNECTED = 0 Then Exit Sub
        Dim _Tuning As New TuningLoops
        _Tuning.m_Axis = 2
        _Tuning.MdiParent = Me
        _Tuning.Show()
    End Sub
    Private Sub SaveToFlashToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToFlashToolStripMenuItem.Click
        Save_to_Flash()
    End Sub

    Private Sub RestoreDefaultParameterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreDefaultParameterToolStripMenuItem.Click
        Restore_Default_Parameters()
    End Sub

    ''' <summary>
    ''' Conversion factor, brake and motor handlers come in pairs that differ only in Axis 1 or 2.
    ''' </summary>
    Private Sub ConversionFactorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConversionFactorToolStripMenuItem.Click
        Dim _form As New Axis_ConversionFactor
        If m_CONNECTED Then
            _form.Axis = 1
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    Private Sub ConversionFactorToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConversionFactorToolStripMenuItem1.Click
        Dim _form As New Axis_ConversionFactor
        If m_CONNECTED Then
            _form.Axis = 2
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    Private Sub BrakeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrakeToolStripMenuItem.Click
        Dim _form As New Axis_Brake
        If m_CONNECTED Then
            _form.Axis = 1
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    Private Sub BrakeToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrakeToolStripMenuItem1.Click
        Dim _form As New Axis_Brake
        If m_CONNECTED Then
            _form.Axis = 2
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    Private Sub MotorParametersToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MotorParametersToolStripMenuItem1.Click
        Dim _form As New Axis_Motor
        _form.Axis = 1
        If m_CONNECTED Then
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    Private Sub MotorParametersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MotorParametersToolStripMenuItem.Click
        Dim _form As New Axis_Motor
        _form.Axis = 2
        If m_CONNECTED Then
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same nine-form layout as AllToolStripMenuItem_Click, wired to the View All menu item and
    ''' also requiring m_CONNECTED to be exactly -1.
    ''' </summary>
    Private Sub ViewAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewAllToolStripMenuItem.Click
        If m_CONNECTED <> -1 Then Exit Sub
        Dim Form_Output1, Form_Output2, Form_Output3 As New GenericOutput
        Dim Form_Input1, Form_Input2, Form_Input3 As New GenericInput
        Dim Form_Parameter1, Form_Parameter2, Form_Parameter3 As New GenericParameterNew
        Form_Output1.type = M_GENERIC
        Form_Output2.type = M_AXIS1
        Form_Output3.type = M_AXIS2
        Form_Input1.type = M_GENERIC
        Form_Input2.type = M_AXIS1
        Form_Input3.type = M_AXIS2
        Form_Parameter1.type = M_GENERIC
        Form_Parameter2.type = M_AXIS1
        Form_Parameter3.type = M_AXIS2
        Form_Output1.MdiParent = Me
        Form_Output2.MdiParent = Me
        Form_Output3.MdiParent = Me
        Form_Input1.MdiParent = Me
        Form_Input2.MdiParent = Me
        Form_Input3.MdiParent = Me
        Form_Parameter1.MdiParent = Me
        Form_Parameter2.MdiParent = Me
        Form_Parameter3.MdiParent = Me

        Form_Output1.Show()
        Form_Output2.Show()
        Form_Output3.Show()
        Form_Input1.Show()
        Form_Input2.Show()
        Form_Input3.Show()
        Form_Parameter1.Show()
        Form_Parameter2.Show()
        Form_Parameter3.Show()
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    ''' <summary>
    ''' The input, output and parameter handlers that follow open single views, first for M_AXIS1
    ''' and then for M_AXIS2.
    ''' </summary>
    Private Sub InputToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputToolStripMenuItem3.Click
        Dim _Form As New GenericInput
        If m_CONNECTED Then
            _Form.type = M_AXIS1
            _Form.MdiParent = Me
            _Form.Show()
        End If
    End Sub

    Private Sub OutputToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OutputToolStripMenuItem3.Click
        Dim _Form As New GenericOutput
        If m_CONNECTED Then
            _Form.type = M_AXIS1
            _Form.MdiParent = Me
            _Form.Show()
        End If
    End Sub

    Private Sub ParametersToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ParametersToolStripMenuItem1.Click
        Dim _form As New GenericParameterNew

        If m_CONNECTED Then
            _form.type = M_AXIS1
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    Private Sub InputToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputToolStripMenuItem.Click
        Dim _Form As New GenericInput
        If m_CONNECTED Then
            _Form.type = M_AXIS2
            _Form.MdiParent = Me
            _Form.Show()
        End If
    End Sub

    Private Sub OutputToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles OutputToolStripMenuItem.Click
        Dim _Form As New GenericOutput
        If m_CONNECTED Then
            _Form.type = M_AXIS2
            _Form.MdiParent = Me
            _Form.Show()
        End If
    End Sub

    Private Sub ParametersToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ParametersToolStripMenuItem2.Click
        Dim _form As New GenericParameterNew

        If m_CONNECTED Then
            _form.type = M_AXIS2
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    Private Sub Stop_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stop_Button.Click
        Dim Val As Object = VariantType.Empty
        If m_CONNECTED Then
            ' This read omits the vbLong argument used elsewhere; it only fills Val so that Val(0)
            ' can be written.
            m_srv.ReadOutputRegisters(247, 0, 2, Val)
            Val(0) = 0
            ' Registers 546 and 596 each receive 0, and Val(0) is set again before the second
            ' write because the same element feeds both.
            m_srv.PresetSingleRegister(247, 546, Val(0))
            Val(0) = 0
            m_srv.PresetSingleRegister(247, 596, Val(0))
        End If
    End Sub

    Private Sub PulseAndDirectionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulseAndDirectionToolStripMenuItem.Click
        Dim _Form As New Axis_Pulse_and_Dir
        If m_CONNECTED Then
            _Form.Axis = 1 '0=Common, 1=Axis 1, 2=Axis 2)
            _Form.MdiParent = Me
            _Form.Show()
        End If
    End Sub

    Private Sub PulseAndDirectionToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulseAndDirectionToolStripMenuItem1.Click
        Dim _Form As New Axis_Pulse_and_Dir
        If m_CONNECTED Then
            _Form.Axis = 2  '0=Common, 1=Axis 1, 2=Axis 2)
            _Form.MdiParent = Me
            _Form.Show()
        End If
    End Sub

    ''' <summary>
    ''' The firmware download dialog opens modally and does not check m_CONNECTED.
    ''' </summary>
    Private Sub FirmwareDownloadToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirmwareDownloadToolStripMenuItem.Click
        FirmwareDownload.ShowDialog()
    End Sub


    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim _Form As New DriveCommunication

        If m_CONNECTED Then
            _Form.MdiParent = Me
            _Form.Show()
        End If

    End Sub

    Private Sub PowerStageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerStageToolStripMenuItem.Click
        Dim _Form As New Drive_PowerStage
        If m_CONNECTED Then
            _Form.MdiParent = Me
            _Form.Show()
        End If

    End Sub

    Private Sub StatusToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusToolStripMenuItem3.Click
        Dim _form As New Axis_CANOpen_Status
        If m_CONNECTED Then
            _form.Axis = 1
            _form.MdiParent = Me
            _form.Show()
        End If

    End Sub

    Private Sub StatusToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusToolStripMenuItem2.Click
        Dim _form As New Axis_CANOpen_Status
        If m_CONNECTED Then
            _form.Axis = 2
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    Private Sub ResetDrive()
        Dim Retlong As Integer
        Dim Val As Object
        If m_CONNECTED = 0 Then Exit Sub
        If Axis1_Outputs(49) And 1 Or Axis2_Outputs(49) And 1 Then
            MsgBox("Disable the Motors before Reset the Drive!")
            Exit Sub
        End If
        If MsgBox("Are you sure to Reset the Drive?", vbYesNo) = vbNo Then Exit Sub
        Val = VariantType.Empty
        ' Register 516 gets the same 0, pause, 1 sequence used for flash save and default restore.
        Retlong = m_srv.ReadOutputRegisters(247, 512, 2, Val, vbLong)
        Val(0) = 0
        Retlong = m_srv.PresetSingleRegister(247, 516, Val(0), vbLong)
        System.Threading.Thread.Sleep(100)
        Val(0) = 1
        Retlong = m_srv.PresetSingleRegister(247, 516, Val(0), vbLong)
        ' The session is closed right after the reset command, so the user must connect again once
        ' the drive restarts.
        Disconnect()
    End Sub

    Private Sub ResetDriveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetDriveToolStripMenuItem.Click
        ResetDrive()
    End Sub

    ''' <summary>
    ''' This axis 1 handler shows the form without testing m_CONNECTED; its axis 2 counterpart below
    ''' does test it.
    ''' </summary>
    Private Sub ConfigurationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfigurationToolStripMenuItem.Click
        Dim _form As New Axis_Parameters
        _form.Axis = 1
        _form.MdiParent = Me
        _form.Show()
    End Sub

    Private Sub ConfigurationToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfigurationToolStripMenuItem1.Click
        Dim _form As New Axis_Parameters
        If m_CONNECTED Then
            _form.Axis = 2
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    ''' <summary>
    ''' PDO mapping opens for axis 1 here and for axis 2 in the next handler, both only when
    ''' connected.
    ''' </summary>
    Private Sub PDOMappingToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDOMappingToolStripMenuItem1.Click
        Dim _form As New Axis_CANOpen_Mapping
        If m_CONNECTED Then
            _form.Axis = 1
            _form.MdiParent = Me
            _form.Show()
        End If

    End Sub

    Private Sub PDOMappingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDOMappingToolStripMenuItem.Click
        Dim _form As New Axis_CANOpen_Mapping
        If m_CONNECTED Then
            _form.Axis = 2
            _form.MdiParent = Me
            _form.Show()
        End If
    End Sub

    Private Sub ToolsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolsToolStripMenuItem.Click

    End Sub

End Class
