' Global settings for a servo drive tool sit here next to the helpers that turn drive registers
' into text and numbers: axis count, serial parameters, the Modbus server object and the ini file.
' Fault_To_String turns a fault bit mask into one "[n/total] name" line. It keeps a counter and an
' index per axis between calls, so that several active faults take turns on the display. The
' counter limit is derived from MainForm.Timer.Interval, so the rotation time assumes one call per
' timer tick. The word helpers split 32-bit values into 16-bit register halves, join them back and
' convert them to signed values.
Imports System.Collections
Imports System.IO.Path

Module Funzioni_Varie

    ''' <summary>
    ''' A counter of -1 marks that no fault has been seen yet on this axis. A Servo Ready result
    ''' later resets it to 0, not to -1.
    ''' </summary>
    Public Fault_Counter_Axis1 As Integer = -1
    Public Fault_Index_Axis1 As Integer = 0

    Public Fault_Counter_Axis2 As Integer = -1
    Public Fault_Index_Axis2 As Integer = 0


    'Uscita gestione informazioni asse 1 NEW
    Public Axis1_Outputs(50) As Integer

    'Uscita gestione informazioni asse 2 NEW
    Public Axis2_Outputs(50) As Integer


    'Uscita gestione Generic
    Public Generic_Outputs(28) As Integer

    Public Const MPC As Integer = 1
    Public Const CYBELEC As Integer = 2
    Public Const EPC As Integer = 3
    Public Const GUI_STYLE As Integer = 1

    Public m_AxisNumber As Integer
    Public ProductCode As Long
    Public Type As Integer
    Public PowerVoltage As Integer
    Public Current As Integer
    Public Options As Integer
    Public m_Port As Integer
    Public m_Speed As Integer
    Public m_Parity As Integer
    Public m_Data As Integer

    ''' <summary>
    ''' Selector values; AXIS1 and AXIS2 equal the Axis numbers 1 and 2 that Fault_To_String
    ''' handles.
    ''' </summary>
    Public Const M_GENERIC As Integer = 0
    Public Const M_AXIS1 As Integer = 1
    Public Const M_AXIS2 As Integer = 2

    Public m_CONNECTED As Integer


    Public m_srv As MODBUSSERVERLib.ModbusSrv
    Public Delay_ms As Integer

    Public Const MAIOR_V As Integer = 2
    Public Const MINOR_V As Integer = 5

    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 1025 entries, indexes 0 to 1024.
    ''' </summary>
    Public Descriptions(1024) As String

    Public m_FontSize As Integer
    Public mScope As Scope

    Public Const m_INIFILE As String = "servo.ini"

    Public myIniFile As New IniFile.IniFile(m_INIFILE, True)

    ''' <summary>
    ''' Only bits 0x1 to 0x400 are decoded, and faults are listed in ascending bit order. With no
    ''' known bit set, the axis state is reset and the result is "[0/0]  Servo Ready".
    ''' </summary>
    Public Function Fault_To_String(ByVal Fault_Register As Integer, ByVal Axis As Integer) As String

        Dim a As New ArrayList

        ' The masked Integer converts to Boolean, so any nonzero result counts as set.
        If Fault_Register And &H1 Then
            a.Add("Over Voltage")
        End If

        If Fault_Register And &H2 Then
            a.Add("Under Voltage")
        End If

        If Fault_Register And &H4 Then
            a.Add("Peak Motor Current")
        End If

        If Fault_Register And &H8 Then
            a.Add("Rated Motor Current")
        End If

        If Fault_Register And &H10 Then
            a.Add("Short Circuit")
        End If

        If Fault_Register And &H20 Then
            a.Add("Rated Brake Current")
        End If

        If Fault_Register And &H40 Then
            a.Add("Hall Sensors Problem")
        End If

        If Fault_Register And &H80 Then
            a.Add("Analog Input Error")
        End If

        If Fault_Register And &H100 Then
            a.Add("Position Tracking Error")
        End If

        If Fault_Register And &H200 Then
            a.Add("Velocity Tracking Error")
        End If

        If Fault_Register And &H400 Then
            a.Add("Over Velocity")
        End If

        If a.Count = 0 Then
            Select Case Axis
                Case 1
                    Fault_Counter_Axis1 = 0
                    Fault_Index_Axis1 = 0

                Case 2
                    Fault_Counter_Axis2 = 0
                    Fault_Index_Axis2 = 0

            End Select
            Fault_To_String = "[0/0]  Servo Ready"
        Else
            ' For an Axis value other than 1 or 2, no Case matches and the result is just the axis
            ' number as text.
            Fault_To_String = "" & Axis
            Select Case Axis
                Case 1
                    If Fault_Counter_Axis1 = -1 Then
                        Fault_Counter_Axis1 = 0
                        Fault_To_String = "[" & "1/" & a.Count & "] " & (a.Item(0))
                    End If
                    Fault_Counter_Axis1 = Fault_Counter_Axis1 + 1
                    ' The threshold is a Double. With Interval 100 it is 2000/100+1 = 21, so the
                    ' index moves on at the 22nd call, about 2.2 s.
                    If Fault_Counter_Axis1 > (2000 / MainForm.Timer.Interval + 1) Then
                        Fault_Counter_Axis1 = 0
                        ' This wraps to the first fault after the last one; with 3 faults the
                        ' index runs 0, 1, 2, 0.
                        If Fault_Index_Axis1 >= a.Count - 1 Then
                            Fault_Index_Axis1 = 0
                        Else
                            Fault_Index_Axis1 = Fault_Index_Axis1 + 1
                        End If
                        Fault_To_String = "[" & Fault_Index_Axis1 + 1 & "/" & a.Count & "] " & (a.Item(Fault_Index_Axis1))
                        Exit Function
                    End If

                    ' The fault list can shrink between calls, so a stored index past its end
                    ' restarts at 0 instead of overrunning the list.
                    If Fault_Index_Axis1 >= a.Count Then
                        Fault_Index_Axis1 = 0
                    End If
                    Fault_To_String = "[" & Fault_Index_Axis1 + 1 & "/" & a.Count & "] " & (a.Item(Fault_Index_Axis1))

                Case 2

                    If Fault_Counter_Axis2 = -1 Then
                        Fault_Counter_Axis2 = 0
                        ' The counter was just set to 0, so this shows item 0, as in the axis 1
                        ' branch.
                        Fault_To_String = "[" & "1/" & a.Count & "] " & (a.Item(Fault_Counter_Axis2))
                    End If
                    Fault_Counter_Axis2 = Fault_Counter_Axis2 + 1

                    If Fault_Counter_Axis2 > (2000 / MainForm.Timer.Interval + 1) Then
                        Fault_Counter_Axis2 = 0
                        If Fault_Index_Axis2 >= a.Count - 1 Then
                            Fault_Index_Axis2 = 0
                        Else
                            Fault_Index_Axis2 = Fault_Index_Axis2 + 1
                        End If
                        Fault_To_String = "[" & Fault_Index_Axis2 + 1 & "/" & a.Count & "] " & (a.Item(Fault_Index_Axis2))
                    Else
                        If Fault_Index_Axis2 >= a.Count Then
                            Fault_Index_Axis2 = 0
                        End If
                        Fault_To_String = "[" & Fault_Index_Axis2 + 1 & "/" & a.Count & "] " & (a.Item(Fault_Index_Axis2))
                    End If


            End Select
        End If

    End Function

    ''' <summary>
    ''' Linear scan over late-bound items that expose Name and value. On a match it returns 1 and
    ''' the value; if several items match, the last one wins. Otherwise it returns 0 with Val set to
    ''' "". On Error Resume Next suppresses runtime errors, so callers see only this return value.
    ''' </summary>
    Public Function FindKey(ByVal Lista As ArrayList, ByVal Name As String, ByRef Val As String) As Integer
        On Error Resume Next
        Val = ""
        FindKey = 0
        Dim i As Integer
        For i = 0 To Lista.Count - 1
            If Name = Lista(i).Name Then
                Val = Lista(i).value
                FindKey = 1
            End If
        Next
    End Function

    ''' <summary>
    ''' Pairs a display text with an integer code. ToString returns the text, so list controls show
    ''' the description while GetVal gives the code.
    ''' </summary>
    Public Class ListInfo

        Private _Description As String
        Private _Value As Integer

        Public Sub New(ByVal ModeDescription As String, ByVal ModeValue As Integer)
            _Description = ModeDescription
            _Value = ModeValue
        End Sub

        Public Function GetVal() As Integer
            GetVal = _Value
        End Function

        Public Function GetDescription() As String
            GetDescription = _Description
        End Function

        Public Overrides Function ToString() As String
            ToString = _Description
        End Function

    End Class

    ''' <summary>
    ''' Holds an index, a subindex and a size, and shows them as a fixed-width hex row.
    ''' </summary>
    Public Class PDOInfo
        Private _Index As Integer
        Private _SubIndex As Integer
        Private _Size As Integer

        Public Sub New(ByVal Index As Integer, ByVal SubIndex As Integer, ByVal Size As Integer)
            _Index = Index
            _SubIndex = SubIndex
            _Size = Size
        End Sub

        Public Function GetIndex() As Integer
            GetIndex = _Index
        End Function

        Public Function GetSubIndex() As Integer
            GetSubIndex = _SubIndex
        End Function

        Public Function GetSize() As Integer
            GetSize = _Size
        End Function

        Public Function GetDescription() As String
            GetDescription = GetDesc()
        End Function

        ''' <summary>
        ''' Subindex and size are padded to two hex digits, and the index is not padded. Index
        ''' &amp;H6040, SubIndex 0, Size &amp;H10 gives "0x6040    0x00                 0x10".
        ''' </summary>
        Private Function GetDesc()
            Dim sub_index As String
            sub_index = Hex(_SubIndex)
            If Len(sub_index) = 1 Then
                sub_index = "0" & sub_index
            End If
            Dim size As String
            size = Hex(_Size)
            If Len(size) = 1 Then
                size = "0" & size
            End If
            GetDesc = "0x" & Hex(_Index) & "    0x" & sub_index & "                 0x" & size
        End Function

        Public Overrides Function ToString() As String
            ToString = GetDesc()
        End Function

    End Class

    ''' <summary>
    ''' Reads a 16-bit register word as two's complement: 40000 becomes 40000-65536 = -25536, and
    ''' 32767 or less stays as is.
    ''' </summary>
    Public Function SignedValue(ByVal Value As Integer) As Integer

        If Value > 32767 Then
            SignedValue = Value - 65536

        Else
            SignedValue = Value

        End If

    End Function

    ''' <summary>
    ''' CLng widens before the multiply, so High*65536 cannot overflow Integer. High 1, Low 2 gives
    ''' 65538.
    ''' </summary>
    Public Function UnsignedFromValue(ByVal High As Integer, ByVal Low As Integer) As Long
        UnsignedFromValue = CLng(High) * 65536 + Low
    End Function

    ''' <summary>
    ''' Clears the low 16 bits, then shifts the upper word down: 65538 gives 1. The shift is
    ''' arithmetic, so -1 gives -1.
    ''' </summary>
    Public Function GetHVal(ByVal Value As Long) As Integer
        GetHVal = (Value And -65536L) >> 16
    End Function

    ''' <summary>
    ''' Keeps the low 16 bits: 65538 gives 2, and -1 gives 65535.
    ''' </summary>
    Public Function GetLVal(ByVal Value As Long) As Integer
        GetLVal = Value And 65535
    End Function

    ''' <summary>
    ''' Takes Low first, the reverse of UnsignedFromValue: Low 2, High 1 gives 65538. It uses +
    ''' rather than Or, so a Low above 65535 carries into the upper word.
    ''' </summary>
    Public Function Build32(ByVal Low As Long, ByVal High As Long) As Long
        Build32 = (High << 16) + Low
    End Function

    ''' <summary>
    ''' MaxRange is built as 2^32 in Long steps. Values of 2^31 or more lose 2^32, so 4294967295
    ''' becomes -1.
    ''' </summary>
    Public Function SignedValueLong(ByVal Value As Long) As Long
        Dim MaxRange As Long = 65536
        MaxRange = MaxRange * 65536
        If Value >= (MaxRange / 2) Then
            SignedValueLong = Value - MaxRange
        Else
            SignedValueLong = Value
        End If
    End Function

    ''' <summary>
    ''' An empty string is not hex. Each character is checked case-insensitively against 0-9 and
    ''' A-F, so "1a" passes, while "0x1A", "&amp;H1A" and strings with spaces fail.
    ''' </summary>
    Public Function IsHex(ByVal value As String) As Boolean
        Dim i As Integer
        IsHex = True

        If Len(value) = 0 Then
            IsHex = False
            Exit Function

        End If

        For i = 1 To Len(value)

            If InStr("0123456789ABCDEF", UCase(Mid(value, i, 1))) = 0 Then
                IsHex = False
                Exit For
            End If
        Next

    End Function

End Module
