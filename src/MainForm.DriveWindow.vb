' Opens a new drive interface window as an MDI child of this form on each Test menu click,
' numbering the windows from a shared counter.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub TestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem.Click
        Dim ChildForm As New DriveInterfaceForm
        ChildForm.MdiParent = Me
        ' Incremented before the title is built, so each window shows one more than the one opened
        ' before it.
        Me.m_ChildFormNumber += 1
        ChildForm.Text = "Drive Number [" & Me.m_ChildFormNumber & "]"
        ChildForm.Show()
    End Sub

End Class
