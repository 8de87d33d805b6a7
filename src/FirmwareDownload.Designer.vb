<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FirmwareDownload
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.OK_Button = New System.Windows.Forms.Button
        Me.M_Progress = New System.Windows.Forms.ProgressBar
        Me.B_FILE = New System.Windows.Forms.Button
        Me.M_FILENAME = New System.Windows.Forms.TextBox
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.ListBox = New System.Windows.Forms.ListBox
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.l_fl = New System.Windows.Forms.Label
        Me.l_fw = New System.Windows.Forms.Label
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelI = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(314, 20)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Program"
        '
        'M_Progress
        '
        Me.M_Progress.Location = New System.Drawing.Point(12, 50)
        Me.M_Progress.Name = "M_Progress"
        Me.M_Progress.Size = New System.Drawing.Size(285, 19)
        Me.M_Progress.TabIndex = 1
        '
        'B_FILE
        '
        Me.B_FILE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B_FILE.Location = New System.Drawing.Point(230, 21)
        Me.B_FILE.Name = "B_FILE"
        Me.B_FILE.Size = New System.Drawing.Size(67, 23)
        Me.B_FILE.TabIndex = 2
        Me.B_FILE.Text = "File"
        '
        'M_FILENAME
        '
        Me.M_FILENAME.Enabled = False
        Me.M_FILENAME.Location = New System.Drawing.Point(12, 23)
        Me.M_FILENAME.Name = "M_FILENAME"
        Me.M_FILENAME.Size = New System.Drawing.Size(200, 20)
        Me.M_FILENAME.TabIndex = 3
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'ListBox
        '
        Me.ListBox.FormattingEnabled = True
        Me.ListBox.Location = New System.Drawing.Point(12, 75)
        Me.ListBox.Name = "ListBox"
        Me.ListBox.Size = New System.Drawing.Size(585, 225)
        Me.ListBox.TabIndex = 4
        '
        'SerialPort
        '
        Me.SerialPort.ReadTimeout = 15000
        '
        'l_fl
        '
        Me.l_fl.AutoSize = True
        Me.l_fl.Location = New System.Drawing.Point(402, 26)
        Me.l_fl.Name = "l_fl"
        Me.l_fl.Size = New System.Drawing.Size(62, 13)
        Me.l_fl.TabIndex = 5
        Me.l_fl.Text = "File Length:"
        '
        'l_fw
        '
        Me.l_fw.AutoSize = True
        Me.l_fw.Location = New System.Drawing.Point(402, 50)
        Me.l_fw.Name = "l_fw"
        Me.l_fw.Size = New System.Drawing.Size(93, 13)
        Me.l_fw.TabIndex = 6
        Me.l_fw.Text = "Firmware Version: "
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Exit"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(454, 303)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LabelI
        '
        Me.LabelI.AutoSize = True
        Me.LabelI.Location = New System.Drawing.Point(311, 56)
        Me.LabelI.Name = "LabelI"
        Me.LabelI.Size = New System.Drawing.Size(13, 13)
        Me.LabelI.TabIndex = 7
        Me.LabelI.Text = ".."
        '
        'FirmwareDownload
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(612, 344)
        Me.Controls.Add(Me.LabelI)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.l_fw)
        Me.Controls.Add(Me.l_fl)
        Me.Controls.Add(Me.ListBox)
        Me.Controls.Add(Me.M_FILENAME)
        Me.Controls.Add(Me.B_FILE)
        Me.Controls.Add(Me.M_Progress)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FirmwareDownload"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FirmwareDownload"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents M_Progress As System.Windows.Forms.ProgressBar
    Friend WithEvents B_FILE As System.Windows.Forms.Button
    Friend WithEvents M_FILENAME As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListBox As System.Windows.Forms.ListBox
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort
    Friend WithEvents l_fl As System.Windows.Forms.Label
    Friend WithEvents l_fw As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelI As System.Windows.Forms.Label

End Class
