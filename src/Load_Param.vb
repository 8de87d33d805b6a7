''' <summary>
''' Form that sets DialogResult to OK or Cancel from its two buttons and then closes; on load it
''' selects the first item in CB_Axis1 and CB_Generic and the second in CB_Axis2, which must hold at
''' least two items.
''' </summary>
Public Class Load_Param

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Load_Param_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CB_Axis1.SelectedIndex = 0
        CB_Axis2.SelectedIndex = 1
        CB_Generic.SelectedIndex = 0

    End Sub
End Class
