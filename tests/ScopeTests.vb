''' <summary>
''' Runs the scope window and the tuning page end to end against drive registers read from COM5.txt.
''' It then checks the registers written back, the BSCOPE.GRF file beside the program assembly, and
''' what Scope.exe reports after loading that file. DriveWithSamples seeds trace 0's samples and the
''' trigger before each test, and Viewer runs Scope.exe on the file. Each test connects through the
''' menu before it opens its window.
''' </summary>
Public Class ScopeTests

    Private ReadOnly Grf As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Scope).Assembly.Location), "BSCOPE.GRF")

    ' The drive with trace 0's samples at 2000 (low, high word): 5, -1 (signed) and, last of 256,
    ' 300; the trigger stored as "<=" (115 = 1).
    Private Sub DriveWithSamples(ByVal regs As Dictionary(Of Integer, Integer))
        ' Removing an old file means the later waits for BSCOPE.GRF only pass once this run has
        ' written it.
        If IO.File.Exists(Grf) Then IO.File.Delete(Grf)
        ' Sample n sits at 2000 + 2n, so the 256th sample (n = 255) is at 2510, and 65535 in both
        ' words reads as -1. These entries override any of the same keys in regs.
        For Each r In New Dictionary(Of Integer, Integer) From {{2000, 5}, {2002, 65535}, {2003, 65535}, {2510, 300}, {115, 1}}
            regs(r.Key) = r.Value
        Next
        Drive(regs)
    End Sub

    ' What the Scope.exe stand-in in the working directory prints for LOAD.
    Private Function Viewer() As String
        ' Redirecting standard output requires UseShellExecute to be off.
        Dim start As New Diagnostics.ProcessStartInfo(IO.Path.GetFullPath("Scope.exe"), "LOAD") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Diagnostics.Process = Diagnostics.Process.Start(start)
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub Scope_Start_WritesBscopeGrfAndTheViewerShowsIt()
        DriveWithSamples(New Dictionary(Of Integer, Integer) From {{116, 2}, {120, 8192 + 3}}) ' trace 1: channel 2, S3
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                main.ToolStripButton3.PerformClick()
                Dim s As Scope = main.MdiChildren.OfType(Of Scope).Single()
                ' Register 120 holds 8192 + 3, and the trace 0 selector shows index 3.
                Assert.Equal(3, s.ValueArray(0).SelectedIndex)
                Assert.Equal(0, s.T_MODE.SelectedIndex) ' 115 = 1 is "<="
                s.ValueArray(1).SelectedIndex = 5
                s.Start_Button.PerformClick()
                ' Start writes the trigger back unchanged (index 0 gives 1) and writes trace 1's
                ' selection, index 5, into register 121.
                Assert.Equal({1, 5}, {Register(115), Register(121)})
                Assert.True(WaitFor(Function() IO.File.Exists(Grf), 3000))
                Dim lines() As String = IO.File.ReadAllLines(Grf)
                Assert.Equal({"100", "256", "3", "5"}, lines.Take(4))
                Assert.Equal({"5", "-1", "300"}, {lines(28).Trim(), lines(29).Trim(), lines(283).Trim()})
                Assert.Contains("Trace 1: signal 3, channel 2, 256 samples, min -1, max 300", Viewer())
                s.ValueArray(2).SelectedIndex = 7
                s.Button2.PerformClick() ' Get Data
                Assert.Equal("7", IO.File.ReadAllLines(Grf)(4))
                Assert.True(main.Timer.Enabled)
                ' With no sharing allowed, Get Data cannot rewrite the file, and the test then
                ' requires the main and scope timers to keep running.
                Using viewer = IO.File.Open(Grf, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None) ' the file is held open
                    s.Button2.PerformClick()
                End Using
                Assert.True(main.Timer.Enabled And s.Timer.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Tuning_VelocityApplyAndStart_RunThroughTheScope()
        DriveWithSamples(New Dictionary(Of Integer, Integer) From {{136, 50}, {214, 40000}, {160, 3000}, {154, 30000}, {156, 30000}, {148, 0}, {149, 1}})
        Run(Sub(main)
                main.ConnectToolStripMenuItem1.PerformClick()
                main.TuningToolStripMenuItem1.PerformClick()
                Dim t As TuningLoops = main.MdiChildren.OfType(Of TuningLoops).Single()
                t.TabControl1.SelectTab(1)
                Assert.Equal({50D, 3000D}, {t.v_KP.Value, t.v_SPEED.Value})
                t.v_KP.Value = 77
                t.v_APPLY.PerformClick()
                Assert.Equal(77, Register(136))
                t.v_SPEED.Value = 0
                t.v_START.PerformClick()
                ' A speed of zero is refused with this message box.
                Assert.Equal("Speed, Acceleration and Deceleration must not be 0!", Messages.Last())
                t.v_SPEED.Value = 3000
                t.v_START.PerformClick()
                Assert.Equal({2, 13, 19}, {Register(115), Register(116), Register(120)}) ' ">=" on S13, trace 1 on S19
                Assert.Equal(1, Register(547))
                Assert.True(WaitFor(Function() IO.File.Exists(Grf), 3000))
                Assert.Contains("Trace 1: signal 19, channel 1, 256 samples, min -1, max 300", Viewer())
                ' Start sets register 547 to 1, and it must drop back to 0 within 6 seconds.
                Assert.True(WaitFor(Function() Register(547) = 0, 6000))
            End Sub)
    End Sub

End Class
