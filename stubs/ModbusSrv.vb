' Stand-in for the MODBUSSERVERLib Modbus library and the drive behind it, which can't be had
' here. The drive on COM port n keeps its registers in the text file COM<n>.txt in the working
' directory, one "address=value" a line; every other register is 0. Slave 247 answers alone.
Namespace MODBUSSERVERLib

    Public Class ModbusSrv

        Private Const SLAVE As Integer = 247
        Private Const SAVE_TO_FLASH As Integer = 514
        Private Const FLASH_PROGRESS As Integer = 667

        Private ReadOnly m_Lock As New Object
        Private m_Registers(9999) As Integer
        Private m_Connected As Boolean

        Public Property ComPort As Integer
        Public Property BaudRate As Integer
        Public Property Parity As Integer
        Public Property FlowControl As Integer
        Public Property SilentInterval As Integer
        Public Property TimeOut As Integer
        Public Property TransmissionMode As Integer
        Public Property ByteSize As Integer
        Public Property StopBits As Integer
        Public Property RaiseError As Integer

        Private ReadOnly Property FileName As String
            Get
                Return "COM" & ComPort & ".txt"
            End Get
        End Property

        Public Function OpenConnection(ByVal Port As String, ByVal Mode As Integer) As Integer
            Return 0
        End Function

        ''' <summary>Loads the port's file on the first call after CloseConnection; False without it.</summary>
        Public Function Connect() As Boolean
            SyncLock m_Lock
                If Not m_Connected AndAlso IO.File.Exists(FileName) Then
                    Array.Clear(m_Registers, 0, m_Registers.Length)
                    For Each Line As String In IO.File.ReadAllLines(FileName)
                        Dim Pair() As String = Line.Split("="c)
                        If Pair.Length = 2 Then m_Registers(CInt(Pair(0))) = CInt(Pair(1)) And &HFFFF
                    Next
                    m_Connected = True
                End If
                Return m_Connected
            End SyncLock
        End Function

        Public Sub CloseConnection()
            SyncLock m_Lock
                m_Connected = False
            End SyncLock
        End Sub

        Private Function Check(ByVal Slave As Integer, ByVal Start As Integer, ByVal Count As Integer) As Integer
            If Not m_Connected Then Return -1
            If Slave <> SLAVE Then Return -2
            If Start < 0 OrElse Count < 1 OrElse Start + Count > m_Registers.Length Then Return -3
            Return 0
        End Function

        Public Function ReadOutputRegisters(ByVal Slave As Integer, ByVal Start As Integer, ByVal Count As Integer, ByRef Values As Object, Optional ByVal VarType As Object = Nothing) As Integer
            SyncLock m_Lock
                Dim Result As Integer = Check(Slave, Start, Count)
                If Result < 0 Then Return Result
                Dim Read(Count - 1) As Object
                For i As Integer = 0 To Count - 1
                    Read(i) = m_Registers(Start + i)
                Next
                Values = Read
                Return 0
            End SyncLock
        End Function

        Public Function PresetSingleRegister(ByVal Slave As Integer, ByVal Address As Integer, ByVal Value As Object, Optional ByVal VarType As Object = Nothing) As Integer
            Return PresetMultipleRegisters(Slave, Address, 1, New Object() {Value}, VarType)
        End Function

        Public Function PresetMultipleRegisters(ByVal Slave As Integer, ByVal Start As Integer, ByVal Count As Integer, ByRef Values As Object, Optional ByVal VarType As Object = Nothing) As Integer
            SyncLock m_Lock
                Dim Result As Integer = Check(Slave, Start, Count)
                If Result < 0 Then Return Result
                Dim Items As IList = CType(Values, IList)
                For i As Integer = 0 To Count - 1
                    m_Registers(Start + i) = CLng(Math.Round(CDbl(Items(i)))) And &HFFFF
                Next
                If Start <= SAVE_TO_FLASH AndAlso SAVE_TO_FLASH < Start + Count AndAlso m_Registers(SAVE_TO_FLASH) = 1 Then
                    m_Registers(FLASH_PROGRESS) = 512
                    Dim Lines As New List(Of String)
                    For Address As Integer = 0 To m_Registers.Length - 1
                        If m_Registers(Address) <> 0 Then Lines.Add(Address & "=" & m_Registers(Address))
                    Next
                    IO.File.WriteAllLines(FileName, Lines)
                End If
                Return 0
            End SyncLock
        End Function

    End Class

    Public Class ModbusSrvClass
        Inherits ModbusSrv
    End Class

End Namespace
