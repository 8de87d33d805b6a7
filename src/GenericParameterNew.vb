' Shows a block of device parameters in an editable grid, with names, scale factors, limits and
' display formats taken from an ini section chosen by the public type field. On load the form
' picks a start register and block count, Read_Data copies the device registers from m_srv into
' ParametersData, and ShowData turns each ini line into a grid row. CellValidating checks each
' edit against that row's limits, and CellValueChanged scales the accepted value back and writes
' it to the device. IsDataLoaded stays False while the grid is being filled, so values set by code
' are not written back. Type must be set before the form loads.
Option Explicit On

Imports System.Convert
Imports System.Windows.Forms


Public Class GenericParameterNew
    ''' <summary>
    ''' False during the initial load and during a Ctrl+U refresh, so that ShowData filling column 1
    ''' does not trigger register writes.
    ''' </summary>
    Dim IsDataLoaded As Boolean ' used to prevent CellValueChanged to work

    ''' <summary>
    ''' First device register of the parameter area. Grid offsets in aIndex are added to it when
    ''' writing.
    ''' </summary>
    Dim m_address As Integer
    Dim m_size As Integer
    ''' <summary>
    ''' Number of blocks read. For example, Generic reads 2 blocks of 64, which fills
    ''' ParametersData(0..127).
    ''' </summary>
    Dim m_num As Integer
    Public type As Integer
    ' configuration
    Dim aScaler(200) As Integer     ' Scala valore visualizzato
    Dim aMax(200) As Long
    Dim aMin(200) As Long
    Dim aType(200) As Integer        ' Tipo Parametro  Int, Unsigned, Hex
    Dim aSize(200) As Integer        ' Size of Parameter
    Dim aIndex(200) As Integer

    ''' <summary>
    ''' Number of rows placed in the grid by the last ShowData call.
    ''' </summary>
    Dim m_I As Integer
    Dim KeysL As Collections.ArrayList

    ''' <summary>
    ''' Local image of the parameter registers, indexed by offset from m_address rather than by
    ''' absolute address.
    ''' </summary>
    Dim ParametersData(256) As Integer


    Private Sub GenericParameterNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        On Error Resume Next

        ' Lets the form see Ctrl+U before the grid control does.
        KeyPreview = True

        Height = 400
        Width = 400

        ' Default key list, which is replaced when type matches one of the three cases.
        KeysL = myIniFile.GetKeys("")
        Select Case type
            Case M_GENERIC
                Text = "Generic Parameters"
                m_address = 0
                m_size = 64
                m_num = 2
                KeysL = myIniFile.GetKeys("GENERIC_PARAMETERSN")

            Case M_AXIS1
                Text = "Axis #1 Parameters"
                m_address = 128
                m_size = 64
                m_num = 3
                KeysL = myIniFile.GetKeys("AXIS1_PARAMETERSN")

            Case M_AXIS2
                Text = "Axis #2 Parameters"
                m_address = 320
                m_size = 64
                m_num = 3
                KeysL = myIniFile.GetKeys("AXIS1_PARAMETERSN")

        End Select

        ' Registers must be read before ShowData, because ShowData formats values from
        ' ParametersData.
        Read_Data()


        Dim myEnumerator As Collections.IEnumerator
        myEnumerator = KeysL.GetEnumerator()
        ShowData(myEnumerator, True)

        DataGridView.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' Set only after the grid is built, so that edits made from here on are written to the
        ' device.
        IsDataLoaded = True

    End Sub

    Private Sub Read_Data()

        Dim nBlocco As Integer
        Dim numReg As Integer
        Dim Data As Object
        Dim I, C As Integer
        Data = VariantType.Empty



        If m_CONNECTED Then
            For C = 0 To m_num - 1
                nBlocco = 0
                numReg = 1
                ' Retries a block until the read returns 0, giving up after 30 attempts. If every
                ' attempt fails, that block of ParametersData keeps its previous contents.
                While (numReg <> 0 And nBlocco <> 30)
                    nBlocco = nBlocco + 1
                    ' Block C starts at m_address + C * m_size. For Axis #1, block 2 starts at
                    ' register 128 + 128 = 256.
                    numReg = m_srv.ReadOutputRegisters(247, m_address + C * m_size, m_size, _
                               Data, VariantType.Long)
                End While

                If numReg = 0 Then


                    For I = 0 To m_size - 1
                        ParametersData(I + C * m_size) = Data(I)
                    Next
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' With Clear True, new rows are added. With False, existing rows are overwritten in key order,
    ''' which assumes the same keys as the first load.
    ''' </summary>
    Private Sub ShowData(ByVal myEnumerator As Collections.IEnumerator, ByVal Clear As Boolean)
        Dim J As Integer
        Dim dw_Low As Long
        Dim dw_high As Long
        Dim ValoreDW As Long

        ' A malformed ini line or a bad index skips only the failing statement, and processing
        ' continues with the next one.
        On Error Resume Next

        If Clear Then
            DataGridView.Rows.Clear()
        End If


        While myEnumerator.MoveNext()
            If myEnumerator.Current.Name <> "Px" Then
                If Clear Then DataGridView.Rows.Add(1)
                Dim myLine
                ' Fields are name, column-2 text, register offset, scaler, min, max, type (0, 1 or
                ' 2 for hex) and size (0 for one register, 1 for two).
                myLine = Split((CStr(myEnumerator.Current.Value)), ";")
                aIndex(J) = CInt(Val(myLine(2)))
                aScaler(J) = CInt(myLine(3))
                aMin(J) = Convert.ToInt64(myLine(4))
                aMax(J) = Convert.ToInt64(myLine(5))
                aType(J) = CInt(Val(myLine(6)))
                aSize(J) = CInt(Val(myLine(7)))

                DataGridView.Rows(J).Cells(0).Value = "[" & J & "] " & (myLine(0))
                DataGridView.Rows(J).Cells(2).Value = myLine(1)
                DataGridView.Rows(J).Cells(0).ToolTipText = "P #" & aIndex(J) & "  Size: " & aSize(J)


                If aSize(J) = 0 Then   ' 1 registro
                    Select Case aType(J)
                        Case 0
                            DataGridView.Rows(J).Cells(1).ToolTipText = "Limits (" & aMin(J) & "," & aMax(J) & ") "
                            ' The raw register is divided by the scaler. A raw value of 1500 with
                            ' scaler 10 shows as 150.
                            DataGridView.Rows(J).Cells(1).Value = Val(ParametersData(aIndex(J))) / aScaler(J)

                        Case 1
                            DataGridView.Rows(J).Cells(1).ToolTipText = "Limits (" & aMin(J) & "," & aMax(J) & ") "
                            ' Type 1 passes the raw word through SignedValue before scaling.
                            DataGridView.Rows(J).Cells(1).Value = SignedValue(CInt(Val(CInt(ParametersData(aIndex(J)))))) / aScaler(J)

                        Case 2
                            DataGridView.Rows(J).Cells(1).ToolTipText = "Limits (0x" & Hex(aMin(J)) & ",0x" & Hex(aMax(J)) & ") "
                            ' Hex display gets a "0x" prefix. CellValidating and CellValueChanged
                            ' require that prefix back.
                            DataGridView.Rows(J).Cells(1).Value = "0x" & Hex(Val(CDbl(ParametersData(aIndex(J))) / aScaler(J)))
                    End Select

                ElseIf aSize(J) = 1 Then
                    dw_Low = ParametersData((aIndex(J)))
                    dw_high = ParametersData((aIndex(J) + 1))
                    ' The high word is at offset+1 and the low word at offset. High 2 and low 4660
                    ' give 2 * 65536 + 4660 = 135732.
                    ValoreDW = dw_high * 65536 + dw_Low

                    DataGridView.Rows(J).Cells(1).ToolTipText = "Limits (" & aMin(J) & "," & _
                            aMax(J) & ") Words [ H " & dw_high & ", L " & dw_Low & "]"

                    Select Case aType(J)
                        Case 0
                            DataGridView.Rows(J).Cells(1).ToolTipText = "Limits (" & aMin(J) & "," & aMax(J) & ") "
                            DataGridView.Rows(J).Cells(1).Value = ValoreDW / aScaler(J)

                        Case 1
                            DataGridView.Rows(J).Cells(1).ToolTipText = "Limits (" & aMin(J) & "," & aMax(J) & ") "
                            DataGridView.Rows(J).Cells(1).Value = SignedValueLong(ValoreDW) / aScaler(J)

                        Case 2
                            DataGridView.Rows(J).Cells(1).ToolTipText = "Limits (0x" & Hex(aMin(J)) & ",0x" & Hex(aMax(J)) & ") "
                            DataGridView.Rows(J).Cells(1).Value = "0x" & Hex(CDbl(ValoreDW) / aScaler(J))
                    End Select
                End If

                J = J + 1
            End If
        End While
        m_I = J

    End Sub


    Private Sub GenericParameterNew_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Keeps the grid filling the form, minus a margin for the border and title bar.
        DataGridView.Top = 0
        DataGridView.Left = 0
        DataGridView.Height = Me.Height - 40
        DataGridView.Width = Me.Width - 18

    End Sub

    Private Sub GenericParameterNew_KeyDown(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next


        ' Ctrl+U rereads the registers and refreshes the values in place without rebuilding the
        ' rows.
        If e.Control And e.KeyCode = Keys.U Then
            IsDataLoaded = False
            Read_Data()

            Dim myEnumerator As Collections.IEnumerator
            myEnumerator = KeysL.GetEnumerator()
            ShowData(myEnumerator, False)
            IsDataLoaded = True
        End If

    End Sub


    Private Sub DataGridView_CellValidating(sender As Object, _
            e As DataGridViewCellValidatingEventArgs) Handles DataGridView.CellValidating
        On Error Resume Next


        ' Only the value column is checked. Limits apply to the displayed, already scaled value,
        ' not to the raw register.
        If e.ColumnIndex = 1 Then

            Dim dwValue As Double
            Dim myHexVal As String

            If (aType(e.RowIndex) = 0) Or (aType(e.RowIndex) = 1) Then
                If IsNumeric(e.FormattedValue) Then
                    dwValue = Convert.ToDouble(e.FormattedValue)


                    If dwValue > aMax(e.RowIndex) Or dwValue < aMin(e.RowIndex) Then
                        DataGridView.Rows(e.RowIndex).ErrorText = "Data Out of Range (" & aMin(e.RowIndex) & "," _
                                                                  & aMax(e.RowIndex) & ")"
                        ' Cancelling keeps the cell in edit mode until a valid value is typed.
                        e.Cancel = True

                    Else
                        DataGridView.Rows(e.RowIndex).ErrorText = ""
                        e.Cancel = False

                    End If

                Else
                    DataGridView.Rows(e.RowIndex).ErrorText = "Value not valid"
                    e.Cancel = True

                End If
            ElseIf (aType(e.RowIndex) = 2) Then
                myHexVal = CStr(e.FormattedValue)
                myHexVal = myHexVal.Trim(CType(" ", Char))


                ' The text must start with a lowercase "0x" followed by characters that IsHex
                ' accepts. For example, "0xFF" passes and becomes 255.
                If myHexVal.Length > 2 _
                        AndAlso myHexVal.Substring(0, 2) = "0x" _
                        AndAlso IsHex(myHexVal.Substring(2, myHexVal.Length - 2)) Then

                    dwValue = Convert.ToInt64(myHexVal.Substring(2, myHexVal.Length - 2), _
                            16)

                    If dwValue > aMax(e.RowIndex) Or dwValue < aMin(e.RowIndex) Then
                        DataGridView.Rows(e.RowIndex).ErrorText = "Data Out of Range (0x" & Hex(aMin(e.RowIndex)) _
                                                                  & ",0x" & Hex(aMax(e.RowIndex)) & ")"
                        e.Cancel = True

                    Else
                        DataGridView.Rows(e.RowIndex).ErrorText = ""
                        e.Cancel = False
                    End If

                Else
                    DataGridView.Rows(e.RowIndex).ErrorText = "Hex Value not valid"
                    e.Cancel = True

                End If

            End If

        End If


    End Sub

    Private Sub DataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellValueChanged

        Dim Data As Object
        Dim DwData As Long
        Dim dw_Low As Long
        Dim dw_high As Long
        Dim strData As String
        Data = VariantType.Empty


        On Error Resume Next

        ' Rows below 0 are headers. IsDataLoaded stops writes caused by ShowData filling the grid.
        If e.RowIndex >= 0 And IsDataLoaded Then

            If m_CONNECTED Then
                ' The read of two registers at address 0 provides Data as a buffer, which the
                ' writes below then fill.
                m_srv.ReadOutputRegisters(247, 0, 2, Data)
            End If

            If aSize(e.RowIndex) = 0 Then ' 1 register
                If Not aType(e.RowIndex) = 2 Then
                    ' This reverses the display scaling. Entering 150 with scaler 10 writes 1500.
                    Data(0) = (Val(DataGridView.Rows(e.RowIndex).Cells(1).Value) * aScaler(e.RowIndex))

                Else        'aType hex

                    strData = CType(DataGridView.Rows(e.RowIndex).Cells(1).Value, String)
                    strData = strData.Trim(" "c)
                    ' Skips the "0x" prefix before parsing. "0x1F" with scaler 1 writes 31.
                    Data(0) = CInt(Convert.ToInt32(strData.Substring(2, strData.Length - 2), 16) * aScaler(e.RowIndex))

                End If

                If m_CONNECTED Then
                    ' The device address is the form's base address plus the row's offset,
                    ' matching the index used for reading.
                    m_srv.PresetSingleRegister(247, m_address + aIndex(e.RowIndex), Data(0))
                End If

            ElseIf aSize(e.RowIndex) = 1 Then

                If Not aType(e.RowIndex) = 2 Then
                    DwData = CLng(DataGridView.Rows(e.RowIndex).Cells(1).Value * aScaler(e.RowIndex))
                Else    'aType hex

                    strData = CType(DataGridView.Rows(e.RowIndex).Cells(1).Value, String)
                    strData = strData.Trim(" "c)
                    DwData = Convert.ToInt64(strData.Substring(2, strData.Length - 2), 16) * aScaler(e.RowIndex)

                End If
                ' Splits the value into 16-bit words, the reverse of the combination in ShowData.
                ' 135732 gives low 4660 and high 2.
                dw_Low = DwData And &HFFFF
                dw_high = (DwData And &HFFFF0000) >> 16
                Data(1) = dw_high
                Data(0) = dw_Low

                If m_CONNECTED Then
                    ' Writes the low word at the row's address and the high word at the next
                    ' address.
                    m_srv.PresetMultipleRegisters(247, m_address + aIndex(e.RowIndex), 2, Data)
                End If

            End If

        End If


    End Sub
End Class
