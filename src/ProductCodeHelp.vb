''' <summary>
''' Dialog that builds a product code from four drop-down choices: the load handler fills each list
''' with labelled values and selects the first entry, and the OK handler packs the four chosen
''' values into one integer in Result before closing with OK. Cancel closes without touching Result.
''' </summary>
Public Class ProductCodeHelp
    ''' <summary>
    ''' Packed code from the last OK press; unchanged when the dialog is cancelled.
    ''' </summary>
    Public Result As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim temp As Integer
        Dim sysid As Integer
        Dim voltage As Integer
        Dim current As Integer
        Dim options As Integer

        ' Each choice fills its own byte, from most to least significant: axis, voltage, current,
        ' options. For example, 2 Axis Gen#1 (2), 400 VAC (2), 10 A (2) and Resolver (1) give
        ' 33554432 + 131072 + 512 + 1 = 33686017, which is &H02020201.
        temp = DirectCast(Me.m_axisnum.SelectedItem, Funzioni_Varie.ListInfo).GetVal()
        sysid = temp * 16777216
        temp = DirectCast(Me.m_voltage.SelectedItem, Funzioni_Varie.ListInfo).GetVal()
        voltage = temp * 65536
        temp = DirectCast(Me.m_current.SelectedItem, Funzioni_Varie.ListInfo).GetVal()
        current = temp * 256
        options = DirectCast(Me.m_options.SelectedItem, Funzioni_Varie.ListInfo).GetVal()

        Result = sysid + voltage + current + options
        ' Setting DialogResult before closing lets a ShowDialog caller see OK and then read
        ' Result.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        'Close form
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub ProductCodeHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.m_axisnum.Items.Clear()
        Me.m_axisnum.Items.Add(New Funzioni_Varie.ListInfo("1 Axis Gen#1", 1))
        Me.m_axisnum.Items.Add(New Funzioni_Varie.ListInfo("2 Axis Gen#1", 2))
        Me.m_axisnum.Items.Add(New Funzioni_Varie.ListInfo("1 Axis Gen#2", 3))
        Me.m_axisnum.Items.Add(New Funzioni_Varie.ListInfo("2 Axis Gen#2", 4))
        ' Selecting an entry here gives each list a SelectedItem, which the OK handler casts
        ' without any check.
        Me.m_axisnum.SelectedIndex = 0
        Me.m_voltage.Items.Clear()
        Me.m_voltage.Items.Add(New Funzioni_Varie.ListInfo("230 VAC", 1))
        Me.m_voltage.Items.Add(New Funzioni_Varie.ListInfo("400 VAC", 2))
        Me.m_voltage.SelectedIndex = 0
        Me.m_current.Items.Clear()
        Me.m_current.Items.Add(New Funzioni_Varie.ListInfo("5 A", 1))
        Me.m_current.Items.Add(New Funzioni_Varie.ListInfo("10 A", 2))
        Me.m_current.Items.Add(New Funzioni_Varie.ListInfo("25 A", 3))
        Me.m_current.SelectedIndex = 0
        Me.m_options.Items.Clear()
        Me.m_options.Items.Add(New Funzioni_Varie.ListInfo("No Option", 0))
        Me.m_options.Items.Add(New Funzioni_Varie.ListInfo("Resolver", 1))
        Me.m_options.Items.Add(New Funzioni_Varie.ListInfo("Pulse & Direction", 2))
        Me.m_options.Items.Add(New Funzioni_Varie.ListInfo("Absolute Encoder", 3))
        Me.m_options.SelectedIndex = 0

    End Sub
End Class
