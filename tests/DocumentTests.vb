Imports TXTextControl

''' <summary>
''' Every test runs its steps inside Ui.Run, opens the main form with Ui.OpenForm1 and sets up any
''' dialog answer before the click that needs it.
''' </summary>
Public Class DocumentTests

    <Fact>
    Public Sub ViewModesAndControlCharactersFollowTheirCommands()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   ' MenuItem25 and MenuItem26 switch between page view and normal view. Button28
                   ' toggles control characters, so two clicks turn them on and then off again.
                   main.MenuItem25.PerformClick()
                   Assert.Equal(ViewMode.PageView, main.TextControl.ViewMode)
                   main.MenuItem26.PerformClick()
                   Assert.Equal(ViewMode.Normal, main.TextControl.ViewMode)
                   main.Button28.PerformClick()
                   Assert.True(main.TextControl.ControlChars)
                   main.Button28.PerformClick()
                   Assert.False(main.TextControl.ControlChars)
               End Sub)
    End Sub

    <Fact>
    Public Sub HeaderFooterEditingAddsAHeaderElseActivatesTheFooter()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   ' parts is read once, before any click; the later asserts show it still
                   ' reflects headers and footers added after that.
                   Dim parts As HeaderFooterCollection = main.TextControl.Sections.GetItem().HeadersAndFooters
                   main.MenuItem27.PerformClick()
                   Assert.True(parts.GetItem(HeaderFooterType.Header).IsActivated)
                   Assert.Equal(HeaderFooterActivationStyle.AutoClickSpaceArea, main.TextControl.HeaderFooterActivationStyle)
                   ' ClickMenuItem23 puts a page number into the footer, as the next test shows,
                   ' and here it gives the section a footer. With that footer present, MenuItem27
                   ' activates the footer and the header is no longer active.
                   main.ClickMenuItem23.PerformClick()
                   main.MenuItem27.PerformClick()
                   Assert.True(parts.GetItem(HeaderFooterType.Footer).IsActivated)
                   Assert.False(parts.GetItem(HeaderFooterType.Header).IsActivated)
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertTextAndDateReplaceTheSelection()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   ' Worked case: in "Dated: X", Select(7, 1) covers the X, so ClickMenuItem03
                   ' leaves "Dated: " plus the long date. Select(0, 7) then covers "Dated: ", and
                   ' MenuItem29 must leave only the date.
                   main.TextControl.SelectedText = "Dated: X"
                   main.TextControl.Select(7, 1)
                   main.ClickMenuItem03.PerformClick()
                   Assert.Equal("Dated: " & Date.Now.ToLongDateString(), main.TextControl.Text)
                   main.TextControl.Select(0, 7)
                   main.MenuItem29.PerformClick()
                   Assert.Equal(Date.Now.ToLongDateString(), main.TextControl.Text)
                   ' Either insertion marks the document as modified.
                   Assert.True(AppState.DocIsModified)
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertImageTextFrameAndTableAddThem()
        ' A 3 by 2 PNG is written before Ui.Run, so both image commands can pick it through the
        ' file dialog.
        Dim picture As String = Path.Combine(Ui.Folder, "dot.png")
        Using bitmap As New Drawing.Bitmap(3, 2)
            bitmap.Save(picture, Drawing.Imaging.ImageFormat.Png)
        End Using
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim editor As TXTextControl.TextControl = main.TextControl
                   Ui.ChooseFile("Open", picture)
                   main.ClickMenuItem04.PerformClick()
                   Ui.ChooseFile("Open", picture)
                   main.Button27.PerformClick()
                   ' ClickMenuItem04 and Button27 each insert one image, and each image keeps its
                   ' 3 by 2 pixel size. ClickMenuItem05 and Button10 each add a text frame of 2268
                   ' by 2268.
                   Assert.Equal(2, editor.Images.Count)
                   Assert.Equal(New Drawing.Size(3, 2), editor.Images.GetItem().Size)
                   main.ClickMenuItem05.PerformClick()
                   main.Button10.PerformClick()
                   Assert.Equal(2, editor.TextFrames.Count)
                   Assert.Equal(New Drawing.Size(2268, 2268), editor.TextFrames.GetItem().Size)
                   ' The two answers give rows and then columns, as the 3-row, 4-column check on
                   ' Tables(0) shows. The second table is 2 by 2.
                   Ui.Answer("Insert Table", "3", "4")
                   main.MenuItem30.PerformClick()
                   Ui.Answer("Insert Table", "2", "2")
                   main.Button29.PerformClick()
                   Assert.Equal(2, editor.Tables.Count)
                   Assert.Equal(3, editor.Tables(0).Rows.Count)
                   Assert.Equal(4, editor.Tables(0).Columns.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub PageNumbersGoOnceIntoTheFooterOrHeaderAndAreRemoved()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim parts As HeaderFooterCollection = main.TextControl.Sections.GetItem().HeadersAndFooters
                   ' Clicking twice checks that the footer command adds its page number only once.
                   ' The header stays absent because the footer command does not create one.
                   main.ClickMenuItem23.PerformClick()
                   main.ClickMenuItem23.PerformClick()
                   Assert.Equal(1, parts.GetItem(HeaderFooterType.Footer).PageNumberFields.Count)
                   Assert.Null(parts.GetItem(HeaderFooterType.Header))
                   main.ClickMenuItem24.PerformClick()
                   main.ClickMenuItem24.PerformClick()
                   Dim field As PageNumberField = parts.GetItem(HeaderFooterType.Header).PageNumberFields.Single()
                   ' The page number field that goes into the header must not be editable.
                   Assert.False(field.Editable)
                   ' ClickMenuItem25 removes the page numbers from both header and footer. Both
                   ' parts remain, since their field collections can still be read.
                   main.ClickMenuItem25.PerformClick()
                   Assert.Equal(0, parts.GetItem(HeaderFooterType.Header).PageNumberFields.Count)
                   Assert.Equal(0, parts.GetItem(HeaderFooterType.Footer).PageNumberFields.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub PageNumbersGoIntoAFirstPageFooterOnlyOnTheFirstPage()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim parts As HeaderFooterCollection = main.TextControl.Sections.GetItem().HeadersAndFooters
                   ' The section gets a first-page footer and 200 lines. After the insertion the
                   ' caret sits at the end, past the first page, so ClickMenuItem23 creates no
                   ' regular footer and leaves the first-page footer untouched.
                   parts.Add(HeaderFooterType.FirstFooter)
                   main.TextControl.SelectedText = String.Join(vbLf, Enumerable.Repeat("line", 200))
                   main.ClickMenuItem23.PerformClick()
                   Assert.Null(parts.GetItem(HeaderFooterType.Footer))
                   Assert.Equal(0, parts.GetItem(HeaderFooterType.FirstFooter).PageNumberFields.Count)
                   ' With the caret at position 0 on the first page, the page number goes into the
                   ' first-page footer.
                   main.TextControl.Select(0, 0)
                   main.ClickMenuItem23.PerformClick()
                   Assert.Equal(1, parts.GetItem(HeaderFooterType.FirstFooter).PageNumberFields.Count)
                   ' The header command still adds one field to a regular header.
                   main.ClickMenuItem24.PerformClick()
                   Assert.Equal(1, parts.GetItem(HeaderFooterType.Header).PageNumberFields.Count)
               End Sub)
    End Sub

End Class
