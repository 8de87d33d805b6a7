''' <summary>
''' Keeps in-memory tables of parameters, inputs and outputs, with constants placing them at
''' register offsets 0, 512 and 640. GetParameter returns 0 for an index outside 0 to 511. GetOutput
''' reads the output table directly, and Refresh_Output only returns True.
''' </summary>
Public Class BasicPRO_DATA


    Dim Parameters(512) As Long          '512 parameters
    Dim Input(128) As Long
    Dim Output(128) As Long
    Const PARAMETER_SIZE As Integer = 512
    Const PARAMETER_BASE As Integer = 0
    Const INPUT_SIZE As Integer = 128
    Const INPUT_BASE As Integer = 512
    Const OUTPUT_SIZE As Integer = 128
    Const OUTPUT_BASE As Integer = 640


    Function GetParameter(ByVal Index As Integer) As Long

        If Index >= 0 And Index < PARAMETER_SIZE Then
            GetParameter = Parameters(Index)
        End If

    End Function
    Function GetOutput(ByVal Index As Integer) As Long
        GetOutput = Output(Index)
    End Function
    Function Refresh_Output() As Boolean
        Refresh_Output = True
    End Function


End Class
