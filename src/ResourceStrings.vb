''' <summary>
''' The program's own strings are hidden behind these numbers. This module holds none of them and
''' decodes none: be gives the number back as text, GetString gives an empty string.
''' </summary>
Module ResourceStrings

    Public Function be(ByVal id As Integer) As String
        Return id.ToString()
    End Function

    Public Function GetString(ByVal id As Integer) As String
        Return String.Empty
    End Function

End Module
