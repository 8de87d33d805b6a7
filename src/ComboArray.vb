' Creates combo boxes at run time on a host form and keeps them in order, stacking each new one 25
' pixels below the last and removing only the newest. Each new box is wired to one shared
' selection handler.
Option Strict On
Imports System.Windows.Forms
Imports System.Drawing

Public Class ComboArray
    Inherits CollectionBase

    Private ReadOnly HostForm As Form
    Private Group As GroupBox

    Public Loaded As Integer 'Used to flag that loading of params is not a user interaction

    Public Function AddNewCombo(ByVal PosY As Integer, ByVal Leng As Integer) As ComboBox
        Dim SizeTmp As Size
        Dim CurrentCBX As New ComboBox
        List.Add(CurrentCBX)
        HostForm.Controls.Add(CurrentCBX)
        ' Count already includes the new box, so the first lands at Top 25 and the second at 50.
        CurrentCBX.Top = (Count * 25)
        CurrentCBX.Left = PosY
        SizeTmp.Width = Leng
        CurrentCBX.Size = SizeTmp
        ' The tag is the box's one-based position in the list.
        CurrentCBX.Tag = Count
        AddHandler CurrentCBX.SelectedIndexChanged, AddressOf TextChangedHandler
        Return CurrentCBX
    End Function

    Public Sub New(ByVal host As Form)
        HostForm = host
    End Sub

    Default Public ReadOnly Property ComboBox(ByVal Index As Integer) As ComboBox
        Get
            Return CType(List(Index), ComboBox)
        End Get
    End Property

    Public Sub Remove()
        ' With no boxes, Remove does nothing.
        If Count > 0 Then
            HostForm.Controls.Remove(ComboBox(Count - 1))
            ComboBox(Count - 1).Dispose()
            ' The list entry goes last, because the two lines above still look the box up through
            ' it.
            List.RemoveAt(Count - 1)
        End If
    End Sub

    Public Sub ClickHandler(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub TextChangedHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Loaded = 1 Then
        End If
    End Sub
End Class
