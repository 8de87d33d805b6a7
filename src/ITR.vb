Namespace Global.ITR

    ''' <summary>
    ''' The user interfaces built from these sources; m_UI_Type picks caption and icon.
    ''' </summary>
    Public Module UI_Types
        Public Const IXVILIX As Integer = 0
        Public Const BASIC_PRO As Integer = 1
        Public Const SPM As Integer = 2

        Public m_UI_Type As Integer = BASIC_PRO
    End Module

End Namespace
