' Stand-in for the TXTextControl word-processing component, which no registry here serves.
' The editor is a plain RichTextBox: editing, clipboard, undo and redo are the box's own. Files,
' printing and find do the simplest real thing; no page layout is rendered.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Namespace TXTextControl

    Public Class TextControl
        Inherits RichTextBox

        ''' <summary>Raised by edits, not by Load or ResetContents.</summary>
        Public Event Changed As EventHandler
        Private _quiet As Boolean
        Private ReadOnly _undo As New Stack(Of String)
        Private ReadOnly _redo As New Stack(Of String)
        Private _state As String = ""

        Public Sub New()
            Selection = New Selection(Me)
            PageSize = New PageSize(Me)
            InputPosition = New InputPosition(Me)
            Sections = New SectionCollection(Me)
            Tables = New TableCollection()
            TextFrames = New TextFrameCollection()
            Images = New ImageCollection()
        End Sub

        Public Property AllowDrag As Boolean
        Public Property ButtonBar As ButtonBar
        Public Property RulerBar As RulerBar
        Public Property VerticalRulerBar As RulerBar
        Public Property StatusBar As StatusBar
        Public Property SpellChecker As Component
        Public Property HeaderFooterFrameStyle As HeaderFooterFrameStyle
        Public Property HeaderFooterActivationStyle As HeaderFooterActivationStyle
        Public Property ViewMode As ViewMode
        Public Property ControlChars As Boolean
        Public Property IsSpellCheckingEnabled As Boolean
        Public Property PageUnit As MeasuringUnit = MeasuringUnit.Twips
        Public ReadOnly Property DisplayColors As New DisplayColors()
        Public ReadOnly Property PageSize As PageSize
        Public ReadOnly Property Selection As Selection
        Public ReadOnly Property InputPosition As InputPosition
        Public ReadOnly Property Sections As SectionCollection
        Public ReadOnly Property Tables As TableCollection
        Public ReadOnly Property TextFrames As TextFrameCollection
        Public ReadOnly Property Images As ImageCollection

        Friend Function FromTwips(ByVal twips As Single) As Single
            Return If(PageUnit = MeasuringUnit.Millimeter, CSng(Math.Round(twips / 56.6929F, 2)), twips)
        End Function

        Friend Function ToTwips(ByVal value As Single) As Single
            Return If(PageUnit = MeasuringUnit.Millimeter, value * 56.6929F, value)
        End Function

        ''' <summary>Each edit records the document as it was, for Undo; Mono's own undo garbles text.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If _quiet Then Return
            _undo.Push(_state)
            _redo.Clear()
            _state = Rtf
            RaiseEvent Changed(Me, e)
        End Sub

        Public Shadows Sub Undo()
            If _undo.Count > 0 Then Restore(_undo, _redo)
        End Sub

        Public Shadows Sub Redo()
            If _redo.Count > 0 Then Restore(_redo, _undo)
        End Sub

        Private Sub Restore(ByVal source As Stack(Of String), ByVal target As Stack(Of String))
            target.Push(_state)
            _state = source.Pop()
            _quiet = True
            SetRtf(_state)
            _quiet = False
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private Sub SetRtf(ByVal content As String)
            If content = "" Then
                Text = ""
                Return
            End If
            Rtf = content
            ' Mono's box reads the closing paragraph mark as one more line break.
            If Text.EndsWith(vbLf) Then
                [Select](TextLength - 1, 1)
                SelectedText = ""
            End If
            [Select](TextLength, 0)
        End Sub

        ''' <summary>Deletes the selection.</summary>
        Public Shadows Sub Clear()
            SelectedText = ""
        End Sub

        ''' <summary>Pastes the clipboard's text; Mono's box would add a line break after pasted RTF.</summary>
        Public Shadows Sub Paste()
            SelectedText = Clipboard.GetText()
        End Sub

        ''' <summary>Empties the document with its tables, frames, images and headers/footers.</summary>
        Public Sub ResetContents()
            Quietly(Sub() Text = "")
        End Sub

        Private Sub Quietly(ByVal change As Action)
            _quiet = True
            Try
                Sections.GetItem().HeadersAndFooters.Clear()
                Tables.Clear()
                TextFrames.Clear()
                Images.Clear()
                change()
                _undo.Clear()
                _redo.Clear()
                _state = Rtf
            Finally
                _quiet = False
            End Try
        End Sub

        Public Overloads Sub Load(ByVal file As String, ByVal type As StreamType)
            Dim content As String
            ' WordprocessingML and MSWord fall to the throw here, though the component reads them;
            ' InternalUnicodeFormat is read as RTF rather than as the component's own format, and
            ' HTML keeps only the text of its p elements.
            Select Case type
                Case StreamType.RichTextFormat, StreamType.InternalUnicodeFormat, StreamType.PlainText
                    content = IO.File.ReadAllText(file)
                Case StreamType.PlainAnsiText
                    content = IO.File.ReadAllText(file, Encoding.Default)
                Case StreamType.HTMLFormat
                    Dim html As String = IO.File.ReadAllText(file)
                    Dim paragraphs As MatchCollection = Regex.Matches(html, "<p[^>]*>(.*?)</p>", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
                    content = String.Join(vbLf, paragraphs.Cast(Of Match)().Select(Function(m) WebUtility.HtmlDecode(Regex.Replace(m.Groups(1).Value, "<[^>]*>", ""))))
                Case Else
                    Throw New NotSupportedException(type.ToString() & " files are not supported.")
            End Select
            If type = StreamType.RichTextFormat OrElse type = StreamType.InternalUnicodeFormat Then
                Quietly(Sub() SetRtf(content))
            Else
                Quietly(Sub() Text = content)
            End If
        End Sub

        Public Sub Save(ByVal file As String, ByVal type As StreamType, ByVal settings As SaveSettings)
            ' WordprocessingML and MSWord throw here, though the component writes them;
            ' InternalUnicodeFormat is written as RTF, and HTML as one unformatted p element per
            ' line of text.
            Select Case type
                Case StreamType.RichTextFormat, StreamType.InternalUnicodeFormat
                    IO.File.WriteAllText(file, Rtf)
                Case StreamType.PlainText
                    IO.File.WriteAllText(file, Text)
                Case StreamType.PlainAnsiText
                    IO.File.WriteAllText(file, Text, Encoding.Default)
                Case StreamType.HTMLFormat
                    Dim html As New StringBuilder("<html><body>" & vbLf)
                    For Each line As String In Lines
                        html.Append("<p>" & WebUtility.HtmlEncode(line) & "</p>" & vbLf)
                    Next
                    IO.File.WriteAllText(file, html.Append("</body></html>" & vbLf).ToString())
                Case Else
                    Throw New NotSupportedException(type.ToString() & " files are not supported.")
            End Select
        End Sub

        ''' <summary>A document that draws the text page by page on the page size and margins.</summary>
        Private Function CreatePrintDocument(ByVal docName As String) As PrintDocument
            Dim doc As New PrintDocument() With {.DocumentName = docName}
            Dim margins As PageMargins = Sections.GetItem().PageMargins
            doc.DefaultPageSettings.PaperSize = New PaperSize(docName, CInt(PageSize.WidthTwips / 14.4F), CInt(PageSize.HeightTwips / 14.4F))
            doc.DefaultPageSettings.Margins = New Margins(CInt(margins.LeftTwips / 14.4F), CInt(margins.RightTwips / 14.4F), CInt(margins.TopTwips / 14.4F), CInt(margins.BottomTwips / 14.4F))
            Dim printed As Integer = 0
            AddHandler doc.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
                    ' Only the plain Text is drawn, in the control's single Font, so character
                    ' formatting, tables, frames and images never reach the page, unlike the
                    ' component's printout.
                    Dim rest As String = Text.Substring(printed)
                    Dim fitted, lineCount As Integer
                    e.Graphics.MeasureString(rest, Font, e.MarginBounds.Size, StringFormat.GenericDefault, fitted, lineCount)
                    fitted = Math.Min(Math.Max(1, fitted), rest.Length)
                    e.Graphics.DrawString(rest.Substring(0, fitted), Font, Brushes.Black, e.MarginBounds, StringFormat.GenericDefault)
                    printed += fitted
                    e.HasMorePages = printed < Text.Length
                    If Not e.HasMorePages Then printed = 0
                End Sub
            Return doc
        End Function

        Public Sub Print(ByVal docName As String)
            CreatePrintDocument(docName).Print()
        End Sub

        Public Sub PrintPreview(ByVal docName As String)
            Using preview As New PrintPreviewDialog() With {.Document = CreatePrintDocument(docName)}
                preview.ShowDialog()
            End Using
        End Sub

        ''' <summary>Asks for a text and selects its next match after the caret.</summary>
        Public Overloads Sub Find()
            Dim answer() As String = FieldDialog.Ask("Find", 0, "Find|Find what:")
            If answer Is Nothing OrElse answer(0) = "" Then Return
            Dim at As Integer = Text.IndexOf(answer(0), SelectionStart + SelectionLength, StringComparison.CurrentCultureIgnoreCase)
            If at < 0 Then
                MessageBox.Show("""" & answer(0) & """ was not found.", "Find")
            Else
                [Select](at, answer(0).Length)
            End If
        End Sub

        ''' <summary>Asks for a text and its replacement and replaces every match.</summary>
        Public Sub Replace()
            Dim answer() As String = FieldDialog.Ask("Replace", 0, "Replace|Find what:|Replace with:")
            If answer Is Nothing OrElse answer(0) = "" Then Return
            Dim at As Integer = Text.IndexOf(answer(0), StringComparison.CurrentCultureIgnoreCase)
            Do While at >= 0
                [Select](at, answer(0).Length)
                SelectedText = answer(1)
                at = Text.IndexOf(answer(0), at + answer(1).Length, StringComparison.CurrentCultureIgnoreCase)
            Loop
        End Sub

    End Class

    Public Class Selection
        Private ReadOnly _owner As TextControl

        Friend Sub New(ByVal owner As TextControl)
            _owner = owner
        End Sub

        Public Property Text As String
            Get
                Return _owner.SelectedText
            End Get
            Set(ByVal value As String)
                _owner.SelectedText = value
            End Set
        End Property
    End Class

    ''' <summary>The page size, kept in twips and given in the control's PageUnit.</summary>
    Public Class PageSize
        Private ReadOnly _owner As TextControl
        Friend WidthTwips As Single = 12240
        Friend HeightTwips As Single = 15840

        Friend Sub New(ByVal owner As TextControl)
            _owner = owner
        End Sub

        Public Property Width As Single
            Get
                Return _owner.FromTwips(WidthTwips)
            End Get
            Set(ByVal value As Single)
                WidthTwips = _owner.ToTwips(value)
            End Set
        End Property

        Public Property Height As Single
            Get
                Return _owner.FromTwips(HeightTwips)
            End Get
            Set(ByVal value As Single)
                HeightTwips = _owner.ToTwips(value)
            End Set
        End Property
    End Class

    ''' <summary>The caret's place in the page layout.</summary>
    Public Class InputPosition
        Private ReadOnly _owner As TextControl

        Friend Sub New(ByVal owner As TextControl)
            _owner = owner
        End Sub

        ''' <summary>The page of the caret's line, counting the lines that fit between the margins.</summary>
        Public ReadOnly Property Page As Integer
            Get
                Dim margins As PageMargins = _owner.Sections.GetItem().PageMargins
                Dim usable As Single = (_owner.PageSize.HeightTwips - margins.TopTwips - margins.BottomTwips) / 14.4F
                Dim linesPerPage As Integer = Math.Max(1, CInt(Math.Floor(usable / _owner.Font.GetHeight(100))))
                ' Only line feeds before the caret count, so wrapped lines never move the page on,
                ' whereas the component takes the page from its laid-out pages.
                Dim line As Integer = _owner.Text.Substring(0, _owner.SelectionStart).Split(ChrW(10)).Length - 1
                Return line \ linesPerPage + 1
            End Get
        End Property
    End Class

    Public Class DisplayColors
        Public Property DarkShadowColor As Color
        Public Property LightShadowColor As Color
        Public Property DesktopColor As Color
    End Class

    ''' <summary>Options for Save; the stand-in writes every format without options.</summary>
    Public Class SaveSettings
    End Class

    ''' <summary>A plain strip where the component shows its formatting buttons.</summary>
    Public Class ButtonBar
        Inherits Control

        Public Property ButtonOffsets As Integer()
        Public Property ButtonPositions As Button()
        Public Property ButtonSeparators As Boolean()
    End Class

    ''' <summary>A plain strip where the component shows its ruler.</summary>
    Public Class RulerBar
        Inherits Control

        Public Property Alignment As RulerBarAlignment
    End Class

    ''' <summary>A plain strip where the component shows its status.</summary>
    Public Class StatusBar
        Inherits Control
    End Class

End Namespace
