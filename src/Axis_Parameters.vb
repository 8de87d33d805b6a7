''' <summary>
''' A form whose load handler puts the Axis number, set by the caller before Show, into the window
''' caption.
''' </summary>
Public Class Axis_Parameters
    Inherits System.Windows.Forms.Form

    Public Axis As Integer

    Private Sub Axis_Parameters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = " Axis [" & Axis & "] Configuration"
    End Sub

End Class
