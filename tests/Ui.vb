Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs each test on one Windows Forms thread, as the program runs, starts the program's main
''' window, and answers the dialogs that it opens as a user would.
''' </summary>
Public Module Ui

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    Private ReadOnly Replies As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private Watcher As System.Windows.Forms.Timer

    ''' <summary>The text of every message box shown since the test began.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs a test body on the UI thread with the main window shown, then closes it.</summary>
    Public Sub Run(ByVal body As Action(Of MainForm))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Dim main As MainForm = Nothing
                     Try
                         Messages.Clear()
                         Replies.Clear()
                         If Watcher Is Nothing Then
                             Watcher = New System.Windows.Forms.Timer With {.Interval = 50}
                             AddHandler Watcher.Tick, AddressOf Watch
                             Watcher.Start()
                         End If
                         main = Global.BasicPROUI.My.MyProject.Forms.MainForm
                         main.Show()
                         body(main)
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     Finally
                         If main IsNot Nothing Then
                             main.Disconnect()
                             main.Close()
                         End If
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The program did not come back")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>The next modal window is handed to this reply; without one, a message box gets OK.</summary>
    Public Sub Answer(ByVal reply As Action(Of Form))
        Replies.Enqueue(reply)
    End Sub

    Public Sub Answer(ByVal result As DialogResult)
        Answer(Sub(f) f.DialogResult = result)
    End Sub

    Private Sub Watch(ByVal sender As Object, ByVal e As EventArgs)
        Answered.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Answered.Add(f) Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(f)))
                If Replies.Count > 0 Then
                    Replies.Dequeue()(f)
                Else
                    f.DialogResult = DialogResult.OK
                End If
            End If
        Next
    End Sub

    ''' <summary>Lets the program's timers and windows run until the condition holds.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal timeoutMs As Integer = 5000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(timeoutMs)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Public Sub Pump(ByVal ms As Integer)
        WaitFor(Function() False, ms)
    End Sub

    ''' <summary>Writes the stand-in drive's file for COM port 5 and points servo.ini's PORT at it.</summary>
    Public Sub Drive(Optional ByVal changes As Dictionary(Of Integer, Integer) = Nothing)
        Dim values As New SortedDictionary(Of Integer, Integer)
        For Each line As String In IO.File.ReadAllLines("COM1.txt")
            values(CInt(line.Split("="c)(0))) = CInt(line.Split("="c)(1))
        Next
        If changes IsNot Nothing Then
            For Each c In changes
                values(c.Key) = c.Value
            Next
        End If
        IO.File.WriteAllLines("COM5.txt", values.Select(Function(v) v.Key & "=" & v.Value))
        myIniFile.ChangeValue("PORT", "COMUNICATION", "5")
    End Sub

    ''' <summary>A register of the stand-in drive, also after the link is closed.</summary>
    Public Function Register(ByVal address As Integer) As Integer
        Return GetType(MODBUSSERVERLib.ModbusSrv).GetField("m_Registers", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m_srv)(address)
    End Function

    ''' <summary>A key pressed on the main window.</summary>
    Public Sub Press(ByVal main As MainForm, ByVal keys As Keys)
        GetType(Form).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {New KeyEventArgs(keys)})
    End Sub

End Module
