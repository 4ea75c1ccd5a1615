Imports TXTextControl

Public Class FileTests

    ''' <summary>
    ''' Every file that a test saves or reads goes into Ui.Folder under the given name.
    ''' </summary>
    Private Shared Function Saved(ByVal name As String) As String
        Return Path.Combine(Ui.Folder, name)
    End Function

    <Fact>
    Public Sub NewClearsAndAsksYesNoCancelForChanges()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   main.TextControl.SelectedText = "draft"
                   Assert.True(AppState.DocIsModified)
                   ' Cancel at the unsaved-changes prompt leaves the draft untouched.
                   Ui.Press("", "Cancel")
                   main.MenuItem02.PerformClick()
                   Assert.Equal("draft", main.TextControl.Text)
                   Ui.Press("", "Yes")
                   ' Answering Yes saves first. Filter entry 5 writes plain text under the filter
                   ' set below, so the file holds exactly "draft".
                   Ui.ChooseFile("Save As", Saved("new-yes.txt"), 5)
                   ' The filter is replaced by seven entries, so that every index from 1 to 7
                   ' exists when the dialog's choice is read during the click.
                   main.SaveFileDialog.Filter = "1|*.1|2|*.2|3|*.3|4|*.4|5|*.5|6|*.6|7|*.7"
                   ' After Yes the text is still there. Only the No answer below clears it and
                   ' resets the modified flag.
                   main.MenuItem02.PerformClick()
                   Assert.Equal("draft", main.TextControl.Text)
                   Assert.Equal("draft", File.ReadAllText(Saved("new-yes.txt")))
                   main.TextControl.SelectedText = "!"
                   Ui.Press("", "No")
                   main.MenuItem02.PerformClick()
                   Assert.Equal("", main.TextControl.Text)
                   Assert.False(AppState.DocIsModified)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenLoadsAFileWithNoExtensionAndRefusesAnUnknownOrCorruptOne()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   main.TextControl.SelectedText = "draft"
                   Ui.Press("", "Cancel")
                   main.MenuItem03.PerformClick()
                   Assert.Equal("draft", main.TextControl.Text)
                   Dim plain As String = Saved("letter")
                   main.TextControl.Text = "Dear reader"
                   ' The file is saved as RTF with no extension. The modified flag is then
                   ' cleared, so the open below needs no prompt answer.
                   main.TextControl.Save(plain, StreamType.RichTextFormat, Nothing)
                   main.TextControl.Text = "scratch"
                   AppState.DocIsModified = False
                   Ui.ChooseFile("Open AbleWord Document", plain)
                   main.MenuItem03.PerformClick()
                   Assert.Equal("Dear reader", main.TextControl.Text)
                   ' After the load, the type is recorded as InternalUnicodeFormat and the name is
                   ' "letter" without its folder. The caption shows the full path, and formControl
                   ' stays hidden.
                   Assert.Equal(StreamType.InternalUnicodeFormat, AppState.ActiveType)
                   Assert.Equal("letter", AppState.DocName)
                   Assert.Equal(plain, main.Text)
                   Assert.False(AppState.DocIsModified)
                   Assert.False(Global.AbleWordApp.My.MyProject.Forms.formControl.Visible)

                   File.WriteAllText(Saved("notes.txt"), "notes")
                   ' A .txt file and a file that begins like RTF but is malformed are both refused
                   ' through Button02. After OK on the message, file, name and caption are empty
                   ' and the type falls back to RichTextFormat.
                   File.WriteAllText(Saved("corrupt"), "{\rtf1 \'zz x}")
                   For Each refused As String In {"notes.txt", "corrupt"}
                       Ui.ChooseFile("Open AbleWord Document", Saved(refused))
                       Ui.Press("", "OK")
                       main.Button02.PerformClick()
                       Assert.Equal("", AppState.ActiveFile)
                       Assert.Equal("", AppState.DocName)
                       Assert.Equal("", main.Text)
                       Assert.Equal(StreamType.RichTextFormat, AppState.ActiveType)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveGoesToSaveAsWhenUntitledThenWritesTheRecordedFormat()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   main.SaveFileDialog.Filter = "1|*.1|2|*.2|3|*.3|4|*.4|5|*.5|6|*.6|7|*.7"
                   main.TextControl.SelectedText = "first"
                   ' The document is untitled, so Save opens Save As. Filter entry 1 writes RTF,
                   ' and the name is recorded without its extension.
                   Ui.ChooseFile("Save As", Saved("report.rtf"), 1)
                   main.MenuItem04.PerformClick()
                   Assert.StartsWith("{\rtf", File.ReadAllText(Saved("report.rtf")))
                   Assert.Equal("report", AppState.DocName)
                   Assert.False(AppState.DocIsModified)
                   main.TextControl.SelectedText = " second"
                   Assert.True(AppState.DocIsModified)
                   ' Button03 saves again to the recorded path and format and clears the modified
                   ' flag.
                   main.Button03.PerformClick()
                   Assert.Contains("first second", File.ReadAllText(Saved("report.rtf")))
                   Assert.False(AppState.DocIsModified)
                   ' A folder now sits where the file was, so the next save fails. OK dismisses
                   ' the message, and the document stays modified.
                   File.Delete(Saved("report.rtf"))
                   Directory.CreateDirectory(Saved("report.rtf"))
                   main.TextControl.SelectedText = " third"
                   Ui.Press("", "OK")
                   main.Button03.PerformClick()
                   Assert.True(AppState.DocIsModified)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsTakesTheFormatFromTheFilterIndex()
        ' These are the expected types for filter indexes 1 to 7; entries 6 and 7 both give HTML.
        Dim expected() As StreamType = {StreamType.RichTextFormat, StreamType.WordprocessingML, StreamType.InternalUnicodeFormat,
                                        StreamType.MSWord, StreamType.PlainText, StreamType.HTMLFormat, StreamType.HTMLFormat}
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   main.SaveFileDialog.Filter = "1|*.1|2|*.2|3|*.3|4|*.4|5|*.5|6|*.6|7|*.7"
                   For index As Integer = 1 To 7
                       ' SelectAll followed by SelectedText replaces the whole text on each round,
                       ' so every file gets exactly "a < b".
                       main.TextControl.SelectAll()
                       main.TextControl.SelectedText = "a < b"
                       Dim file As String = Saved("format." & index)
                       Ui.ChooseFile("Save As", file, index)
                       ' Indexes 2 and 4 show a message, write no file and leave the document
                       ' modified, yet their type is still recorded.
                       If index = 2 OrElse index = 4 Then Ui.Press("", "OK")
                       main.MenuItem05.PerformClick()
                       Assert.Equal(expected(index - 1), AppState.ActiveType)
                       Assert.Equal(index <> 2 AndAlso index <> 4, IO.File.Exists(file))
                       Assert.Equal(index = 2 OrElse index = 4, AppState.DocIsModified)
                   Next
                   ' The index 3 output starts like RTF. Plain text keeps "<" as it is, while HTML
                   ' escapes it inside a paragraph.
                   Assert.StartsWith("{\rtf", File.ReadAllText(Saved("format.3")))
                   Assert.Equal("a < b", File.ReadAllText(Saved("format.5")))
                   Assert.Contains("<p>a &lt; b</p>", File.ReadAllText(Saved("format.7")))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintMakesAPdfAndPreviewShowsThePage()
        Dim pdfs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
        ' These are the PDFs in Documents\PDF before printing. The test needs more than one new
        ' file after two prints: the first of an empty document, the second with text.
        Dim before As Integer = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs, "*.pdf").Length, 0)
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   main.MenuItem06.PerformClick()
                   main.TextControl.Text = "Printed page"
                   main.MenuItem06.PerformClick()
                   Dim shown As PrintPreviewControl = Nothing
                   ' The preview form is caught when shown. Its preview control is kept and the
                   ' form is closed, so the click can return.
                   Ui.WhenShown("", Sub(f)
                                                    shown = Ui.Find(Of PrintPreviewControl)(f, Function(c) True)
                                                    f.Close()
                                                End Sub)
                   main.MenuItem07.PerformClick()
                   Assert.Equal("", shown.Document.DocumentName)
               End Sub)
        ' New PDFs may appear after Ui.Run returns, so the folder is polled every 200 ms for up to
        ' 30 seconds.
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Do Until Directory.Exists(pdfs) AndAlso Directory.GetFiles(pdfs, "*.pdf").Length > before + 1 OrElse Date.Now > deadline
            Threading.Thread.Sleep(200)
        Loop
        Assert.True(Directory.GetFiles(pdfs, "*.pdf").Length > before + 1)
    End Sub

    <Fact>
    Public Sub ClosingWithChangesAsksAndExitLeavesWhenAnswered()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   main.TextControl.SelectedText = "unsaved"
                   ' Cancel on the save prompt stops the close. Yes goes through Save As, writes
                   ' the file and lets the form close and be disposed.
                   Ui.Press("Save Document", "Cancel")
                   main.Close()
                   Assert.True(main.Visible)
                   Ui.Press("Save Document", "Yes")
                   Ui.ChooseFile("Save As", Saved("closing.txt"))
                   main.Close()
                   Assert.True(main.IsDisposed)
                   Assert.True(File.Exists(Saved("closing.txt")))
                   ' Setting the My.Forms default Form1 to Nothing clears the disposed instance,
                   ' so the next access creates a new one. The same reset at the end leaves a
                   ' fresh form for later tests.
                   Global.AbleWordApp.My.MyProject.Forms.Form1 = Nothing
                   main = Ui.OpenForm1()
                   main.TextControl.SelectedText = "more"
                   Ui.Press("Save Document", "No")
                   ' No at the prompt lets MenuItem08 close the form without saving.
                   main.MenuItem08.PerformClick()
                   Assert.True(main.IsDisposed)
                   Global.AbleWordApp.My.MyProject.Forms.Form1 = Nothing
               End Sub)
    End Sub

End Class
