Public Class frmStatistics

    ''' <summary>
    ''' Counts the characters (line breaks left out), words, lines and non-empty paragraphs of the
    ''' control's text and shows them.
    ''' </summary>
    Public Sub Init(ByVal tc As TXTextControl.TextControl)
        Dim lines() As String = tc.Lines
        lblCharacters.Text = "Characters: " & tc.Text.Replace(vbLf, "").Replace(vbCr, "").Length
        lblWords.Text = "Words: " & tc.Text.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries).Length
        lblLines.Text = "Lines: " & lines.Length
        lblParagraphs.Text = "Paragraphs: " & lines.Count(Function(l) l.Trim() <> "")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
