' Shows one block of holding registers from Modbus unit 247 as an editable table and writes edits
' back to the device. On load, the public type field picks a start address, a register count and
' an INI section. Each INI entry becomes a grid row that names a register offset, a scale divisor,
' limits, signedness and a 16- or 32-bit width. CellValidating range-checks edits,
' CellValueChanged scales and writes them, and Ctrl+U re-reads the block into the existing rows.
' IsDataLoaded is false while rows are filled from the device, so those values are not written
' back.
Imports MODBUSSERVERLib

Public Class GenericInput
    Dim IsDataLoaded As Boolean
    Dim m_address As Integer
    Dim m_size As Integer
    ''' <summary>
    ''' Load reads this to choose the register block and INI section, so it must be set before the
    ''' form is shown.
    ''' </summary>
    Public type As Integer
    ''' <summary>
    ''' These per-row settings come from the INI entries and are indexed by grid row number, with
    ''' room for 201 rows.
    ''' </summary>
    Dim aScaler(0 To 200) As Integer
    Dim aMax(0 To 200) As Long
    Dim aMin(0 To 200) As Long
    Dim aType(0 To 200) As Integer
    Dim aSize(0 To 200) As Integer
    Dim aIndex(0 To 200) As Integer
    ''' <summary>
    ''' Holds the number of rows built on load, which bounds the Ctrl+U refresh loop.
    ''' </summary>
    Dim m_I As Integer

    Private Sub GenericInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Arr
        Dim count As Integer
        Dim result As Integer
        Dim err As Integer

        On Error Resume Next
        ' Lets the form receive Ctrl+U even while the grid has focus.
        Me.KeyPreview = True
        Dim Data As Object = VariantType.Empty

        Me.Height = 400
        Me.Width = 400

        Dim keys As Collections.ArrayList
        ' This is the section used when type matches none of the cases below.
        keys = myIniFile.GetKeys("GENERIC_INPUT")
        Select Case type
            Case M_GENERIC
                Me.Text = "Generic Inputs"
                m_address = 512
                m_size = 28
                keys = myIniFile.GetKeys("GENERIC_INPUT")
            Case M_AXIS1
                Me.Text = "Axis #1 Inputs"
                m_address = 540
                m_size = 50
                keys = myIniFile.GetKeys("AXIS1_INPUT")
            Case M_AXIS2
                Me.Text = "Axis #2 Inputs"
                m_address = 590
                m_size = 50
                keys = myIniFile.GetKeys("AXIS1_INPUT")
        End Select


        If m_CONNECTED Then
            err = 0
            result = 1
            ' Makes up to 30 read attempts and stops at the first one that returns 0.
            While Not (result = 0 Or err = 30)
                result = m_srv.ReadOutputRegisters(247, m_address, CShort(m_size), Data, VariantType.Long)
                err = err + 1
            End While
        End If


        ' When not connected, result keeps its default of 0, so rows are still built from the INI
        ' keys.
        If result = 0 Then

            For Each item In keys

                ' Entries named "Ix" add no row and do not advance count, so grid rows and the
                ' setting arrays stay aligned.
                If (item.Name <> "Ix") Then

                    DataGridView.Rows.Add(1)

                    ' The fields are: name, text for column 2, register offset, scale divisor,
                    ' min, max, signed flag (1 = signed) and width (0 = one word, 1 = two words).
                    Arr = Split(item.Value, ";")

                    DataGridView.Rows.Item(count).Cells(0).Value = Arr(0)
                    DataGridView.Rows.Item(count).Cells(2).Value = Arr(1)

                    aIndex(count) = Val(Arr(2))
                    aScaler(count) = Arr(3)
                    aMin(count) = Convert.ToInt64(Arr(4))
                    aMax(count) = Convert.ToInt64(Arr(5))
                    aType(count) = Val(Arr(6))       'Signed or unsigned
                    aSize(count) = Val(Arr(7))       '0=Int 1=Long

                    DataGridView.Item(0, count).ToolTipText = "I #" & aIndex(count) & "  Size: " & aSize(count)

                    If aSize(count) = 0 Then

                        '   Int
                        DataGridView.Item(1, count).ToolTipText = "Limits (" & aMin(count) & "," & aMax(count) & ") "
                        If aType(count) = 1 Then
                            ' Signed words go through SignedValue before the division by the
                            ' scaler; for example, a raw 250 with scaler 10 shows 25.
                            DataGridView.Item(1, count).Value = CDbl(SignedValue(Val(Data(aIndex(count))))) / aScaler(count)
                        Else
                            DataGridView.Item(1, count).Value = Val(Data(aIndex(count))) / aScaler(count)
                        End If

                    ElseIf aSize(count) = 1 Then

                        '   Long
                        Dim lLo, lHi, vLong As Long
                        lLo = Data(aIndex(count))
                        lHi = Data(aIndex(count) + 1)
                        ' The low word sits at the offset and the high word at the next register,
                        ' so high 1 and low 5 give 65541, which shows as 6554.1 with scaler 10.
                        vLong = lHi * 65536 + lLo

                        DataGridView.Item(1, count).ToolTipText = "Limits (" & aMin(count) & "," & aMax(count) & ") Words [ H " & lHi & ", L " & lLo & "]"

                        If aType(count) = 1 Then
                            DataGridView.Item(1, count).Value = CDbl(SignedValueLong(vLong)) / aScaler(count)
                        Else
                            DataGridView.Item(1, count).Value = CDbl(vLong) / aScaler(count)
                        End If

                    End If

                    ' count advances only when a row was added.
                    count = count + 1

                End If

            Next

        End If


        DataGridView.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        m_I = count

        ' This is set only after every row is filled, so the cell assignments above do not trigger
        ' register writes.
        IsDataLoaded = True

    End Sub

    Private Sub DataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellValueChanged

        Dim Data As Object = New Object(1) {}
        Dim lLo, lHi, vLong As Long

        ' A RowIndex of -1 is the header row.
        If (e.RowIndex >= 0) And IsDataLoaded Then

            If m_CONNECTED Then
                ' Data(0) and Data(1) are overwritten below before any write, so the values read
                ' here are not sent, and a failed read leaves the two empty elements.
                m_srv.ReadOutputRegisters(247, 0, 2, Data)
            End If

            If IsNumeric(DataGridView.Rows.Item(e.RowIndex).Cells(1).Value) Then

                If aSize(e.RowIndex) = 0 Then

                    ' Multiplying by the scaler reverses the display division: 12.5 with scaler 10
                    ' is written as 125.
                    Data(0) = Val(DataGridView.Rows.Item(e.RowIndex).Cells(1).Value) * aScaler(e.RowIndex)
                    If m_CONNECTED Then
                        m_srv.PresetSingleRegister(247, m_address + (aIndex(e.RowIndex)), Data(0))
                    End If

                ElseIf aSize(e.RowIndex) = 1 Then

                    vLong = CLng(DataGridView.Rows.Item(e.RowIndex).Cells(1).Value * aScaler(e.RowIndex))
                    ' Splits the scaled value into two words: 70000 gives low 4464 and high 1,
                    ' since 65536 + 4464 = 70000.
                    lLo = vLong And &HFFFFL
                    lHi = (vLong And &HFFFF0000) >> 16

                    Data(1) = lHi
                    Data(0) = lLo
                    If m_CONNECTED Then
                        ' Data(0) holds the low word and goes to the lower address, which matches
                        ' the order used when reading.
                        m_srv.PresetMultipleRegisters(247, m_address + (aIndex(e.RowIndex)), 2, Data)
                    End If

                End If

            End If

        End If

    End Sub

    Private Sub GenericInput_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        DataGridView.Top = 0
        DataGridView.Left = 0
        ' The offsets leave room for the form's border and title bar, so the grid fills the client
        ' area.
        DataGridView.Height = Me.Height - 40
        DataGridView.Width = Me.Width - 18

    End Sub

    Private Sub GenericInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Dim Data As Object = VariantType.Empty
        Dim count As Integer
        Dim err As Integer
        Dim lLo, lHi, vLong As Long
        Dim result As Integer

        On Error Resume Next


        ' Ctrl+U re-reads the same register block and updates only column 1 of the rows built on
        ' load.
        If e.Control And e.KeyCode = Keys.U Then

            If m_CONNECTED Then

                result = 1
                err = 0
                While Not (result = 0 Or err = 30)
                    result = m_srv.ReadOutputRegisters(247, m_address, CShort(m_size), Data, VariantType.Long)
                    err = err + 1
                End While

            End If

            If result = 0 Then

                ' Cleared while the rows are refreshed, so updating the cells does not write the
                ' values back to the device.
                IsDataLoaded = False
                For count = 0 To m_I - 1

                    If aSize(count) = 0 Then

                        '   Int
                        DataGridView.Item(1, count).ToolTipText = "Limits (" & aMin(count) & "," & aMax(count) & ") "
                        If aType(count) = 1 Then
                            DataGridView.Item(1, count).Value = CDbl(SignedValue(Val(Data(aIndex(count))))) / aScaler(count)
                        Else
                            DataGridView.Item(1, count).Value = Val(Data(aIndex(count))) / aScaler(count)
                        End If

                    ElseIf aSize(count) = 1 Then

                        '   Long

                        lLo = Data(aIndex(count))
                        lHi = Data(aIndex(count) + 1)
                        vLong = lHi * 65536 + lLo

                        DataGridView.Item(1, count).ToolTipText = "Limits (" & aMin(count) & "," & aMax(count) & ") Words [ H " & lHi & ", L " & lLo & "]"

                        If aType(count) = 1 Then
                            DataGridView.Item(1, count).Value = CDbl(SignedValueLong(vLong)) / aScaler(count)
                        Else
                            DataGridView.Item(1, count).Value = CDbl(vLong) / aScaler(count)
                        End If

                    End If

                Next
                IsDataLoaded = True

            End If

        End If

    End Sub

    Private Sub DataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView.CellValidating

        Dim newValue As Double

        On Error Resume Next

        If e.ColumnIndex = 1 Then

            If IsNumeric(e.FormattedValue) Then

                newValue = Convert.ToDouble(e.FormattedValue)

                ' The limits are checked against the displayed value, before it is multiplied by
                ' the scaler.
                If newValue > aMax(e.RowIndex) Or newValue < aMin(e.RowIndex) Then

                    ' Data not ok

                    DataGridView.Rows(e.RowIndex).ErrorText = "Data Out of Range (" & aMin(e.RowIndex) & "," & aMax(e.RowIndex) & ")"
                    ' Cancelling keeps the edit in the cell, so CellValueChanged never sees an
                    ' out-of-range value.
                    e.Cancel = True

                Else

                    ' Data ok

                    DataGridView.Rows(e.RowIndex).ErrorText = ""
                    e.Cancel = False

                End If

            Else
                DataGridView.Rows(e.RowIndex).ErrorText = "Non Numeric Value"
                e.Cancel = True

            End If

        End If

    End Sub

End Class
