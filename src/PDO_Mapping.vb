''' <summary>
''' Modal dialog whose OK and Cancel buttons set DialogResult before closing, so the caller can read
''' the choice. On load it limits input ranges: m_index to an unsigned 16-bit range 0–65535,
''' m_subindex to 0–255 (one byte), m_size to 0–32.
''' </summary>
Public Class PDO_Mapping

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PDO_Mapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        m_index.Minimum = 0
        m_index.Maximum = 65535

        m_subindex.Minimum = 0
        m_subindex.Maximum = 255

        m_size.Minimum = 0
        m_size.Maximum = 32

    End Sub
End Class
