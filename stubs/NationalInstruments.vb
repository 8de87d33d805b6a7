' Stand-in for the NationalInstruments.UI library (Measurement Studio), which can't be had here:
' only the event arguments that IO_Configuration's switch handlers name.
Namespace NationalInstruments.UI

    Public Class ActionEventArgs
        Inherits EventArgs
    End Class

End Namespace
