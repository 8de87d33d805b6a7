Imports System.IO

''' <summary>
''' Each test runs a file or setup command through its real dialogs, answering every dialog with a
''' handler queued before the click that opens it, then checks the file, servo.ini or registers.
''' </summary>
Public Class FileToolsTests

    ''' <summary>Answers Mono's file dialog: the file name goes in its editable box, then Save/Open.</summary>
    Private Sub Pick(ByVal f As Form, ByVal file As String)
        ' Only a plain ComboBox (exact type, not a subclass) with DropDown style is editable;
        ' Single fails if the dialog holds none or several of these.
        f.Controls.OfType(Of ComboBox).Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        ' The AcceptButton is the dialog's Save or Open button.
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    Private Function TempFile(ByVal ext As String) As String
        ' The GUID in "N" format gives a name that cannot collide with other runs.
        Return Path.Combine(Path.GetTempPath(), "bpui-" & Guid.NewGuid().ToString("N") & ext)
    End Function

    Private Sub SaveParameters(ByVal main As MainForm, ByVal file As String)
        main.ConnectToolStripMenuItem1.PerformClick()
        ' Waits for the first poll so that the save reads a connected, filled drive.
        WaitFor(Function() Generic_Outputs(0) <> 0)
        main.SFD1.InitialDirectory = Path.GetTempPath()
        Answer(Sub(f) Pick(f, file))
        main.SaveToFileToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveToFile_WritesEveryRegisterWithItsDescriptionAndInfo()
        Dim file As String = TempFile(".prm")
        Drive(New Dictionary(Of Integer, Integer) From {{3, 12}})
        Run(Sub(main)
                SaveParameters(main, file)
                Dim ini As New IniFile.IniFile(file, False)
                Dim keys As ArrayList = ini.GetKeys("Parameters")
                ' The Parameters section has one key per register, named "0" to "511".
                Assert.Equal(512, keys.Count)
                Assert.Equal("511", keys(511).Name)
                ' A value is the number, then spaces, then "; " and the register's description.
                Assert.Matches("^12 +; Generic PWM Frequency kHz$", keys(3).Value)
                Dim value As String = ""
                FindKey(ini.GetKeys("INFO"), "Product Code", value)
                ' 513 × 65536 + 256 = 33620224.
                Assert.Equal(CStr(513 * 65536 + 256), value)
                FindKey(ini.GetKeys("INFO"), "Firmware", value)
                Assert.Equal("2053", value)
                Assert.Equal({"Operation Completed"}, Messages)
                ' A failed read stops the save before the file is written.
                main.Timer.Enabled = False
                m_srv.CloseConnection()
                Dim other As String = TempFile(".prm")
                Answer(Sub(f) Pick(f, other))
                main.SaveToFileToolStripMenuItem.PerformClick()
                Assert.Equal("Error while reading Param Block # 0", Messages.Last())
                ' The read failed on block 0, so the second file is never created.
                Assert.False(IO.File.Exists(other))
            End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub LoadFromFile_WritesTheChosenBlocksToTheDrive()
        Dim file As String = TempFile(".prm")
        Drive(New Dictionary(Of Integer, Integer) From {{3, 12}, {141, 7}, {333, 9}})
        Run(Sub(main)
                SaveParameters(main, file)
                ' Overwrites the three saved registers so that the load has to restore them from
                ' the file.
                m_srv.PresetMultipleRegisters(247, 3, 1, New Object() {5})
                m_srv.PresetMultipleRegisters(247, 141, 1, New Object() {1})
                m_srv.PresetMultipleRegisters(247, 333, 1, New Object() {1})
                main.OFD1.InitialDirectory = Path.GetTempPath()
                Answer(Sub(f) Pick(f, file))
                ' Axis #2 of the file into axis 1, axis #1 of the file into axis 2, and the generic block.
                Answer(Sub(f)
                           Dim d As Load_Param = f
                           d.CB_Axis1.SelectedIndex = 1
                           d.CB_Axis2.SelectedIndex = 0
                           d.OK_Button.PerformClick()
                       End Sub)
                main.LoadToolStripMenuItem.PerformClick()
                ' 141 takes 9, the file's 333, and 333 takes 7, the file's 141, so the two axis
                ' blocks are 192 registers apart; register 3 returns to 12.
                Assert.Equal({12, 9, 7}, {Register(3), Register(141), Register(333)})
                Assert.Equal("Operation Completed!", Messages.Last())
                Answer(Sub(f) Pick(f, file))
                Answer(Sub(f) CType(f, Load_Param).Cancel_Button.PerformClick())
                main.LoadToolStripMenuItem.PerformClick()
                ' Cancelling the block choice leaves the timer running.
                Assert.True(main.Timer.Enabled)
            End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub CommunicationParameters_ShowsAndSavesServoIni()
        Drive()
        ' servo.ini is changed by the OK click, so its text is kept for restoring in Finally.
        Dim saved As String = File.ReadAllText("servo.ini")
        Dim shown As String = ""
        Try
            Run(Sub(main)
                    Answer(Sub(f)
                               Dim d As CommunicationParameters = f
                               shown = d.m_PORT.Text & " " & d.m_SPEED.Text
                               d.m_SPEED.Text = "38400"
                               d.OK_Button.PerformClick()
                           End Sub)
                    main.CommunicationParametersToolStripMenuItem.PerformClick()
                End Sub)
            Assert.Equal("5 19200", shown)
            Dim value As String = ""
            FindKey(New IniFile.IniFile("servo.ini", False).GetKeys("COMUNICATION"), "SPEED", value)
            Assert.Equal("38400", value)
        Finally
            File.WriteAllText("servo.ini", saved)
            ' The in-memory copy is reset too, since restoring the file alone leaves the loaded
            ' value at 38400.
            myIniFile.ChangeValue("SPEED", "COMUNICATION", "19200")
        End Try
    End Sub

    <Fact>
    Public Sub FirmwareDownload_ChecksTheFileEntersTheBootLoaderAndTriesThePort()
        Dim small As String = TempFile(".bin"), firmware As String = TempFile(".bin")
        ' 100 bytes is too short, so this file is the one refused.
        File.WriteAllBytes(small, New Byte(99) {})
        ' The array has 98304 bytes (indices 0 to 98303), the length the dialog reports.
        Dim image(98303) As Byte
        ' Written from offset 2; the assertion expects its digits as the firmware version.
        Text.Encoding.ASCII.GetBytes("x0x2x0x5x3x0x1").CopyTo(image, 2)
        File.WriteAllBytes(firmware, image)
        Dim refused As String = "", accepted As String = "", log As String = ""
        Drive()
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                ' FileShare.Read lets others open the file only for reading, so the dialog's own
                ' open must not ask for write access.
                Dim reader As New FileStream(firmware, FileMode.Open, FileAccess.Read, FileShare.Read) ' another program reads it too
                ' BeginInvoke posts the steps to run later on the message loop, after the dialog
                ' has started.
                Answer(Sub(f) f.BeginInvoke(Sub()
                                                Dim d As FirmwareDownload = f
                                                d.OpenFileDialog.InitialDirectory = Path.GetTempPath()
                                                Answer(Sub(o) Pick(o, small))
                                                d.B_FILE.PerformClick()
                                                refused = d.M_FILENAME.Text
                                                Answer(Sub(o) Pick(o, firmware))
                                                d.B_FILE.PerformClick()
                                                accepted = d.M_FILENAME.Text & " " & d.l_fl.Text & " " & d.l_fw.Text
                                                d.OK_Button.PerformClick()
                                                d.OK_Button.PerformClick() ' while the download runs
                                                WaitFor(Function() d.ListBox.Items.Count > 1)
                                                log = String.Join("|", d.ListBox.Items.Cast(Of Object))
                                                d.Cancel_Button.PerformClick()
                                            End Sub))
                main.FirmwareDownloadToolStripMenuItem.PerformClick()
                ' Only the short file produced a message; the accepted file did not.
                Assert.Equal({"The file length is Not Correct!"}, Messages)
                Assert.Equal("", refused)
                Assert.Equal(firmware & " File Length: 98304 Firmware Version: 0205301", accepted)
                Assert.Equal(1, Register(517))
                Assert.Equal(0, m_CONNECTED)
                Assert.Equal("Northwind Drives: Basic Pro User Interface [2.5] ", main.Text)
                ' The log starts with the boot loader step, then the failed attempt to open the
                ' port.
                Assert.StartsWith("## Enter BOOT Loader|>> Unable to Open COM5 PORT", log)
                reader.Close()
            End Sub)
        File.Delete(small)
        File.Delete(firmware)
    End Sub

    <Fact>
    Public Sub IdentityData_ShowsAndWritesTheIdentityWithTheProductCodeFromHelp()
        ' 641 and 642 combine to 4464 + 1 × 65536 = 70000.
        Drive(New Dictionary(Of Integer, Integer) From {{641, 4464}, {642, 1}, {645, 3}, {647, 1234}, {649, 10}})
        Dim shown As String = "", code As String = ""
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Answer(Sub(f) f.BeginInvoke(Sub()
                                                Dim d As ServoSecrets = f
                                                shown = String.Join(" ", d.m_vendorid.Text, d.m_productcode.Text, d.m_revnum.Text, d.m_serialnum.Text, d.m_DCBus_Offset.Text)
                                                Answer(Sub(h)
                                                           Dim p As ProductCodeHelp = h
                                                           p.m_axisnum.SelectedIndex = 3
                                                           p.m_voltage.SelectedIndex = 1
                                                           p.m_current.SelectedIndex = 2
                                                           p.m_options.SelectedIndex = 2
                                                           p.OK_Button.PerformClick()
                                                       End Sub)
                                                d.Button1.PerformClick()
                                                code = d.m_productcode.Text
                                                d.OK_Button.PerformClick()
                                            End Sub))
                Press(main, Keys.Control Or Keys.Alt Or Keys.S)
                Assert.Equal("70000 33620224 3 1234 10", shown)
                ' 67240706 = 1026 × 65536 + 770, the words written at 9982 and 9983 below.
                Assert.Equal(CStr(4 * 16777216 + 2 * 65536 + 3 * 256 + 2), code)
                ' Registers 9980 to 9989 hold five low-first pairs: 70000, the product code, 3,
                ' 1234 and 10; 539 is read last.
                Assert.Equal({4464, 1, 770, 1026, 3, 0, 1234, 0, 10, 0, 0}, Enumerable.Range(9980, 10).Select(AddressOf Register).Append(Register(539)))
                ' An empty field is refused: the dialog stays open and 539 goes back to 0.
                Dim open As Boolean
                Answer(Sub(f) f.BeginInvoke(Sub()
                                                Dim d As ServoSecrets = f
                                                d.m_serialnum.Text = ""
                                                d.OK_Button.PerformClick()
                                                open = d.Visible
                                                d.Cancel_Button.PerformClick()
                                            End Sub))
                Pump(100) ' the closed dialog is let go before it opens again
                Press(main, Keys.Control Or Keys.Alt Or Keys.S)
                Assert.True(open)
                Assert.Equal(0, Register(539))
                Assert.StartsWith("Conversion from string """"", Messages.Last())
            End Sub)
    End Sub

End Class
