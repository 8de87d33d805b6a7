' Connects this MDI main window to a drive through the serial Modbus server object m_srv,
' identifies the drive, then polls it on a timer. Connect reads the port and speed from the ini
' file and configures m_srv. It probes the link, decodes identity registers into the caption and
' an axis count, and opens one or two axes' worth of child windows before enabling Timer. Each
' Timer_Tick refills the shared Generic_Outputs, Axis1_Outputs and Axis2_Outputs arrays, which
' drive the status bar. m_CONNECTED gates most menu handlers, and Disconnect, a lost link or
' repeated read failures close the children and reset the UI.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Class Procedure "
    Public Sub Connect()
        Dim nret As Integer
        Dim temp As Integer

        Dim ListKey As ArrayList
        ' Port and speed come from the COMUNICATION section. Val turns text with no leading number
        ' into 0, so a missing or empty key leaves m_Port or m_Speed at 0.
        ListKey = myIniFile.GetKeys("COMUNICATION")
        Dim KeyValue As String = ""
        FindKey(ListKey, "PORT", KeyValue)
        m_Port = Val(KeyValue)
        FindKey(ListKey, "SPEED", KeyValue)
        m_Speed = Val(KeyValue)

        ' The serial settings below are assigned after this call and before m_srv.Connect is
        ' tested further down, so any new setting must stay above that test.
        nret = m_srv.OpenConnection("com1", 1)
        m_srv.ComPort = m_Port
        m_srv.BaudRate = m_Speed
        m_srv.Parity = 0    'none
        m_srv.FlowControl = 0       'none
        m_srv.SilentInterval = 20
        m_srv.TimeOut = 100
        m_srv.TransmissionMode = 0  'rtu
        m_srv.ByteSize = 8
        m_srv.StopBits = 0  'one
        m_srv.RaiseError = 0 'false

        ' Clears the shared output arrays so the status icons and labels start from zero rather
        ' than from a previous session. Their sizes, 28 and 50, match the block lengths Timer_Tick
        ' reads.
        For temp = 0 To 27
            Generic_Outputs(temp) = 0
        Next
        For temp = 0 To 49
            Axis1_Outputs(temp) = 0
            Axis2_Outputs(temp) = 0
        Next
        If Not m_srv.Connect Then
            MsgBox("Unable to Open COM PORT")
        Else
            Dim CheckParam As Object
            CheckParam = New Microsoft.VisualBasic.VariantType
            ' A 64-register read from address 0 serves as a probe. A negative return means the
            ' drive did not answer with these settings, so the port is closed and the method
            ' leaves with m_CONNECTED still false.
            nret = m_srv.ReadOutputRegisters(247, 0, 64, CheckParam, Microsoft.VisualBasic.VariantType.Long)
            If nret < 0 Then
                MsgBox("Unable to connect, Check the communication Parameters")
                m_srv.CloseConnection()
                Exit Sub
            End If
            m_CONNECTED = True

            Dim Driver_Check As Object
            Dim Product_Code_txt As String
            Dim Firmware_Version As String
            Dim Firmware_Check As Integer
            Dim PowerVoltage_txt As String
            Dim Current_Current As String

            Driver_Check = New Microsoft.VisualBasic.VariantType
            If m_CONNECTED Then


                ' Reads five registers from 640, the same start address Timer_Tick later polls for
                ' the generic block; only elements 0, 3 and 4 are used below.
                m_srv.ReadOutputRegisters(247, 640, 5, Driver_Check, Microsoft.VisualBasic.VariantType.Long)

                ' Register 4 holds Type in its high byte and PowerVoltage in its low byte, and
                ' register 3 holds Current high and Options low. Example: reg3 = &H0200 and reg4 =
                ' &H0301 give Type 3, PowerVoltage 1, Current 2 and Options 0.
                ProductCode = Driver_Check(3) + Driver_Check(4) * 65536
                Type = (Driver_Check(4) And &HFF00) >> 8
                PowerVoltage = Driver_Check(4) And &HFF
                Current = (Driver_Check(3) And &HFF00) >> 8
                ' The check below accepts a drive with a nonzero ProductCode, PowerVoltage and
                ' Current each 1 or 2, and either Type 1 or 2 with Options 0, or Type 3 or 4 with
                ' any Options. Example: reg3 = &H0102 and reg4 = &H0201 give Type 2 with Options
                ' 2, which is rejected.
                Options = (Driver_Check(3) And &HFF)

                'the Driver is ok
                If ((ProductCode <> 0 And (PowerVoltage = 1 Or PowerVoltage = 2) And (Current = 1 Or Current = 2)) And (((Type = 1 Or Type = 2) And Options = 0) Or ((Type = 3 Or Type = 4)))) Then

                    'attivazione corrente e tensioni in funzione di campi letti da drive 
                    Current_Current = ""
                    PowerVoltage_txt = ""
                    ' Only codes 1 and 2 pass the check above, so each text always receives one of
                    ' its two values.
                    If Current = 1 Then
                        Current_Current = "5 Arms"
                    End If
                    If Current = 2 Then
                        Current_Current = "10 Arms"
                    End If
                    If PowerVoltage = 1 Then
                        PowerVoltage_txt = "230 VAC"
                    End If
                    If PowerVoltage = 2 Then
                        PowerVoltage_txt = "400 VAC"
                    End If


                    ' Register 0 is shown as a five-digit version: 1234 is padded to "01234" and
                    ' becomes "01.23.4". The loop pads only text shorter than five characters, and
                    ' longer text contributes just its first five characters.
                    Product_Code_txt = Driver_Check(0)
                    For temp = 0 To 5 - Product_Code_txt.Length - 1
                        Product_Code_txt = "0" & Product_Code_txt
                    Next
                    'Firmware_Version
                    Firmware_Version = Product_Code_txt.Substring(0, 2) & "." & Product_Code_txt.Substring(2, 2) & "." & Product_Code_txt.Substring(4, 1)

                    ' The axis count comes from Type: Firmware_Check = Type - 1, and Mod 2 + 1
                    ' maps Types 1 and 3 to one axis and Types 2 and 4 to two axes. Types 1 and 2
                    ' are captioned Gen #1, while Types 3 and 4 are captioned Gen #2 with their
                    ' Options value.
                    Firmware_Check = Type - 1
                    If Type <= 2 Then
                        Me.Text = Me.Text + " Axis: [" & Firmware_Check Mod 2 + 1 & "] " & Current_Current & " @ " & PowerVoltage_txt & " Gen #1  -  Firmware Version: " & Firmware_Version
                    Else
                        Me.Text = Me.Text + " Axis: [" & Firmware_Check Mod 2 + 1 & "] " & Current_Current & " @ " & PowerVoltage_txt & " Gen #2 Opt[" & Options & "] -  Firmware Version: " & Firmware_Version
                    End If

                    m_AxisNumber = Firmware_Check Mod 2 + 1
                    ' A one-axis drive only disables the Axis 2 menu and leaves the Axis 2 status
                    ' items as they were. A two-axis drive enables both status sets and the menu.
                    Select Case Firmware_Check Mod 2 + 1
                        Case 1
                            'one axis
                            Axis2ToolStripMenuItem.Enabled = False
                            Axis1_Status.Enabled = True
                            Axis1_Label_Status.Enabled = True
                        Case Else
                            ' two axis
                            Axis1_Status.Enabled = True
                            Axis1_Label_Status.Enabled = True
                            Axis2_Status.Enabled = True
                            Axis2_Label_Status.Enabled = True
                            Axis2ToolStripMenuItem.Enabled = True

                    End Select
                Else
                    ' On a rejected drive Firmware_Check is never assigned and stays 0, so the
                    ' window selection below takes the one-axis case.
                    MsgBox("Attention! The Drive Connected is not configured Correctly!")
                    Me.Text = Me.Text + " Unknown Drive Connected"
                End If
            End If


            'Ok, i parametri sono stato caricati ora posso aprire le finestre necessarie

            Dim Generic_Output As New GenericOutput
            ' Nine child forms are built, three each of output, input and parameter. Each has its
            ' type set to M_GENERIC, M_AXIS1 or M_AXIS2 and is parented to this window, and only
            ' those matching the axis count are shown.
            Dim Generic_Output_Axis1 As New GenericOutput
            Dim Generic_Output_Axis2 As New GenericOutput

            Dim Generic_Input As New GenericInput
            Dim Generic_Input_Axis1 As New GenericInput
            Dim Generic_Input_Axis2 As New GenericInput

            Dim Generic_Parameter As New GenericParameterNew
            Dim Generic_Parameter_Axis1 As New GenericParameterNew
            Dim Generic_Parameter_Axis2 As New GenericParameterNew


            Generic_Output.type = M_GENERIC
            Generic_Output_Axis1.type = M_AXIS1
            Generic_Output_Axis2.type = M_AXIS2

            Generic_Input.type = M_GENERIC
            Generic_Input_Axis1.type = M_AXIS1
            Generic_Input_Axis2.type = M_AXIS2

            Generic_Parameter.type = M_GENERIC
            Generic_Parameter_Axis1.type = M_AXIS1
            Generic_Parameter_Axis2.type = M_AXIS2


            Generic_Output.MdiParent = Me
            Generic_Output_Axis1.MdiParent = Me
            Generic_Output_Axis2.MdiParent = Me

            Generic_Input.MdiParent = Me
            Generic_Input_Axis1.MdiParent = Me
            Generic_Input_Axis2.MdiParent = Me

            Generic_Parameter.MdiParent = Me
            Generic_Parameter_Axis1.MdiParent = Me
            Generic_Parameter_Axis2.MdiParent = Me

            ' Firmware_Check Mod 2 + 1 can only be 1 or 2 here, so one case always runs; the Axis
            ' 2 forms stay hidden in the one-axis case.
            Select Case Firmware_Check Mod 2 + 1
                Case 1
                    Generic_Output.Show()
                    Generic_Output_Axis1.Show()
                    Generic_Input.Show()
                    Generic_Input_Axis1.Show()
                    Generic_Parameter.Show()
                    Generic_Parameter_Axis1.Show()
                Case 2
                    Generic_Output.Show()
                    Generic_Output_Axis1.Show()
                    Generic_Output_Axis2.Show()

                    Generic_Input.Show()
                    Generic_Input_Axis1.Show()
                    Generic_Input_Axis2.Show()

                    Generic_Parameter.Show()
                    Generic_Parameter_Axis1.Show()
                    Generic_Parameter_Axis2.Show()

            End Select
            ' Tiling runs after every child is shown so the layout includes them all. Polling
            ' starts only once the probe has succeeded.
            LayoutMdi(MdiLayout.TileVertical)
            Timer.Enabled = True

        End If

    End Sub

