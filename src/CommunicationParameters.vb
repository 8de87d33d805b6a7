''' <summary>
''' Dialog form that shows and edits serial communication settings stored under the COMUNICATION
''' section of the shared Funzioni_Varie.myIniFile. On load, it reads PORT, SPEED, PARITY and DATA
''' into the text boxes. OK writes all four values back and saves the file to m_INIFILE. Cancel
''' closes without changing anything.
''' </summary>
Public Class CommunicationParameters

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Funzioni_Varie.myIniFile.ChangeValue("PORT", "COMUNICATION", m_PORT.Text)
        Funzioni_Varie.myIniFile.ChangeValue("SPEED", "COMUNICATION", m_SPEED.Text)
        Funzioni_Varie.myIniFile.ChangeValue("PARITY", "COMUNICATION", m_PARITY.Text)
        Funzioni_Varie.myIniFile.ChangeValue("DATA", "COMUNICATION", m_DATA.Text)
        ' Save runs only after all four ChangeValue calls, so one write carries the whole edit.
        Funzioni_Varie.myIniFile.Save(m_INIFILE)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CommunicationParameters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Message As String = ""
        ' One key list from GetKeys serves all four lookups, and each result is read back through
        ' the reused Message variable.
        Dim MyCollection As ArrayList = Funzioni_Varie.myIniFile.GetKeys("COMUNICATION")
        Funzioni_Varie.FindKey(MyCollection, "PORT", Message)
        m_PORT.Text = Message
        Funzioni_Varie.FindKey(MyCollection, "SPEED", Message)
        m_SPEED.Text = Message
        m_PARITY.Enabled = False
        Funzioni_Varie.FindKey(MyCollection, "PARITY", Message)
        m_PARITY.Text = Message
        Funzioni_Varie.FindKey(MyCollection, "DATA", Message)
        m_DATA.Text = Message
        ' Only port and speed stay editable, yet OK still writes parity and data back unchanged.
        m_PARITY.Enabled = False
        m_DATA.Enabled = False
    End Sub
End Class
