''' <summary>
''' Checks that the Format commands open their dialogs and apply the answers to the selection or to
''' the selected object. The first test underlines, centers, sets tabs at 40 and 80, adds a bullet
''' and applies "Heading 1", which makes the text bold and larger than the base font. The second
''' test clicks the image, frame and table commands while none exists, answering each message with
''' OK, then inserts each object and resizes it. The third test records the tab each page setup
''' command opens, expecting 0, 1, 2, 3 and 0, then applies the page, margin, column and border
''' values.
''' </summary>
Public Class FormatTests

    <Fact>
    Public Sub FormatDialogsChangeTheSelection()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim editor As TXTextControl.TextControl = main.TextControl
                   editor.SelectedText = "Title"
                   editor.SelectAll()
                   Ui.WhenShown("Font", Sub(f)
                                            Ui.Find(Of CheckBox)(f, Function(c) c.Text = "Underlined").Checked = True
                                            Ui.Find(Of Button)(f, Function(b) b.Text = "OK").PerformClick()
                                        End Sub)
                   main.ClickMenuItem33.PerformClick()
                   Assert.True(editor.SelectionFont.Underline)
                   Ui.Answer("Paragraph", "Center")
                   main.ClickMenuItem34.PerformClick()
                   Assert.Equal(HorizontalAlignment.Center, editor.SelectionAlignment)
                   Ui.Answer("Tabs", "40 80")
                   main.ClickMenuItem36.PerformClick()
                   Assert.Equal(New Integer() {40, 80}, editor.SelectionTabs)
                   Ui.Answer("Bullets and Numbering", "Yes")
                   main.ClickMenuItem35.PerformClick()
                   Assert.True(editor.SelectionBullet)
                   Ui.Answer("Styles", "Heading 1")
                   main.ClickMenuItem39.PerformClick()
                   Assert.True(editor.SelectionFont.Bold)
                   Assert.True(editor.SelectionFont.Size > editor.Font.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub ImageFrameAndTableDialogsNeedTheirPartAndResizeIt()
        Dim picture As String = Path.Combine(Ui.Folder, "box.png")
        Using bitmap As New Drawing.Bitmap(4, 4)
            bitmap.Save(picture, Drawing.Imaging.ImageFormat.Png)
        End Using
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim editor As TXTextControl.TextControl = main.TextControl
                   For Each item As ToolStripMenuItem In {main.ClickMenuItem37, main.ClickMenuItem38, main.ClickMenuItem44}
                       Ui.Press("", "OK")
                       item.PerformClick()
                   Next
                   main.MenuItemEleven.PerformClick()
                   Ui.ChooseFile("Open", picture)
                   main.ClickMenuItem04.PerformClick()
                   Ui.Answer("Image", "10", "20")
                   main.ClickMenuItem37.PerformClick()
                   Assert.Equal(New Drawing.Size(10, 20), editor.Images.GetItem().Size)
                   main.ClickMenuItem05.PerformClick()
                   Ui.Answer("Text Frame", "500", "600")
                   main.ClickMenuItem38.PerformClick()
                   Assert.Equal(New Drawing.Size(500, 600), editor.TextFrames.GetItem().Size)
                   Ui.Answer("Insert Table", "2", "2")
                   main.MenuItem30.PerformClick()
                   Ui.Answer("Table", "120")
                   main.ClickMenuItem44.PerformClick()
                   Assert.Equal(120, editor.Tables.GetItem().Width)
                   Ui.Answer("Table", "90")
                   main.MenuItemEleven.PerformClick()
                   Assert.Equal(90, editor.Tables.GetItem().Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub PageSetupCommandsOpenTheirPageOfTheSectionDialog()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim pages As New List(Of Integer)
                   For Each item As ToolStripItem In {main.ClickMenuItem12, main.ClickMenuItem22, main.ClickMenuItem40, main.ClickMenuItem43, main.Button26}
                       Ui.WhenShown("Section", Sub(f)
                                                   pages.Add(Ui.Find(Of TabControl)(f, Function(t) True).SelectedIndex)
                                                   f.Close()
                                               End Sub)
                       item.PerformClick()
                   Next
                   Assert.Equal(New Integer() {0, 1, 2, 3, 0}, pages.ToArray())
                   Ui.Answer("Section", "200", "280", "30", Nothing, Nothing, Nothing, "2", "1")
                   main.ClickMenuItem12.PerformClick()
                   Dim section As TXTextControl.Section = main.TextControl.Sections.GetItem()
                   Assert.Equal(200.0F, main.TextControl.PageSize.Width)
                   Assert.Equal(280.0F, main.TextControl.PageSize.Height)
                   Assert.Equal(30.0F, section.PageMargins.Left)
                   Assert.Equal(2, section.Columns)
                   Assert.Equal(1, section.BorderWidth)
               End Sub)
    End Sub

End Class
