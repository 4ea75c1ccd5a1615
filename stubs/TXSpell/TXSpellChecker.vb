' Stand-in for the TXTextControl component's spell checker, which no registry here serves; the
' checking is handed to WeCantSpell.Hunspell and Debian's en_US dictionary.
Namespace TXTextControl.Proofing

    Public Class TXSpellChecker
        Inherits Component

        Friend Hunspell As WeCantSpell.Hunspell.WordList

        ''' <summary>The user dictionaries.</summary>
        Public ReadOnly Property Dictionaries As New List(Of UserDictionary)
        Public ReadOnly Property SpellCheckDialog As SpellCheckDialog

        Public Sub New()
            SpellCheckDialog = New SpellCheckDialog(Me)
        End Sub

        ''' <summary>Loads Hunspell's en_US dictionary.</summary>
        Public Sub Create()
            Hunspell = WeCantSpell.Hunspell.WordList.CreateFromFiles("/usr/share/hunspell/en_US.dic")
        End Sub

        ''' <summary>True when the word is neither Hunspell's nor in an enabled user dictionary.</summary>
        Friend Function IsMisspelt(ByVal word As String) As Boolean
            Return Not Hunspell.Check(word) AndAlso
                Not Dictionaries.Any(Function(d) d.IsSpellCheckingEnabled AndAlso d.Words.Contains(word))
        End Function

        ''' <summary>Lets the user switch the user dictionaries on and off.</summary>
        Public Sub OptionsDialog()
            Using dialog As New Form() With {.Text = "Spelling Options", .FormBorderStyle = FormBorderStyle.FixedDialog,
                    .StartPosition = FormStartPosition.CenterParent, .MinimizeBox = False, .MaximizeBox = False,
                    .ShowInTaskbar = False, .ClientSize = New Size(280, 200)}
                Dim list As New CheckedListBox() With {.Name = "Dictionaries", .Bounds = New Rectangle(8, 8, 264, 148), .CheckOnClick = True}
                For Each d As UserDictionary In Dictionaries
                    list.Items.Add(If(d.Name = "", "User dictionary", d.Name), d.IsSpellCheckingEnabled)
                Next
                Dim ok As New System.Windows.Forms.Button() With {.Name = "OK", .Text = "OK", .DialogResult = DialogResult.OK, .Bounds = New Rectangle(112, 166, 75, 26)}
                Dim cancel As New System.Windows.Forms.Button() With {.Name = "Cancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Bounds = New Rectangle(197, 166, 75, 26)}
                dialog.Controls.AddRange(New Control() {list, ok, cancel})
                dialog.AcceptButton = ok
                dialog.CancelButton = cancel
                If dialog.ShowDialog() <> DialogResult.OK Then Return
                For i As Integer = 0 To Dictionaries.Count - 1
                    Dictionaries(i).IsSpellCheckingEnabled = list.GetItemChecked(i)
                Next
            End Using
        End Sub
    End Class

    Public Class SpellCheckDialog
        Private ReadOnly _checker As TXSpellChecker

        Friend Sub New(ByVal checker As TXSpellChecker)
            _checker = checker
        End Sub

        ''' <summary>Walks the control's misspelt words in a modal dialog.</summary>
        Public Sub Show(ByVal control As TextControl)
            Using dialog As New SpellCheckForm(_checker, control)
                If dialog.FindNext() Then dialog.ShowDialog()
                If dialog.Finished Then MessageBox.Show("The spelling check is complete.", "Spelling")
            End Using
        End Sub
    End Class

    Friend Class SpellCheckForm
        Inherits Form

        Private ReadOnly _checker As TXSpellChecker
        Private ReadOnly _control As TextControl
        Private ReadOnly _word As New TextBox() With {.Name = "Word", .ReadOnly = True, .Bounds = New Rectangle(8, 28, 200, 20)}
        Private ReadOnly _suggestions As New ListBox() With {.Name = "Suggestions", .Bounds = New Rectangle(8, 76, 200, 116)}
        ''' <summary>Where the next word is looked for.</summary>
        Private _position As Integer
        Friend Finished As Boolean

        Public Sub New(ByVal checker As TXSpellChecker, ByVal control As TextControl)
            _checker = checker
            _control = control
            Text = "Spelling"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False
            MaximizeBox = False
            ShowInTaskbar = False
            ClientSize = New Size(304, 200)
            Controls.Add(New Label() With {.Text = "Not in dictionary:", .Bounds = New Rectangle(8, 8, 200, 18)})
            Controls.Add(New Label() With {.Text = "Suggestions:", .Bounds = New Rectangle(8, 56, 200, 18)})
            Controls.Add(_word)
            Controls.Add(_suggestions)
            AddButton("Change", 28, AddressOf OnChange)
            AddButton("Ignore", 60, Sub() GoOn(_word.TextLength))
            AddButton("Add", 92, AddressOf OnAdd)
            AddButton("Close", 166, Sub() Close())
        End Sub

        Private Sub AddButton(ByVal caption As String, ByVal top As Integer, ByVal click As EventHandler)
            Dim b As New System.Windows.Forms.Button() With {.Name = caption, .Text = caption, .Bounds = New Rectangle(220, top, 76, 26)}
            AddHandler b.Click, click
            Controls.Add(b)
        End Sub

        ''' <summary>Selects the next misspelt word and shows its suggestions; False when none is left.</summary>
        Friend Function FindNext() As Boolean
            Dim m As Match = Regex.Match(_control.Text.Substring(Math.Min(_position, _control.TextLength)), "\p{L}+(['’]\p{L}+)*")
            Do While m.Success
                If _checker.IsMisspelt(m.Value) Then
                    _control.Select(_position + m.Index, m.Length)
                    _word.Text = m.Value
                    _suggestions.Items.Clear()
                    _suggestions.Items.AddRange(_checker.Hunspell.Suggest(m.Value).ToArray())
                    If _suggestions.Items.Count > 0 Then _suggestions.SelectedIndex = 0
                    _position += m.Index
                    Return True
                End If
                m = m.NextMatch()
            Loop
            Finished = True
            Return False
        End Function

        ''' <summary>Goes on after the word, closing when no misspelt word is left.</summary>
        Private Sub GoOn(ByVal wordLength As Integer)
            _position += wordLength
            If Not FindNext() Then Close()
        End Sub

        Private Sub OnChange(ByVal sender As Object, ByVal e As EventArgs)
            If _suggestions.SelectedItem Is Nothing Then Return
            _control.SelectedText = CStr(_suggestions.SelectedItem)
            GoOn(CStr(_suggestions.SelectedItem).Length)
        End Sub

        Private Sub OnAdd(ByVal sender As Object, ByVal e As EventArgs)
            Dim dictionary As UserDictionary = _checker.Dictionaries.FirstOrDefault()
            If dictionary Is Nothing Then Return
            dictionary.AddWord(_word.Text)
            dictionary.Save(dictionary.FileName)
            GoOn(_word.TextLength)
        End Sub
    End Class

End Namespace
