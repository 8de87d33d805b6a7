' Downloads a 98304-byte firmware file over a serial port to a device boot loader, from a dialog
' form. B_FILE_Click checks the chosen file and shows its size and version; OK_Button_Click
' optionally sends Modbus writes that put the device into its boot loader, then starts ThreadDWL
' on a worker thread. The worker sends "a", reads reply lines until the "13>" prompt, then streams
' the file in 32-byte blocks. The worker passes text and progress to the UI through the shared
' fields ThreadBuffer, I_Progress and ReadBuffer, each followed by a synchronous Invoke. While
' Interrupt is True, SerialPort_DataReceived echoes device output into the list.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading

Public Class FirmwareDownload
    Dim t As Thread
    Dim I_Progress As Integer
    Dim Interrupt As Boolean
    Dim ReadBuffer As String
    Dim ThreadBuffer As String
    ''' <summary>
    ''' Takes no arguments, so each delegate's data must be in its shared field before the Invoke;
    ''' Invoke waits for the UI thread, so the next value cannot overwrite it before it is shown.
    ''' </summary>
    Private Delegate Sub UpdateFormDelegate()
    Dim UpdateDisplayDelegate As UpdateFormDelegate
    Dim UpdateListDelegate As UpdateFormDelegate
    Dim UpdateProgressDelegate As UpdateFormDelegate
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'MODBUS SERIAL PORT
        Dim Response As Object = New VariantType
        I_Progress = 0
        M_Progress.Value = 0
        LabelI.Text = ""
        ' M_FILENAME is emptied on load and when the file has the wrong length, so nothing starts
        ' until a valid file has been chosen.
        If IO.File.Exists(M_FILENAME.Text) = True Then
            If m_CONNECTED <> 0 Then
                ' Disable Main Form Timer
                MainForm.Timer.Enabled = False

                ' METODO MODBUS

                ListBox.Items.Clear()
                ListBox.Items.Add("## Enter BOOT Loader")

                ' The handler sleeps on the UI thread, so the form is repainted by hand to show
                ' the new row.
                Me.Update()

                ' Enter BOOT LOADER FOR PROGRAMMER
                m_srv.ReadOutputRegisters(247, 0, 2, Response)

                ' The value read is overwritten, so register 517 always gets 0 and then, 200 ms
                ' later, 1.
                Response(0) = 0

                m_srv.PresetSingleRegister(247, 517, Response(0))
                Threading.Thread.Sleep(200)
                Response(0) = 1
                m_srv.PresetSingleRegister(247, 517, Response(0))

                ' The Modbus link is dropped and the code waits 2 s before the worker reopens the
                ' same port in raw mode.
                MainForm.Disconnect()
                Threading.Thread.Sleep(2000)
            End If
            ' A thread that has finished cannot be restarted, so a new one is created. While a
            ' download runs, another click starts nothing.
            If Not t.IsAlive Then
                t = New Thread(AddressOf ThreadDWL)
                t.Start()
            End If
        Else
            MsgBox("The Firmware File Doesn't Exist")
        End If
    End Sub

    Sub UpdateList()
        ' Runs on the UI thread through Invoke and shows whatever ThreadBuffer holds at that
        ' moment.
        ListBox.Items.Add(ThreadBuffer)
        Me.Update()
    End Sub
    Sub UpdateProgress()
        M_Progress.Value = I_Progress
        ' The label shows the block index, not a percentage.
        LabelI.Text = I_Progress
        Me.Update()
    End Sub
    Private Sub ThreadDWL()
        UpdateListDelegate = New UpdateFormDelegate(AddressOf UpdateList)
        UpdateProgressDelegate = New UpdateFormDelegate(AddressOf UpdateProgress)
        ' The port is configured from m_Port and m_Speed, and the Modbus connection is closed so
        ' that Open can take the port.
        SerialPort.PortName = "COM" & m_Port
        SerialPort.StopBits = StopBits.One
        SerialPort.BaudRate = m_Speed
        SerialPort.DataBits = 8
        SerialPort.Parity = Parity.None
        SerialPort.Handshake = Handshake.None
        m_srv.CloseConnection()
        SerialPort.Close()

        ' Taken before the port is opened, so the 20 s limit covers the whole handshake.
        Dim startT As Date = Date.Now
        Dim SerialOK As Boolean
        Dim Response As String
        Dim DiffSec As Integer
        Dim EndTime As Date
        Dim SerialI As Double
        Dim GoOn As Boolean
        Try
            SerialPort.Open()
        Catch ex As Exception
            ThreadBuffer = ">> Unable to Open COM" & m_Port & " PORT " & ex.Message
            Me.Invoke(UpdateListDelegate)
            GoTo ENDT
        End Try

        Try
            ThreadBuffer = "## SEND a"
            Me.Invoke(UpdateListDelegate)
            SerialPort.Write("a")
        Catch ex As Exception
            ThreadBuffer = "## Write Error [a]: " & ex.Message
            Me.Invoke(UpdateListDelegate)
            GoTo ENDT
        End Try
        SerialOK = False
        GoOn = True

        While GoOn
            Response = ""
            Try
                ' A read failure or timeout ends the download at once, without waiting for the 20
                ' s limit.
                Response = SerialPort.ReadLine
            Catch
                ThreadBuffer = ">> Timeout Error Reading RS232"
                Me.Invoke(UpdateListDelegate)
                GoTo ENDT
            End Try
            ThreadBuffer = ">> " & Response
            Me.Invoke(UpdateListDelegate)
            ' Lines of four characters or fewer are logged but never matched, so Substring(0, 3)
            ' is only called on longer lines.
            If Response.Length > 4 Then
                If Response.Substring(0, 3) = "13>" Then 'BootLoader Version 1.3
                    GoOn = False
                    SerialOK = True
                    Threading.Thread.Sleep(500)
                End If
                If Response.Substring(0, 3) = "00>" Then
                    GoOn = False
                    'FOUND ERROR
                    ThreadBuffer = ">> 00> ERROR FOUND"
                    Me.Invoke(UpdateListDelegate)
                End If
                ' "09>" gets a "y" reply and the loop keeps reading for the "13>" prompt.
                If Response.Substring(0, 3) = "09>" Then
                    Try
                        SerialPort.Write("y")
                    Catch ex As Exception
                        ThreadBuffer = "## Write Error [y]: " & ex.Message
                        Me.Invoke(UpdateListDelegate)
                        GoTo ENDT
                    End Try
                End If
            End If
            EndTime = Date.Now
            DiffSec = DateDiff(DateInterval.Second, startT, EndTime)
            If DiffSec > 20 Then
                ThreadBuffer = "Time Out 20s Elapsed!  Prease Reset your System and Retry"
                Me.Invoke(UpdateListDelegate)
                GoOn = False
            End If
        End While
        If SerialOK Then
            ' Set only after the handshake, so DataReceived cannot take lines that ReadLine was
            ' waiting for.
            Interrupt = True
            Threading.Thread.Sleep(1000)
            ' UpdateDisplay appends characters to the last row, so this empty ">> " row receives
            ' the device output.
            ThreadBuffer = ">> "
            Me.Invoke(UpdateListDelegate)

            Dim FF As New FileStream(M_FILENAME.Text, FileMode.Open, FileAccess.Read)
            Dim temp(FF.Length - 1) As Byte
            FF.Read(temp, 0, FF.Length)
            ' For the accepted 98304-byte file this gives 98304 / 32 = 3072 blocks, indices 0 to
            ' 3071, which matches the progress bar maximum set in B_FILE_Click.
            For SerialI = 0 To (FF.Length / 32) - 1
                I_Progress = SerialI
                Me.Invoke(UpdateProgressDelegate)
                Try
                    ' A failed block is logged and the download stops.
                    SerialPort.Write(temp, SerialI * 32, 32)
                    ' Pauses briefly after each 32-byte block.
                    Threading.Thread.Sleep(1)
                Catch ex As Exception
                    ThreadBuffer = "##  Write Error [" & SerialI & "]: " & ex.Message
                    Me.Invoke(UpdateListDelegate)
                    FF.Close()
                    GoTo ENDT
                End Try
            Next
            FF.Close()

            MsgBox("Download Completed!")
        Else
            ThreadBuffer = "##  End"
            Me.Invoke(UpdateListDelegate)
        End If
