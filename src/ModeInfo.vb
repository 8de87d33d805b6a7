''' <summary>
''' Pairs a description with an integer mode value. ToString shows both, so "Fast" with 3 gives
''' "Fast  ( 3)", because Str adds a leading space to non-negative numbers.
''' </summary>
Public Class ModeInfo
	Private _ModeDescription As String
	Private _ModeValue As Integer
	
	Sub New(ByVal ModeDescription As String, ByVal ModeValue As Integer)
		Me._ModeDescription = ModeDescription
		Me._ModeValue = ModeValue
	End Sub
	
	Function GetMode() As Integer
		GetMode = _ModeValue
	End Function
	
	Function GetDescription() As String
		GetDescription = _ModeDescription
	End Function

	Overrides Function ToString() As String
		ToString = _ModeDescription & "  (" & Str(_ModeValue) & ")"
	End Function
End Class
