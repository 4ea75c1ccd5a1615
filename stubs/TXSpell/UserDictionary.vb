' Stand-in for the TXTextControl component's spell checker, which no registry here serves; the
' checking is handed to WeCantSpell.Hunspell and Debian's en_US dictionary. This is its user
' dictionary: a word list kept in a text file, one word a line.
Namespace TXSpell

    Public Class UserDictionary
        Friend ReadOnly Words As New List(Of String)
        ''' <summary>The file the words were read from or last saved to.</summary>
        Friend FileName As String

        Public Property Name As String = ""
        Public Property IsSpellCheckingEnabled As Boolean = True

        Public Sub New()
        End Sub

        ''' <summary>Reads the words of a file, or of user.dic inside a folder.</summary>
        Public Sub New(ByVal path As String)
            FileName = FileIn(path)
            Words.AddRange(File.ReadAllLines(FileName).Where(Function(w) w <> ""))
        End Sub

        Public Sub AddWord(ByVal word As String)
            If word <> "" AndAlso Not Words.Contains(word) Then Words.Add(word)
        End Sub

        ''' <summary>Writes the words to a file, or to user.dic inside a folder.</summary>
        Public Sub Save(ByVal path As String)
            FileName = FileIn(path)
            File.WriteAllLines(FileName, Words)
        End Sub

        Private Shared Function FileIn(ByVal path As String) As String
            Return If(Directory.Exists(path), IO.Path.Combine(path, "user.dic"), path)
        End Function
    End Class

End Namespace
