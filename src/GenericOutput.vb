''' <summary>
''' Shows a live table of output words taken from one of three global arrays, chosen by `type`, with
''' the rows defined by INI keys. Load parses each key into per-row index, scaler, type and size
''' values, which it keeps in parallel arrays. It fills the grid once, then starts the timer. Each
''' Tick copies the chosen array into `vOutput` again and rewrites column 1 of the first `m_I` rows
''' with the same formulas. `type` must be set before the form loads, because both Load and Tick
''' select on it.
''' </summary>
Public Class GenericOutput

    ''' <summary>
    ''' Selects the source array and the address and size values. It is compared against M_GENERIC,
    ''' M_AXIS1 and M_AXIS2, and any other value leaves `vOutput` unfilled.
    ''' </summary>
    Public type As Integer

    Private m_address, m_size As Integer

    ''' <summary>
    ''' Parallel per-row settings indexed by grid row number, with slots 0 to 200.
    ''' </summary>
    Private aScaler(200), aType(200), aSize(200), aIndex(200) As Integer
    ''' <summary>
    ''' Number of rows Load created; Tick refreshes only rows 0 to m_I - 1.
    ''' </summary>
    Private m_I As Integer
    ''' <summary>
    ''' Snapshot of the selected output words, with slots 0 to 100; at most 50 are copied in.
    ''' </summary>
    Private vOutput(100) As Integer

    Private Sub GenericOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, CurrentRow As Integer
        Dim list As ArrayList
        Dim enum1 As System.Collections.IEnumerator
        Dim str As Object
        Dim h, l, value As Long

        CurrentRow = 0

        Me.Height = 400
        Me.Width = 400

        ' Refreshes at half of Delay_ms, so for example a Delay_ms of 100 gives a 50 ms tick.
        Timer.Interval = Delay_ms / 2

        list = myIniFile.GetKeys("GENERIC_OUTPUT")

        Select Case type
            Case M_GENERIC
                Me.Text = "Generic Outputs"
                m_address = &H280
                m_size = 28

                For i = 0 To m_size - 1
                    vOutput(i) = Generic_Outputs(i)
                Next i

                list = myIniFile.GetKeys("GENERIC_OUTPUT")
            Case M_AXIS1
                Me.Text = "Axis #1 Outputs"
                m_address = &H2A4
                m_size = 50

                For i = 0 To m_size - 1
                    vOutput(i) = Axis1_Outputs(i)
                Next i

                list = myIniFile.GetKeys("AXIS1_OUTPUT")
            Case M_AXIS2
                Me.Text = "Axis #2 Outputs"
                m_address = &H2CE
                m_size = 50

                For i = 0 To m_size - 1
                    vOutput(i) = Axis2_Outputs(i)
                Next i

                list = myIniFile.GetKeys("AXIS1_OUTPUT")
        End Select

        ' Every key except one named "Ox" becomes a grid row, in the order the list returns them.
        enum1 = list.GetEnumerator()

        While enum1.MoveNext

            If enum1.Current.Name <> "Ox" Then

                DataGridView.Rows.Add(1)

                ' The key value is split on ";" into fields: 0 is the name, 1 is the column 2
                ' text, then index, scaler, type and size.
                str = Split(enum1.Current.value, ";")

                DataGridView.Rows(CurrentRow).Cells(0).Value = str(0)
                DataGridView.Rows(CurrentRow).Cells(2).Value = str(1)

                ' Val yields 0 for non-numeric text, so a malformed field points at word 0 or
                ' picks type/size 0.
                aIndex(CurrentRow) = Val(str(2))
                aScaler(CurrentRow) = str(3)
                aType(CurrentRow) = Val(str(4))

                aSize(CurrentRow) = Val(str(5))

                ' The tooltip shows the word index and size so a row can be matched to its source
                ' word.
                DataGridView.Rows(CurrentRow).Cells(0).ToolTipText = "O #" & aIndex(CurrentRow) & "  Size: " & aSize(CurrentRow)

                ' Size 0 reads a single word; size 1 combines two consecutive words. Rows with any
                ' other size keep an empty value cell.
                If aSize(CurrentRow) = 0 Then
                    Select Case aType(CurrentRow)
                        Case 0 ' unsigned integer
                            ' The value is divided by the row's scaler; for example, a word of
                            ' 1500 with scaler 10 shows 150.
                            DataGridView.Rows(CurrentRow).Cells(1).Value = Val(vOutput(aIndex(CurrentRow))) / aScaler(CurrentRow)
                            DataGridView.Rows(CurrentRow).Cells(1).ToolTipText = "Hex 0x" & Hex(Val(vOutput(aIndex(CurrentRow))) / aScaler(CurrentRow))
                        Case 1 ' signed integer
                            DataGridView.Rows(CurrentRow).Cells(1).Value = SignedValue(CInt(Val(vOutput(aIndex(CurrentRow))))) / aScaler(CurrentRow)
                            DataGridView.Rows(CurrentRow).Cells(1).ToolTipText = "Hex 0x" & Hex(SignedValue(CInt(Val(vOutput(aIndex(CurrentRow))))) / aScaler(CurrentRow))
                        Case 2 ' CHAR*2
                            ' Hex output; a word of 255 with scaler 1 shows "0xFF", and the
                            ' tooltip carries the decimal value.
                            DataGridView.Rows(CurrentRow).Cells(1).Value = "0x" & Hex(Val(vOutput(aIndex(CurrentRow))) / aScaler(CurrentRow))
                            DataGridView.Rows(CurrentRow).Cells(1).ToolTipText = "Val " & CStr(Val(vOutput(aIndex(CurrentRow))) / aScaler(CurrentRow))
                    End Select
                ElseIf aSize(CurrentRow) = 1 Then
                    ' The low word sits at the index and the high word at index + 1, so a size-1
                    ' row uses two consecutive slots of vOutput.
                    l = vOutput(aIndex(CurrentRow))
                    h = vOutput(aIndex(CurrentRow) + 1)

                    ' Combines the words high-first; for example, h = 1 and l = 2 give 65538.
                    value = (h * 65536) + l

                    Select Case aType(CurrentRow)
                        Case 0 ' unsigned integer
                            DataGridView.Rows(CurrentRow).Cells(1).Value = value / aScaler(CurrentRow)
                            DataGridView.Rows(CurrentRow).Cells(1).ToolTipText = "Words [ H 0x" & Hex(h) & ", L 0x" & Hex(l) & "]"
                        Case 1 ' signed integer
                            DataGridView.Rows(CurrentRow).Cells(1).ToolTipText = "Words [ H 0x" & Hex(h) & ", L 0x" & Hex(l) & "]"
                            DataGridView.Rows(CurrentRow).Cells(1).Value = SignedValueLong(value) / aScaler(CurrentRow)
                        Case 2 ' CHAR*2
                            DataGridView.Rows(CurrentRow).Cells(1).ToolTipText = "Words [ H 0x" & Hex(h) & ", L 0x" & Hex(l) & "]"
                            DataGridView.Rows(CurrentRow).Cells(1).Value = "0x" & Hex(value / aScaler(CurrentRow))
                    End Select
                End If

                CurrentRow += 1
            End If
        End While

        ' Saves the row count for Tick, since the arrays are sized larger than the rows actually
        ' used.
        m_I = CurrentRow

        DataGridView.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' The timer starts only after every row exists, so Tick never addresses a row that has not
        ' been added.
        Timer.Enabled = True
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Dim l, h, value As Long

        Dim i As Integer

        ' Any runtime error moves on to the next statement, so one bad row does not stop the
        ' refresh of the others.
        On Error Resume Next

        ' Refreshes the snapshot on every tick so the grid follows the current contents of the
        ' global array.
        Select Case type
            Case M_GENERIC
                m_address = &H280
                m_size = 28

                For i = 0 To m_size - 1
                    vOutput(i) = Generic_Outputs(i)
                Next i
            Case M_AXIS1
                m_address = &H2A4
                m_size = 50

                For i = 0 To m_size - 1
                    vOutput(i) = Axis1_Outputs(i)
                Next i
            Case M_AXIS2
                m_address = &H2CE
                m_size = 50

                For i = 0 To m_size - 1
                    vOutput(i) = Axis2_Outputs(i)
                Next i

        End Select

        ' Repeats Load's per-row formulas, using the parsed settings instead of reparsing the INI
        ' keys.
        For i = 0 To m_I - 1
            If aSize(i) = 0 Then
                Select Case aType(i)
                    Case 0 ' unsigned integer
                        DataGridView.Rows(i).Cells(1).Value = Val(vOutput(aIndex(i))) / aScaler(i)
                        DataGridView.Rows(i).Cells(1).ToolTipText = "Hex 0x" & Hex(Val(vOutput(aIndex(i))) / aScaler(i))
                    Case 1 ' signed integer
                        DataGridView.Rows(i).Cells(1).Value = SignedValue(CInt(Val(vOutput(aIndex(i))))) / aScaler(i)
                        DataGridView.Rows(i).Cells(1).ToolTipText = "Hex 0x" & Hex(SignedValue(CInt(Val(vOutput(aIndex(i))))) / aScaler(i))
                    Case 2 ' CHAR*2
                        DataGridView.Rows(i).Cells(1).Value = "0x" & Hex(Val(vOutput(aIndex(i))) / aScaler(i))
                        DataGridView.Rows(i).Cells(1).ToolTipText = "Val " & CStr(Val(vOutput(aIndex(i))) / aScaler(i))
                End Select
            ElseIf aSize(i) = 1 Then
                l = vOutput(aIndex(i))
                h = vOutput(aIndex(i) + 1)

                ' Same high/low combination as Load, producing a 32-bit value held in a Long.
                value = (h * 65536) + l

                Select Case aType(i)
                    Case 0 ' unsigned integer
                        DataGridView.Rows(i).Cells(1).Value = value / aScaler(i)
                        DataGridView.Rows(i).Cells(1).ToolTipText = "Words [ H 0x" & Hex(h) & ", L 0x" & Hex(l) & "]"
                    Case 1 ' signed integer
                        DataGridView.Rows(i).Cells(1).ToolTipText = "Words [ H 0x" & Hex(h) & ", L 0x" & Hex(l) & "]"
                        DataGridView.Rows(i).Cells(1).Value = SignedValueLong(value) / aScaler(i)
                    Case 2 ' CHAR*2
                        DataGridView.Rows(i).Cells(1).ToolTipText = "Words [ H 0x" & Hex(h) & ", L 0x" & Hex(l) & "]"
                        DataGridView.Rows(i).Cells(1).Value = "0x" & Hex(value / aScaler(i))
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps the grid at the top-left corner and sized to the form, minus a 40-pixel height margin
    ''' and an 18-pixel width margin.
    ''' </summary>
    Private Sub GenericOutput_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        DataGridView.Top = 0
        DataGridView.Left = 0
        DataGridView.Height = Me.Height - 40
        DataGridView.Width = Me.Width - 18
    End Sub

    Private Sub GenericOutput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Alt And e.KeyCode = Keys.F7 Then
        End If

    End Sub

End Class
