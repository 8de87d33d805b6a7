''' <summary>
''' Shows 128 drive parameters in a grid and writes edits back through m_srv to unit 247. On load,
''' two 64-register reads (offsets 0 and 64) fill the value column, and each grid row matches the
''' register at the same index. The IsDataLoaded flag is set only after the grid is filled. Until
''' then, the change handler ignores the edits made while loading.
''' </summary>
Public Class DriveInterfaceForm
    Dim Input(64) As Integer
    Dim Output(64) As Integer
    Dim Parameters(1024) As Integer
    Dim IsDataLoaded As Boolean

    Private Sub DriveInterfaceForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim o, CustomP As Object
        Dim i, j, k As Integer

        Me.Text = "Generic Parameters"
        o = VariantType.Empty
        CustomP = VariantType.Empty
        ' Generic Parameters
        m_srv.ReadOutputRegisters(247, 0, 64, o, VariantType.Long)
        m_srv.ReadOutputRegisters(247, 64, 64, CustomP, VariantType.Long)
        ' get generic parameters from PLC (0 to 63)
        For i = 0 To 127
            ParamView.Rows.Add(1)
            ParamView.Rows(i).Cells(0).Value = "#" & i & " Param"
            ParamView.Rows(i).Cells(2).Value = "-"
        Next
        For j = 0 To 63
            ParamView.Rows(j).Cells(1).Value = Val(o(j))
        Next j

        ' Custom Parameters
        ' get custom parameters from PLC (64 to 127)
        For k = 64 To 127
            ' Row k shows element k-64 of the second block: row 70 shows CustomP(6), which is
            ' register 70.
            ParamView.Rows(k).Cells(1).Value = Val(CustomP(k - 64))
        Next k
        ' Set last, so the value changes raised while the rows fill send nothing to the drive.
        IsDataLoaded = True
    End Sub

    Private Sub ParamView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ParamView.CellValueChanged
        Dim o As Object

        If e.RowIndex >= 0 And IsDataLoaded = True Then
            o = VariantType.Empty
            m_srv.ReadOutputRegisters(247, 0, 2, o)
            If IsNumeric(ParamView.Rows(e.RowIndex).Cells(1).Value) = True Then
                ' The row index is used as the register address, so editing row 70 writes register
                ' 70.
                o(0) = Val(ParamView.Rows(e.RowIndex).Cells(1).Value)
                ' Send data to drive
                m_srv.PresetSingleRegister(247, e.RowIndex, o(0))
            Else
                ' Non-numeric text is cleared and nothing is sent.
                ParamView.Rows(e.RowIndex).Cells(1).Value = ""
            End If
        End If

    End Sub
End Class
