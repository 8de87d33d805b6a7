''' <summary>
''' On load, the version label shows MAIOR_V and MINOR_V joined by a dot.
''' </summary>
Public Class IXVOTRAAboutBox

    Private Sub IXVOTRAAboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelVersion.Text = "Version " & MAIOR_V & "." & MINOR_V
    End Sub

End Class
