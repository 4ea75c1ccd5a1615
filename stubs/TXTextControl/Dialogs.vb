' Stand-in for the TXTextControl word-processing component: its dialogs, each a small form that
' changes what it names.
Namespace TXTextControl

    ''' <summary>
    ''' A dialog of labelled fields on one or more tab pages. A page is "Title|field|field"; a field
    ''' is "Label:value" (a text box) or "Label:value:choice,choice" (a list).
    ''' </summary>
    Friend Class FieldDialog
        Inherits Form

        Private ReadOnly _boxes As New List(Of Control)

        Private Sub New(ByVal title As String, ByVal firstPage As Integer, ByVal pages() As String)
            Text = title
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False
            MaximizeBox = False
            ShowInTaskbar = False
            ClientSize = New Size(320, 220)
            Dim tabs As New TabControl() With {.Bounds = New Rectangle(8, 8, 304, 164)}
            For Each page As String In pages
                Dim parts() As String = page.Split("|"c)
                Dim tab As New TabPage(parts(0))
                For i As Integer = 1 To parts.Length - 1
                    Dim field() As String = (parts(i) & ":").Split(":"c)
                    Dim box As Control
                    If field.Length > 3 Then
                        Dim list As New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList}
                        list.Items.AddRange(field(2).Split(","c))
                        list.SelectedItem = field(1)
                        box = list
                    Else
                        box = New TextBox() With {.Text = field(1)}
                    End If
                    tab.Controls.Add(New Label() With {.Text = field(0), .Bounds = New Rectangle(8, i * 28 - 16, 110, 20)})
                    box.Bounds = New Rectangle(120, i * 28 - 18, 160, 20)
                    tab.Controls.Add(box)
                    _boxes.Add(box)
                Next
                tabs.TabPages.Add(tab)
            Next
            tabs.SelectedIndex = Math.Min(firstPage, pages.Length - 1)
            Dim ok As New System.Windows.Forms.Button() With {.Text = "OK", .DialogResult = DialogResult.OK, .Bounds = New Rectangle(152, 184, 75, 26)}
            Dim cancel As New System.Windows.Forms.Button() With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Bounds = New Rectangle(237, 184, 75, 26)}
            Controls.AddRange(New Control() {tabs, ok, cancel})
            AcceptButton = ok
            CancelButton = cancel
        End Sub

        ''' <summary>Shows the dialog; returns the fields' values in order, or Nothing when cancelled.</summary>
        Public Shared Function Ask(ByVal title As String, ByVal firstPage As Integer, ByVal ParamArray pages() As String) As String()
            Using dialog As New FieldDialog(title, firstPage, pages)
                If dialog.ShowDialog() <> DialogResult.OK Then Return Nothing
                Return dialog._boxes.Select(Function(b) b.Text).ToArray()
            End Using
        End Function
    End Class

    Partial Public Class TextControl

        ''' <summary>
        ''' Unlike the component, which shows its own font dialog, this opens the plain Windows
        ''' Forms font dialog, and only the selection's font comes back from it.
        ''' </summary>
        Public Overloads Sub FontDialog()
            Using dialog As New System.Windows.Forms.FontDialog() With {.Font = If(SelectionFont, Font)}
                If dialog.ShowDialog() = DialogResult.OK Then SelectionFont = dialog.Font
            End Using
        End Sub

        Public Sub ParagraphFormatDialog()
            ' Only the alignment is asked for here, whereas the component's paragraph dialog also
            ' sets indents, spacing and other paragraph attributes.
            Dim answer() As String = FieldDialog.Ask("Paragraph", 0, "Paragraph|Alignment:" & SelectionAlignment.ToString() & ":Left,Center,Right")
            If answer IsNot Nothing Then SelectionAlignment = CType([Enum].Parse(GetType(System.Windows.Forms.HorizontalAlignment), answer(0)), System.Windows.Forms.HorizontalAlignment)
        End Sub

        ''' <summary>Mono's box keeps no tab stops or bullets, so the stand-in keeps the ones last set.</summary>
        Public Shadows Property SelectionTabs As Integer() = New Integer() {}
        Public Shadows Property SelectionBullet As Boolean

        Public Sub TabDialog()
            Dim answer() As String = FieldDialog.Ask("Tabs", 0, "Tabs|Tab stops (pixels):" & String.Join(" ", SelectionTabs))
            If answer IsNot Nothing Then SelectionTabs = answer(0).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(t) CInt(Val(t))).ToArray()
        End Sub

        Public Sub ListFormatDialog()
            Dim answer() As String = FieldDialog.Ask("Bullets and Numbering", 0, "List|Bullets:" & If(SelectionBullet, "Yes", "No") & ":Yes,No")
            If answer IsNot Nothing Then SelectionBullet = answer(0) = "Yes"
        End Sub

        Public Sub FormattingStylesDialog()
            ' The list is fixed to these three names, and a choice only swaps the selection's
            ' font, whereas the component's styles dialog lists and edits the document's own
            ' styles.
            Dim answer() As String = FieldDialog.Ask("Styles", 0, "Styles|Style:Normal:Normal,Heading 1,Heading 2")
            If answer Is Nothing Then Return
            Select Case answer(0)
                Case "Heading 1"
                    SelectionFont = New Font(Font.FontFamily, Font.Size * 1.6F, FontStyle.Bold)
                Case "Heading 2"
                    SelectionFont = New Font(Font.FontFamily, Font.Size * 1.3F, FontStyle.Bold)
                Case Else
                    SelectionFont = Font
            End Select
        End Sub

        ''' <summary>Page size, margins, columns and borders of the section; page opens first.</summary>
        Public Sub SectionFormatDialog(ByVal page As Integer)
            Dim section As Section = Sections.GetItem()
            Dim m As PageMargins = section.PageMargins
            Dim answer() As String = FieldDialog.Ask("Section", page,
                "Page Size|Width:" & PageSize.Width & "|Height:" & PageSize.Height,
                "Margins|Left:" & m.Left & "|Top:" & m.Top & "|Right:" & m.Right & "|Bottom:" & m.Bottom,
                "Columns|Columns:" & section.Columns,
                "Borders|Border width:" & section.BorderWidth)
            If answer Is Nothing Then Return
            PageSize.Width = CSng(Val(answer(0)))
            PageSize.Height = CSng(Val(answer(1)))
            m.Left = CSng(Val(answer(2)))
            m.Top = CSng(Val(answer(3)))
            m.Right = CSng(Val(answer(4)))
            m.Bottom = CSng(Val(answer(5)))
            section.Columns = CInt(Val(answer(6)))
            section.BorderWidth = CInt(Val(answer(7)))
        End Sub

        Public Sub ImageAttributesDialog()
            Dim image As Image = Images.GetItem()
            If image Is Nothing Then Throw New InvalidOperationException("There is no image at the input position.")
            image.Size = AskSize("Image", image.Size)
        End Sub

        Public Sub TextFrameAttributesDialog()
            Dim frame As TextFrame = TextFrames.GetItem()
            If frame Is Nothing Then Throw New InvalidOperationException("There is no text frame at the input position.")
            frame.Size = AskSize("Text Frame", frame.Size)
        End Sub

        Public Sub TableFormatDialog()
            Dim table As Table = Tables.GetItem()
            If table Is Nothing Then Throw New InvalidOperationException("There is no table at the input position.")
            Dim answer() As String = FieldDialog.Ask("Table", 0, "Table|Width:" & table.Width)
            If answer IsNot Nothing Then table.Width = CInt(Val(answer(0)))
        End Sub

        Private Shared Function AskSize(ByVal title As String, ByVal size As Size) As Size
            Dim answer() As String = FieldDialog.Ask(title, 0, title & "|Width:" & size.Width & "|Height:" & size.Height)
            Return If(answer Is Nothing, size, New Size(CInt(Val(answer(0))), CInt(Val(answer(1)))))
        End Function

    End Class

End Namespace
