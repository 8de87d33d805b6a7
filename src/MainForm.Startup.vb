' Sets up the main form when it loads: it clears connection and error state, picks the window
' caption and icon by UI type, and blanks both axis status indicators. It then fills a 1024-entry
' parameter description table from INI sections, and reads the port, speed and timer interval from
' the communication section. The menu handler calls Connect only while not connected.
' LoadDescriptions runs before the INI communication keys are read, so Descriptions is filled by
' the time load finishes.
Imports System.Threading
Imports ITR

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Loaded_Check = False
        m_srv = New MODBUSSERVERLib.ModbusSrvClass
        Me.KeyPreview = True

        m_CONNECTED = 0
        Error_Counter = 0

        ' Any other m_UI_Type value leaves BasicCaption and the icon unchanged.
        Select Case m_UI_Type
            Case IXVILIX
                BasicCaption = "IxviLix User Interface [2.5] "
                Me.Icon = My.Resources.RALTEREN_ICON
            Case BASIC_PRO
                BasicCaption = "Northwind Drives: Basic Pro User Interface [2.5] "
                Me.Icon = My.Resources.BASIC_PRO_ICON
            Case SPM
                BasicCaption = "FLUIDEX SYSTEMS: SPM User Interface [2.5] "
                Me.Icon = My.Resources.BASIC_PRO_ICON
        End Select

        Me.Text = BasicCaption

        Axis1_Status.Image = My.Resources.STOP_AXIS.ToBitmap
        Axis1_Status.Enabled = False
        Axis1_Status.ToolTipText = ""
        Axis1_Label_Status.Text = "-          "
        Axis1_Label_Status.Enabled = False

        Axis2_Status.Image = My.Resources.STOP_AXIS.ToBitmap
        Axis2_Status.Enabled = False
        Axis2_Status.ToolTipText = ""
        Axis2_Label_Status.Text = "-          "
        Axis2_Label_Status.Enabled = False

        Call LoadDescriptions()

        Dim sVal As String = ""
        Dim Key As ArrayList = myIniFile.GetKeys("COMUNICATION")

        ' FindKey fills sVal in place, and Val turns missing or non-numeric text into 0.
        FindKey(Key, "PORT", sVal)
        m_Port = Val(sVal)

        FindKey(Key, "SPEED", sVal)
        m_Speed = Val(sVal)

        FindKey(Key, "TIMER", sVal)
        ' A missing or zero TIMER value falls back to 2000 ms, while a value such as "500" gives
        ' 500 ms.
        If Val(sVal) = 0 Then
            Delay_ms = 2000
        Else
            Delay_ms = Val(sVal)
        End If

        Me.Timer.Interval = Delay_ms

        Me.StatusBar.Items(1).Text = "COM:" & m_Port & " Speed:" & m_Speed

    End Sub


    Private Sub ConnectToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem1.Click
        ' m_CONNECTED is set to 0 on load, so Not gives True and the first click calls Connect.
        If Not m_CONNECTED Then
            Connect()
        End If
    End Sub

    Public Sub LoadDescriptions()

        Dim result
        ' With Resume Next, a malformed entry, such as one with fewer than eight fields, skips
        ' only the failing statement instead of stopping the load.
        On Error Resume Next

        Dim I As Integer
        ' Every slot gets a placeholder first, so indices not listed in the INI still have text.
        For I = 0 To 1023
            Descriptions(I) = "; Unknown Parameter"
        Next

        Dim Keyss As ArrayList = myIniFile.GetKeys("GENERIC_PARAMETERSN")

        For Each sect As Object In Keyss

            ' Entries named "Px" are ignored.
            If sect.Name <> "Px" Then

                ' Fields 0 and 1 form the text and field 2 is the index; a field 7 of 1 marks a
                ' value spanning two slots, the index and index+1.
                result = Split(sect.Value, ";", -1)

                If result(7) = 1 Then

                    Descriptions(CType(result(2), Integer)) = "; Generic Low  " & result(0) & " " & result(1)
                    Descriptions(CType(result(2) + 1, Integer)) = "; Generic High " & result(0) & " " & result(1)
                Else
                    Descriptions(CType(result(2), Integer)) = "; Generic " & result(0) & " " & result(1)
                End If

            End If
        Next

        Keyss = myIniFile.GetKeys("AXIS1_PARAMETERSN")

        For Each sect As Object In Keyss


            If sect.Name <> "Px" Then

                result = Split(sect.Value, ";", -1)

                If result(7) = 1 Then

                    ' Each axis entry is written twice, at offset 128 and at offset 320. For
                    ' example, index 5 with flag 1 fills slots 133, 134, 325 and 326.
                    Descriptions(128 + result(2)) = "; Axis #1 Low  " & result(0) & " " & result(1)
                    Descriptions(128 + result(2) + 1) = "; Axis #1 High " & result(0) & " " & result(1)
                    Descriptions(320 + result(2)) = "; Axis #2 Low  " & result(0) & " " & result(1)
                    Descriptions(320 + result(2) + 1) = "; Axis #2 High " & result(0) & " " & result(1)

                Else
                    Descriptions(128 + result(2)) = "; Axis #1 " & result(0) & " " & result(1)
                    Descriptions(320 + result(2)) = "; Axis #2 " & result(0) & " " & result(1)
                End If

            End If

        Next

    End Sub


End Class
