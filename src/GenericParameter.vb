''' <summary>
''' Shows a block of device registers as editable rows in a grid and writes changed values back to
''' the device. When the form loads, type picks the start address, block count and INI section. Each
''' row takes its name, unit, scaler, limits and display format from key "P&lt;row&gt;", or from
''' defaults when that key is missing. An edited value is range-checked in CellValidating, then
''' multiplied by its scaler and written to one register in CellValueChanged. Ctrl+U rereads every
''' register. IsDataLoaded stops the code's own cell fills from being written back, and type must be
''' set before the form loads.
''' </summary>
Public Class GenericParameter
    ''' <summary>
    ''' Stays False until the grid is filled. It is cleared again during a Ctrl+U refresh so that
    ''' CellValueChanged ignores those fills.
    ''' </summary>
    Dim IsDataLoaded As Boolean

    Private m_address As Integer
    Private m_size As Integer
    Private m_num As Integer
    ''' <summary>
    ''' Must hold M_GENERIC, M_AXIS1 or M_AXIS2 before Load runs. Any other value leaves m_num at 0,
    ''' so no rows are built.
    ''' </summary>
    Public type As Integer

    ''' <summary>
    ''' These arrays are indexed by grid row k. Their 201 slots cover the largest layout, 3 blocks
    ''' of 64, which is 192 rows.
    ''' </summary>
    Dim aScaler(200) As Integer
    Dim aMax(200) As Long
    Dim aMin(200) As Long
    Dim aType(200) As Integer      '0 UInt16; 1 Int16; 2 Hex


#Region "Generic Routines"
    Private Sub GenericParameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim i, j, k As Integer
        Dim rec As String
        Dim parTokens
        Dim x As System.Collections.ArrayList
        Dim buffer


        ' Lets the form see key presses before the grid does, so the Ctrl+U handler fires while a
        ' cell has focus.
        Me.KeyPreview = True
        buffer = VariantType.Empty
        Me.Height = 400
        Me.Width = 400

        ' This default is used only when type matches none of the three cases below.
        x = myIniFile.GetKeys("")
        Select Case type
            Case M_GENERIC
                Me.Text = "Generic Parameters"
                m_address = 0
                m_size = 64
                m_num = 2
                x = myIniFile.GetKeys("GENERIC_PARAMETERS")
            Case M_AXIS1
                Me.Text = "Axis #1 Parameters"
                m_address = 128
                m_size = 64
                m_num = 3
                x = myIniFile.GetKeys("AXIS1_PARAMETERS")
            Case M_AXIS2
                Me.Text = "Axis #2 Parameters"
                m_address = 320
                m_size = 64
                m_num = 3
                x = myIniFile.GetKeys("AXIS2_PARAMETERS")
        End Select

        For i = 0 To m_num - 1
            ' Each block of m_size registers is read into buffer, so buffer(j) lines up with row k
            ' = i*m_size + j. For Axis #1 the three blocks start at addresses 128, 192 and 256.
            If m_CONNECTED <> 0 Then m_srv.ReadOutputRegisters(247, m_address + i * m_size, m_size, buffer, VariantType.Long)
            For j = 0 To m_size - 1
                k = i * m_size + j
                Me.DataGridView.Rows.Add(1)
                rec = 0
                ' The INI value holds six fields separated by ";": name;unit;scaler;min;max;type.
                ' Row 70, for example, looks up key "P70".
                If FindKey(x, "P" & k, rec) = 1 Then
                    parTokens = Split(rec, ";")
                    Me.DataGridView.Rows.Item(k).Cells(0).Value = parTokens(0)  'Name
                    Me.DataGridView.Rows.Item(k).Cells(2).Value = parTokens(1)  'Unit
                    aScaler(k) = parTokens(2)
                    aMin(k) = Convert.ToInt64(parTokens(3))
                    aMax(k) = Convert.ToInt64(parTokens(4))
                    aType(k) = parTokens(5)
                Else
                    Me.DataGridView.Rows.Item(k).Cells(0).Value = "#" & k & " Parameter"  'Name
                    Me.DataGridView.Rows.Item(k).Cells(2).Value = "-"  'Unit
                    aScaler(k) = 1
                    aMin(k) = 0
                    aMax(k) = 65535
                    aType(k) = 0
                End If

                Select Case aType(k)
                    Case 0
                        'UInt16
                        Me.DataGridView.Rows.Item(k).Cells(1).Value = Val(buffer(j)) / aScaler(k)
                        Me.DataGridView.Rows.Item(k).Cells(1).ToolTipText = "Limits (" & aMin(k) & "," & aMax(k) & ") "
                    Case 1
                        'Int16
                        Me.DataGridView.Rows.Item(k).Cells(1).Value = SignedValue(Val(buffer(j))) / aScaler(k)
                        Me.DataGridView.Rows.Item(k).Cells(1).ToolTipText = "Limits (" & aMin(k) & "," & aMax(k) & ") "
                    Case 2
                        'Hex
                        Me.DataGridView.Rows.Item(k).Cells(1).Value = "0x" & Hex(Val(buffer(j)) / aScaler(k))
                        Me.DataGridView.Rows.Item(k).Cells(1).ToolTipText = "Limits (0x" & Hex(aMin(k)) & ",0x" & Hex(aMax(k)) & ") "
                End Select
            Next
        Next

        IsDataLoaded = True
    End Sub

    Private Sub GenericParameter_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        DataGridView.Top = 0
        DataGridView.Left = 0
        DataGridView.Height = Me.Height - 40
        DataGridView.Width = Me.Width - 18
    End Sub

    Private Sub DataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellValueChanged
        On Error Resume Next
        Dim buffer

        'come back from validation
        If e.RowIndex >= 0 And IsDataLoaded Then
            buffer = VariantType.Empty
            If m_CONNECTED <> 0 Then m_srv.ReadOutputRegisters(247, 0, 2, buffer)
            If IsNumeric(Me.DataGridView.Rows(e.RowIndex).Cells(1).Value) Then
                ' This reverses the display scaling: 150 typed with scaler 10 is written as 1500.
                ' The target address m_address + row matches the layout used when reading.
                buffer(0) = Val(Me.DataGridView.Rows(e.RowIndex).Cells(1).Value) * aScaler(e.RowIndex)
                If m_CONNECTED <> 0 Then m_srv.PresetSingleRegister(247, m_address + e.RowIndex, buffer(0))
            End If

        End If
    End Sub

    Private Sub GenericParameter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        On Error Resume Next

        Dim buffer
        Dim i, j, k As Integer

        buffer = VariantType.Empty
        ' Refreshes only the values. Rows, names and the per-row scaler, limits and type from Load
        ' are kept.
        If e.Control And e.KeyCode = Keys.U Then
            IsDataLoaded = False
            For i = 0 To m_num - 1
                If m_CONNECTED <> 0 Then m_srv.ReadOutputRegisters(247, m_address + i * m_size, m_size, buffer, VariantType.Long)
                For j = 0 To m_size - 1
                    k = i * m_size + j

                    Select Case aType(k)
                        Case 0
                            'UInt16
                            Me.DataGridView.Rows.Item(k).Cells(1).Value = Val(buffer(j)) / aScaler(k)
                        Case 1
                            'Int16
                            Me.DataGridView.Rows.Item(k).Cells(1).Value = SignedValue(Val(buffer(j))) / aScaler(k)
                        Case 2
                            'Hex
                            Me.DataGridView.Rows.Item(k).Cells(1).Value = "0x" & Hex(Val(buffer(j)) / aScaler(k))
                    End Select
                Next
            Next
            IsDataLoaded = True
        End If

    End Sub

    Private Sub DataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView.CellValidating
        On Error Resume Next
        ' Only the value column is checked.
        If e.ColumnIndex = 1 Then
            If IsNumeric(e.FormattedValue) Then
                Dim Value As Double
                Dim Max As Long
                Dim Min As Long

                Value = Convert.ToDouble(e.FormattedValue)
                Max = Me.aMax(e.RowIndex)
                Min = Me.aMin(e.RowIndex)

                ' The limits apply to the scaled value as typed, not the raw register. With limits
                ' (0,100), typing 150 is rejected and the cell stays in edit mode.
                If Value > Max Or Value < Min Then
                    Me.DataGridView.Rows(e.RowIndex).ErrorText = "Data Out of Range (" & Me.aMin(e.RowIndex) & "," & Me.aMax(e.RowIndex) & ")"
                    e.Cancel = True
                Else
                    Me.DataGridView.Rows(e.RowIndex).ErrorText = ""
                    e.Cancel = False
                End If

                ' Hex rows show "0x..." text, which is not numeric and is let through unwritten.
            ElseIf aType(e.RowIndex) <> 2 Then
                Me.DataGridView.Rows(e.RowIndex).ErrorText = "Non Numeric Value"
                e.Cancel = True
            End If
        End If

    End Sub


#End Region

End Class