#End Region

    Private Sub TestToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem1.Click


        ' Opens the conversion factor form with Axis fixed at 1. Unlike the other form handlers,
        ' it does not check m_CONNECTED.
        Dim Test As New Axis_ConversionFactor
        Test.Axis = 1
        Test.MdiParent = Me
        Test.Show()
    End Sub
    ''' <summary>
    ''' Each window-menu handler passes the matching arrangement straight to LayoutMdi.
    ''' </summary>
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Iterates over the array that MdiChildren returns, closing each child in turn.
        For Each ChildForm As Form In MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Public Sub ACTIVATE_SCOPE()
        ' Keeps a single Scope window. A new one is built when none exists or when the previous
        ' one is no longer Created, as after it was closed; otherwise the open one is left alone.
        If IsNothing(mScope) Then
            mScope = New Scope
            mScope.MdiParent = Me
            mScope.Show()
        Else
            If Not mScope.Created Then
                mScope = New Scope
                mScope.MdiParent = Me
                mScope.Show()
            End If

        End If

    End Sub
    Private Sub ScopeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScopeToolStripMenuItem.Click

        ' The scope opens only while connected, through ACTIVATE_SCOPE, so repeated clicks reuse
        ' the same window.
        If m_CONNECTED = True Then
            'Scope dialog
            ACTIVATE_SCOPE()
        End If
    End Sub


    Private Sub MainForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Because = binds tighter than And, each test means Ctrl held and the key equal to the
        ' letter. Ctrl+H tiles horizontally and Ctrl+M maximizes. The third test also needs Alt
        ' and an active connection before it opens its modal dialog.
        If (e.Control And e.KeyCode = Keys.H) Then
            LayoutMdi(MdiLayout.TileHorizontal)
        End If
        If (e.Control And e.KeyCode = Keys.M) Then
            Me.WindowState = FormWindowState.Maximized
        End If
        If (e.Control And e.KeyCode = Keys.S And e.Alt = True) Then
            If m_CONNECTED = True Then
                ServoSecrets.ShowDialog()
            End If
        End If
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Disconnect()
    End Sub

    ''' <summary>
    ''' Pads the text from Fault_To_String with trailing spaces to 26 characters so the status label
    ''' keeps a steady width. For example, a 20-character name gains 6 spaces, while names of 26 or
    ''' more characters are returned unchanged.
    ''' </summary>
    Private Function Axis_Label(ByVal Fault_Register As Integer, ByVal Axis As Integer) As String
        Dim Fault_Name As String
        Dim i As Integer
        Fault_Name = Fault_To_String(Fault_Register, Axis)
        If Fault_Name.Length < 26 Then
            For i = 1 To 26 - Fault_Name.Length
                Fault_Name = Fault_Name & " "
            Next
        End If
        Axis_Label = Fault_Name
    End Function
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' Under On Error Resume Next any runtime error in the tick continues at the next
        ' statement, so a failing read or conversion does not stop the handler early.
        On Error Resume Next

        ' When the link is gone the timer is stopped first, so no further ticks run while the
        ' message box waits. The children are then closed, the port shut and the caption restored.
        If Not (m_srv.Connect) Then
            m_CONNECTED = 0
            Timer.Enabled = False
            MsgBox("Server: The Connection Is lost! Close all Windows")
            For Each ChildForm As Form In MdiChildren
                ChildForm.Close()
            Next
            m_srv.CloseConnection()
            Me.Text = BasicCaption
            Exit Sub
        End If

        Dim Value As Object

        Value = New Microsoft.VisualBasic.VariantType
        Dim Time_Start As DateTime
        Time_Start = Date.Now
        Dim nret As Integer
        ' Three blocks are read in turn, each into the reused Value: 28 registers from 640 for the
        ' generic outputs, then 50 each from 668 and 718 for the two axes. Since 668 = 640 + 28
        ' and 718 = 668 + 50, the blocks are contiguous.
        nret = m_srv.ReadOutputRegisters(247, 640, 28, Value, Microsoft.VisualBasic.VariantType.Long)
        Dim temp As Integer
        If nret >= 0 Then
            For temp = 0 To 27
                Generic_Outputs(temp) = Value(temp)
            Next
            ' Loaded_Check limits this test to the first successful generic read after start-up.
            ' If bit 8192 of element 27 is set, the timer is paused while the message box is open
            ' and then resumed.
            If Loaded_Check = False Then
                If (Generic_Outputs(27) And 8192) = 8192 Then
                    Timer.Enabled = False
                    MsgBox("Attention: Loaded Default Parameters")
                    Timer.Enabled = True
                End If
                Loaded_Check = True
            End If
        Else
            ' A failed read only changes the status text here. The error counting at the end uses
            ' nret from the last read, which is the Axis 2 block.
            StatusBar.Items(2).Text = "WARNING !!!!!!! MODBUS FAILURE GENERIC OUTPUT"
        End If
        nret = m_srv.ReadOutputRegisters(247, 668, 50, Value, Microsoft.VisualBasic.VariantType.Long)
        If nret >= 0 Then
            For temp = 0 To 49
                Axis1_Outputs(temp) = Value(temp)
            Next
        Else
            StatusBar.Items(2).Text = "WARNING !!!!!!! MODBUS FAILURE AXIS1 OUTPUT"
        End If
        ' A failed Axis 2 read leaves Axis2_Outputs unchanged and sets no warning text, but its
        ' negative nret counts as an error at the end of the tick.
        nret = m_srv.ReadOutputRegisters(247, 718, 50, Value, Microsoft.VisualBasic.VariantType.Long)
        If nret >= 0 Then
            For temp = 0 To 49
                Axis2_Outputs(temp) = Value(temp)
            Next
        End If
        ' While a save is pending, the low 11 bits of element 27 drive the progress bar.
        ' Completion is accepted only from the second counted tick onward, when that value equals
        ' 512. Example: element 27 = &H2200 gives 8704 And 2047 = 512.
        If Save_To_Flash_Check = True Then
            Dim Progress_Bar As ToolStripProgressBar
            Dim Temp_save As Integer
            Temp_save = Generic_Outputs(27) And 2047
            Progress_Bar = StatusBar.Items(0)
            Progress_Bar.Value = Temp_save
            StatusBar.Items(2).Text = StatusBar.Items(2).Text & " FC: " & Temp_save
            Save_To_Flash_Counter = Save_To_Flash_Counter + 1
            If (Save_To_Flash_Counter >= 2) Then

                If (Temp_save = 512) Then
                    Save_To_Flash_Check = False
                    MsgBox("Parameters Saved")
                    Save_To_Flash_Counter = 0
                    Progress_Bar.Value = 0
                End If

            End If

        End If
        ' Bit 0 of element 49 in each axis block selects the run or stop icon and tooltip.
        If (Axis1_Outputs(49) And 1) Then
            Axis1_Status.Image = My.Resources.RUN_AXIS.ToBitmap
            Axis1_Status.ToolTipText = "Axis Enabled"
        Else
            Axis1_Status.Image = My.Resources.STOP_AXIS.ToBitmap
            Axis1_Status.ToolTipText = "Axis Disabled"
        End If
        If (Axis2_Outputs(49) And 1) Then
            Axis2_Status.Image = My.Resources.RUN_AXIS.ToBitmap
            Axis2_Status.ToolTipText = "Axis Enabled"
            Axis2_Label_Status.Enabled = True
        Else
            Axis2_Status.Image = My.Resources.STOP_AXIS.ToBitmap
            Axis2_Status.ToolTipText = "Axis Disabled"
        End If


        ' Element 1 of each axis block is passed to Axis_Label as the fault register.
        Axis1_Label_Status.Text = Axis_Label(Axis1_Outputs(1), 1)
        Axis2_Label_Status.Text = Axis_Label(Axis2_Outputs(1), 2)

        Dim Time_End As DateTime
        Time_End = Date.Now

        ' The tick duration is measured from just before the first read to here.
        Dim Elapsed As New TimeSpan(Time_End.Ticks - Time_Start.Ticks)

        ' This overwrites any warning or FC text set earlier in the tick. Elapsed.Milliseconds is
        ' only the millisecond component, 0 to 999. The load is shown as a share of
        ' Timer.Interval: 30 ms with a 100 ms interval reads 30.00%.
        StatusBar.Items(2).Text = "[Timer: " & Elapsed.Milliseconds & " ms - " & Format((100 * Elapsed.Milliseconds / Timer.Interval), "0.00") & "%  ] " & "EC: " & Error_Counter & " " & nret

        ' A fourth failing tick in a row pushes Error_Counter past 3 and disconnects, and any
        ' successful last read resets the count to 0.
        If nret < 0 Then
            Error_Counter += 1
            If Error_Counter > 3 Then
                Disconnect()
                MsgBox("Drive: The Connection is lost! Close all Windows")
            End If
        Else
            Error_Counter = 0
        End If

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' Connect runs only while disconnected, so a second click does not reopen the port or
        ' duplicate the child windows.
        If Not m_CONNECTED Then
            Connect()
        End If
    End Sub
    Public Sub Disconnect()

        ' Does nothing unless connected. Otherwise it closes the children and stops polling before
        ' closing the port, then returns the caption, status labels and icons to their idle state.
        If m_CONNECTED = True Then
            For Each ChildForm As Form In MdiChildren
                ChildForm.Close()
            Next
            StatusBar.Items(2).Text = "[TIMER]"
            Timer.Enabled = False
            m_srv.CloseConnection()
            Me.Text = BasicCaption
            m_CONNECTED = 0
            Axis1_Label_Status.Text = "-                   "
            Axis2_Label_Status.Text = "-                   "
            Axis1_Status.Enabled = False
            Axis1_Label_Status.Enabled = False
            Axis2_Status.Enabled = False
            Axis2_Label_Status.Enabled = False

        End If

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Disconnect()
    End Sub

    ''' <summary>
    ''' Same guard as the scope menu item: the scope opens only while connected.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        If m_CONNECTED = True Then
            'Scope dialog
            ACTIVATE_SCOPE()
        End If
    End Sub


    ''' <summary>
    ''' Each handler in this group builds a new form on every click. It sets the form to one axis or
    ''' the generic set and shows it only when m_CONNECTED is true, so repeated clicks open more
    ''' windows.
    ''' </summary>
    Private Sub InputToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Generic_Input As New GenericInput

        If m_CONNECTED Then
            Generic_Input.type = M_AXIS1
            Generic_Input.MdiParent = Me
            Generic_Input.Show()
        End If
    End Sub
    Private Sub InputToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Generic_Input As New GenericInput

        If m_CONNECTED Then
            Generic_Input.type = M_AXIS2
            Generic_Input.MdiParent = Me
            Generic_Input.Show()
        End If
    End Sub

    Private Sub InputToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputToolStripMenuItem2.Click
        Dim Generic_Input As New GenericInput

        If m_CONNECTED Then
            Generic_Input.type = M_GENERIC
            Generic_Input.MdiParent = Me
            Generic_Input.Show()
        End If
    End Sub

    Private Sub OutputToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim GenericOutput As New GenericOutput

        If m_CONNECTED Then
            GenericOutput.type = M_AXIS1
            GenericOutput.MdiParent = Me
            GenericOutput.Show()
        End If
    End Sub
    Private Sub OutputToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim GenericOutput As New GenericOutput

        If m_CONNECTED Then
            GenericOutput.type = M_AXIS2
            GenericOutput.MdiParent = Me
            GenericOutput.Show()
        End If
    End Sub
    Private Sub OutputToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputToolStripMenuItem2.Click
        Dim GenericOutput As New GenericOutput

        If m_CONNECTED Then
            GenericOutput.type = M_GENERIC
            GenericOutput.MdiParent = Me
            GenericOutput.Show()
        End If
    End Sub


    Private Sub ParameterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim GenericParameter As New GenericParameterNew

        If m_CONNECTED Then
            GenericParameter.type = M_AXIS1

            GenericParameter.MdiParent = Me
            GenericParameter.Show()
        End If
    End Sub
    Private Sub ParameterToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim GenericParameter As New GenericParameterNew

        If m_CONNECTED Then
            GenericParameter.type = M_AXIS2

            GenericParameter.MdiParent = Me
            GenericParameter.Show()
        End If
    End Sub

    Private Sub ParameterToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParameterToolStripMenuItem2.Click
        Dim GenericParameter As New GenericParameterNew

        If m_CONNECTED Then
            GenericParameter.type = M_GENERIC

            GenericParameter.MdiParent = Me
            GenericParameter.Show()
        End If
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        IXVOTRAAboutBox.ShowDialog()
    End Sub

    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        ' Loading parameters is only offered while connected. It works from a chosen .prm file's
        ' Parameters section and the block selection made in Load_Param.
        If m_CONNECTED Then
            Dim Progress_Bar As ToolStripProgressBar
            Dim Danger_block As Object
            Dim ListKey As ArrayList
            Dim ReadingFromFileBox As IniFile.IniFile
            Danger_block = New Microsoft.VisualBasic.VariantType
            OFD1.FileName = ""
            OFD1.Filter = "*.PRM|*.prm"
            If OFD1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim Length As Integer = 0
                ReadingFromFileBox = New IniFile.IniFile(OFD1.FileName, True)
                ListKey = ReadingFromFileBox.GetKeys("Parameters")
                ' Polling is paused for the whole load, including when Load_Param is cancelled,
                ' and re-enabled afterwards.
                Timer.Enabled = False
                If Load_Param.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Length sizes the progress bar: each axis not set to index 2 adds 48 * 4 =
                    ' 192, and the generic block not set to index 1 adds 32 * 4 = 128. With all
                    ' three chosen the maximum is 512.
                    If (Not Load_Param.CB_Axis1.SelectedIndex = 2) Then
                        Length = Length + 48 * 4
                    End If
                    If (Not Load_Param.CB_Axis2.SelectedIndex = 2) Then
                        Length = Length + 48 * 4
                    End If
                    If (Not Load_Param.CB_Generic.SelectedIndex = 1) Then
                        Length = Length + 32 * 4
                    End If
                    If (Length > 0) Then
                        Progress_Bar = StatusBar.Items(0)
                        Progress_Bar.Maximum = Length
                        Progress_Bar.Minimum = 0
                        Progress_Bar.Value = 0
                        ' A 64-register block from address 0 is read into Danger_block and handed
                        ' to every Block_Save call below.
                        m_srv.ReadOutputRegisters(247, 0, 64, Danger_block, Microsoft.VisualBasic.VariantType.Long)
                        ' For Axis 1, index 0 passes 128 and index 1 passes 320 as the third
                        ' argument, with 128 as the second. Axis 2 uses 320 as the second argument
                        ' with the same choice. Index 2 matches no case and loads nothing,
                        ' matching the length calculation.
                        Select Case Load_Param.CB_Axis1.SelectedIndex
                            Case 0
                                Block_Save(3, 128, 128, Progress_Bar, ListKey, Danger_block, "Axis #1")

                            Case 1
                                Block_Save(3, 128, 320, Progress_Bar, ListKey, Danger_block, "Axis #1")

                        End Select
                        Select Case Load_Param.CB_Axis2.SelectedIndex
                            Case 0
                                Block_Save(3, 320, 128, Progress_Bar, ListKey, Danger_block, "Axis #2")

                            Case 1
                                Block_Save(3, 320, 320, Progress_Bar, ListKey, Danger_block, "Axis #2")

                        End Select
                        ' Generic index 0 loads its block with arguments 2, 0, 0, and index 1
                        ' loads nothing, again matching how Length was built.
                        Select Case Load_Param.CB_Generic.SelectedIndex
                            Case 0
                                Block_Save(2, 0, 0, Progress_Bar, ListKey, Danger_block, "Generic ")

                            Case 1
                                'Not Required

                        End Select
                        ' The bar is reset to 0 after the completion message, and the timer
                        ' resumes just below.
                        MsgBox("Operation Completed!")
                        Progress_Bar.Value = 0
                    End If
                End If
                Timer.Enabled = True

            End If

        End If


    End Sub

End Class
