' Stand-in for the IniFile library that the program was built with, which can't be had here.
' It hands the work on to the ini-parser-netstandard package: ';' stays part of a value and
' sections and keys keep the file's order.
Imports IniParser
Imports IniParser.Model

Namespace IniFile

    Public Class IniFile

        Private ReadOnly m_Parser As New FileIniDataParser()
        Private ReadOnly m_Data As IniData

        Public Sub New(ByVal FileName As String, ByVal Create As Boolean)
            If IO.File.Exists(FileName) Then
                m_Data = m_Parser.ReadFile(FileName)
            Else
                m_Data = New IniData()
            End If
        End Sub

        ''' <summary>The keys of a section in the file's order, as items with Name and Value.</summary>
        Public Function GetKeys(ByVal Section As String) As ArrayList
            Dim List As New ArrayList
            If Section <> "" AndAlso m_Data.Sections.ContainsSection(Section) Then
                For Each Key As KeyData In m_Data.Sections(Section)
                    List.Add(New IniKey(Key.KeyName, Key.Value))
                Next
            End If
            Return List
        End Function

        Public Sub ChangeValue(ByVal Key As String, ByVal Section As String, ByVal Value As String)
            AddSection(Section)
            m_Data(Section)(Key) = Value
        End Sub

        Public Sub AddSection(ByVal Section As String)
            m_Data.Sections.AddSection(Section)
        End Sub

        Public Sub AddKey(ByVal Key As String, ByVal Value As String, ByVal Section As String, Optional ByVal Save As Boolean = True)
            ChangeValue(Key, Section, Value)
        End Sub

        Public Sub Save(ByVal FileName As String)
            m_Parser.WriteFile(FileName, m_Data)
        End Sub

    End Class

    Public Class IniKey
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As String

        Public Sub New(ByVal Name As String, ByVal Value As String)
            Me.Name = Name
            Me.Value = Value
        End Sub
    End Class

End Namespace
