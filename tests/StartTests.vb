''' <summary>
''' Checks the program at start-up and on connecting: the caption, COM status and register
''' descriptions before any link; the caption, nine child windows and the running timer after
''' connecting on COM5; and the single error message when the port setting names port 9.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsCaptionComSettingsAndDescriptions()
        Run(Sub(main)
                Assert.Equal("Northwind Drives: Basic Pro User Interface [2.5] ", main.Text)
                Assert.NotNull(main.Icon)
                Assert.Equal("COM:" & m_Port & " Speed:19200", main.StatusBar.Items(1).Text)
                Assert.Equal("; Generic PWM Frequency kHz", Descriptions(3))
                Assert.Equal("; Axis #2 High Pulses per Revolution PPR", Descriptions(341))
            End Sub)
    End Sub

    <Fact>
    Public Sub Connect_OpensTheDebugWindowsAndShowsTheDrive()
        Drive()
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                Assert.NotEqual(0, m_CONNECTED)
                Assert.EndsWith(" Axis: [2] 5 Arms @ 230 VAC Gen #1  -  Firmware Version: 02.05.3", main.Text)
                Assert.Equal(9, main.MdiChildren.Length)
                Assert.True(main.Timer.Enabled)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub Connect_WithoutDrive_SaysThePortCannotBeOpened()
        Drive()
        ' Drive sets port 5 first, so this call overrides the port it wrote.
        myIniFile.ChangeValue("PORT", "COMUNICATION", "9")
        Run(Sub(main)
                main.ToolStripButton1.PerformClick()
                ' The watcher's timer tick records the message box, so the test pumps events until
                ' one appears.
                WaitFor(Function() Messages.Count > 0)
                Assert.Equal({"Unable to Open COM PORT"}, Messages)
                Assert.Equal(0, m_CONNECTED)
            End Sub)
    End Sub

End Class
