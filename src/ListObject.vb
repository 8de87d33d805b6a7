''' <summary>
''' Holds a fixed description and integer value set once by the constructor; each is exposed through
''' two getters that return the same field, and ToString combines both for combo box display.
''' </summary>
Public Class ListObject

    Private _ModeDescription As String
    Private _ModeValue As Integer

    Public Sub New(ByVal ModeDescription As String, ByVal ModeValue As Integer)
        _ModeDescription = ModeDescription
        _ModeValue = ModeValue
    End Sub

    Public Function GetMode() As Integer
        Return _ModeValue
    End Function

    Public Function Value() As Integer
        Return _ModeValue
    End Function

    Public Function GetText() As String
        Return _ModeDescription
    End Function

    Public Function GetDescription() As String
        Return _ModeDescription
    End Function

    'This is used to display the item within the combo box.
    Public Overrides Function ToString() As String
        ' Str adds a leading space to non-negative numbers, so "Fast" with value 3 displays as
        ' "Fast  ( 3)".
        Return _ModeDescription & "  (" & Str(_ModeValue) & ")"
    End Function

End Class