ENDT:
        ' Every path ends here, both error exits through GoTo and the normal finish, so the port
        ' is closed and echoing stops.
        SerialPort.Close()
        Interrupt = False
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Closing the form raises FormClosing, which aborts the worker.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FirmwareDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Firmware Download"
        OpenFileDialog.CheckFileExists = True
        ListBox.Items.Clear()
        M_Progress.Value = 0
        LabelI.Text = ""
        M_FILENAME.Text = ""
        l_fl.Text = "File Length:"
        l_fw.Text = "Firmware Version:"
        ' An unstarted thread is not alive, so the first OK click creates and starts a new one,
        ' and FormClosing always has a thread to abort.
        t = New Thread(AddressOf ThreadDWL)

    End Sub

    Private Sub B_FILE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_FILE.Click
        OpenFileDialog.Filter = "*.BIN|*.bin"
        OpenFileDialog.FileName = "*.*"
        Dim result As DialogResult
        result = OpenFileDialog.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            Dim FF As New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
            Dim temp(FF.Length - 1) As Byte
            FF.Read(temp, 0, FF.Length)
            ' Only this exact size is accepted; the progress bar then runs from 0 to 98304 / 32 -
            ' 1 = 3071.
            If FF.Length = 98304 Then
                M_Progress.Minimum = 0
                M_Progress.Maximum = (FF.Length / 32) - 1
                l_fl.Text = "File Length: " & FF.Length
                ' Seven characters are taken from the odd byte offsets 3 to 15 of the file.
                l_fw.Text = "Firmware Version: " & Chr(temp(3)) & Chr(temp(5)) & Chr(temp(7)) & Chr(temp(9)) & Chr(temp(11)) & Chr(temp(13)) & Chr(temp(15))
                M_FILENAME.Text = OpenFileDialog.FileName
            Else
                M_FILENAME.Text = ""
                l_fl.Text = "File Length: "
                l_fw.Text = "Firmware Version: "
                MsgBox("The file length is Not Correct!")
            End If
            FF.Close()
        End If
    End Sub

    Private Sub UpdateDisplay1()
        ' Adds the whole buffer as one row, whereas UpdateDisplay splits it at carriage returns.
        ListBox.Items.Add(">> " & ReadBuffer)
        Me.Update()

    End Sub
    Private Sub UpdateDisplay()
        Dim i As Integer

        For i = 0 To Len(ReadBuffer) - 1
            If Asc(ReadBuffer(i)) <> 13 Then
                ' Each character other than CR is appended to the last row, and a CR (13) opens a
                ' new ">> " row. For example, "OK" + CR + "GO" turns the row ">> " into ">> OK"
                ' and adds the row ">> GO".
                ListBox.Items(ListBox.Items.Count - 1) = ListBox.Items(ListBox.Items.Count - 1).ToString & ReadBuffer(i)

            Else

                ListBox.Items.Add(">> ")

            End If

        Next

        Me.Update()

    End Sub
    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort.DataReceived
        If Interrupt = True Then
            ' Runs on the serial port's event thread, so the received text is handed to the UI
            ' thread through ReadBuffer and Invoke.
            UpdateDisplayDelegate = New UpdateFormDelegate(AddressOf UpdateDisplay)
            ReadBuffer = SerialPort.ReadExisting()
            Me.Invoke(UpdateDisplayDelegate)

        End If
    End Sub

    Private Sub SerialPort_ErrorReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles SerialPort.ErrorReceived
        ' Raised on a non-UI thread for serial line errors; the error type is appended directly
        ' after the message text.
        MsgBox("Secondary Thread ## Error From Serial Port" & e.EventType.ToString)
    End Sub

    Private Sub FirmwareDownload_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops the worker if a download is still running when the dialog closes.
        t.Abort()

    End Sub

End Class
