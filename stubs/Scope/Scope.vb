' Stand-in for Scope.exe, the outside viewer of the drive's scope captures, which can't be had
' here. Started with LOAD, it reads BSCOPE.GRF from its own folder and prints, for each trace in
' use, its signal, channel, sample count and smallest and largest sample.
' BSCOPE.GRF, one value a line: sample period, samples per trace, eight signals, eight channels,
' eight enables (-1 for an unused trace), two zeros, then the samples trace by trace.
Module Scope

    Sub Main(ByVal args() As String)
        If args.Length = 0 OrElse args(0) <> "LOAD" Then Return
        Dim Grf As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BSCOPE.GRF")
        If Not IO.File.Exists(Grf) Then Console.WriteLine("No capture: " & Grf & " is missing") : Return
        Dim Lines() As String = IO.File.ReadAllLines(Grf)
        Dim Samples As Integer = CInt(Lines(1))
        For Trace As Integer = 0 To 7
            If Lines(18 + Trace).Trim() <> "1" Then Continue For
            Dim Values As New List(Of Double)
            For i As Integer = 0 To Samples - 1
                Values.Add(Double.Parse(Lines(28 + Samples * Trace + i), Globalization.CultureInfo.InvariantCulture))
            Next
            Console.WriteLine("Trace " & (Trace + 1) & ": signal " & Lines(2 + Trace).Trim() & ", channel " & Lines(10 + Trace).Trim() &
                              ", " & Samples & " samples, min " & Values.Min().ToString(Globalization.CultureInfo.InvariantCulture) &
                              ", max " & Values.Max().ToString(Globalization.CultureInfo.InvariantCulture))
        Next
    End Sub

End Module
