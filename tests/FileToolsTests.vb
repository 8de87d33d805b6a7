Imports System.IO
Imports System.Reflection

Public Class FileToolsTests

    ''' <summary>Answers Mono's file dialog: the file name goes in its editable box, then Save/Open.</summary>
    Private Sub Pick(ByVal f As Form, ByVal file As String)
        f.Controls.OfType(Of ComboBox).Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    Private Function TempFile(ByVal ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "bpui-" & Guid.NewGuid().ToString("N") & ext)
    End Function

    Private Sub SaveParameters(ByVal main As MainForm, ByVal file As String)
        main.ConnectToolStripMenuItem1.PerformClick()
        WaitFor(Function() Generic_Outputs(0) <> 0)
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
                Assert.Equal(512, keys.Count)
                Assert.Equal("511", keys(511).Name)
                Assert.Matches("^12 +; Generic PWM Frequency kHz$", keys(3).Value)
                Dim value As String = ""
                FindKey(ini.GetKeys("INFO"), "Product Code", value)
                Assert.Equal(CStr(513 * 65536 + 256), value)
                FindKey(ini.GetKeys("INFO"), "Firmware", value)
                Assert.Equal("2053", value)
                Assert.Equal({"Operation Completed"}, Messages)
            End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub LoadFromFile_WritesTheChosenBlocksToTheDrive()
        Dim file As String = TempFile(".prm")
        Drive(New Dictionary(Of Integer, Integer) From {{3, 12}, {141, 7}, {333, 9}})
        Run(Sub(main)
                SaveParameters(main, file)
                m_srv.PresetMultipleRegisters(247, 3, 1, New Object() {5})
                m_srv.PresetMultipleRegisters(247, 141, 1, New Object() {1})
                m_srv.PresetMultipleRegisters(247, 333, 1, New Object() {1})
                Answer(Sub(f) Pick(f, file))
                ' Axis #2 of the file into axis 1, axis #1 of the file into axis 2, and the generic block.
                Answer(Sub(f)
                           Dim d As Load_Param = f
                           d.CB_Axis1.SelectedIndex = 1
                           d.CB_Axis2.SelectedIndex = 0
                           d.OK_Button.PerformClick()
                       End Sub)
                main.LoadToolStripMenuItem.PerformClick()
                Assert.Equal({12, 9, 7}, {Register(3), Register(141), Register(333)})
                Assert.Equal("Operation Completed!", Messages.Last())
                Assert.True(main.Timer.Enabled)
            End Sub)
        IO.File.Delete(file)
    End Sub

End Class
