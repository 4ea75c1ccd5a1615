''' <summary>
''' Runs the editor's edit commands from their menu items and toolbar buttons and checks the text
''' after each one. In the first test each step works on the text left by the one before. Cutting
''' "two " from "one two three" gives "one three", and pasting at 0 gives "two one three". Copying
''' "two" and pasting at the end gives "two one threetwo". In the second test the caret starts at 1
''' in "cat and cat and cat". Find therefore skips the match at 0 and selects the one at 8, the next
''' find selects 16, and Replace changes all three.
''' </summary>
Public Class EditTests

    <Fact>
    Public Sub CutPasteUndoRedoSelectAllAndDeleteWorkOnTheSelection()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim editor As TXTextControl.TextControl = main.TextControl
                   editor.SelectedText = "one two three"
                   editor.Select(4, 4)
                   main.CutToolStripMenuItem.PerformClick()
                   Assert.Equal("one three", editor.Text)
                   editor.Select(0, 0)
                   main.MenuItem14.PerformClick()
                   Assert.Equal("two one three", editor.Text)
                   main.MenuItem10.PerformClick()
                   Assert.Equal("one three", editor.Text)
                   main.MenuItem11.PerformClick()
                   Assert.Equal("two one three", editor.Text)
                   editor.Select(0, 3)
                   main.Button05.PerformClick()
                   editor.Select(editor.TextLength, 0)
                   main.Button06.PerformClick()
                   Assert.Equal("two one threetwo", editor.Text)
                   editor.Select(3, 4)
                   main.Button04.PerformClick()
                   main.Button16.PerformClick()
                   main.Button14.PerformClick()
                   Assert.Equal("two threetwo", editor.Text)
                   editor.Select(0, 4)
                   main.DeleteToolStripMenuItem.PerformClick()
                   Assert.Equal("threetwo", editor.Text)
                   main.ClickMenuItem17.PerformClick()
                   Assert.Equal(editor.TextLength, editor.SelectionLength)
               End Sub)
    End Sub

    <Fact>
    Public Sub FindSelectsTheNextMatchAndReplaceChangesEveryMatch()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim editor As TXTextControl.TextControl = main.TextControl
                   editor.SelectedText = "cat and cat and cat"
                   editor.Select(1, 0)
                   Ui.Answer("Find", "cat")
                   main.MenuItem21.PerformClick()
                   Assert.Equal(8, editor.SelectionStart)
                   Ui.Answer("Find", "cat")
                   main.Button41.PerformClick()
                   Assert.Equal(16, editor.SelectionStart)
                   Ui.Answer("Replace", "cat", "dog")
                   main.MenuItem23.PerformClick()
                   Assert.Equal("dog and dog and dog", editor.Text)
               End Sub)
    End Sub

End Class
