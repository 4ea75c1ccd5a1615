''' <summary>
''' The open document and the user dictionary, as the main window reads and writes them.
''' </summary>
Module AppState

    Public UserAppData As String
    Public UserDictionaryName As String
    Public PersonalDictionary As TXSpell.UserDictionary
    Public ActiveFile As String
    Public DocName As String
    Public ActiveExt As String
    Public ActiveType As TXTextControl.StreamType
    Public DocIsModified As Boolean
    Public FileToOpen As String
    Public SaveSettings As New TXTextControl.SaveSettings()

End Module
