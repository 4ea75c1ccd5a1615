' Runs the editor form's document commands: startup setup, the new, open and save flows, and the
' menu and toolbar handlers that forward to the text control. Form-level state ties them together.
' Opening sets ActiveFile, ActiveExt, ActiveType and DocName from the chosen path, saving reads
' them back, and the text control's Changed event sets DocIsModified. ResetDocument, OpenDoc,
' OpenDocSub, SaveQuick and SaveAs call one another, so a new or open command first offers to save
' unsaved work. Startup loads settings and the spell-check dictionary before it opens any file
' passed on the command line.
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit
Imports TXTextControl
Imports TXTextControl.Proofing
Imports System.ComponentModel
Imports TXSpell
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' These menu, timer and worker fields are declared WithEvents, so methods in this class can
    ''' attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents columnMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cellMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tableSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mergeCellsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents splitCellsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents splitTableMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aboveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents belowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tableSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents gridLinesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tableSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents propertiesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spellCheckOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timer2 As System.Windows.Forms.Timer
    Friend WithEvents backgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents timer3 As System.Windows.Forms.Timer
    Friend WithEvents downloadDictionariesMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Runs once when the form loads. The order matters: UserAppData must be set before
    ''' SetUpSpellChecker builds the dictionary path from it. Settings must be loaded and applied
    ''' before radMax is read. The command-line file is opened last, so it replaces the untitled
    ''' defaults set here.
    ''' </summary>
    Private Sub InitializeEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The run counter goes up on every load, and it persists only if the settings are saved
        ' elsewhere.
        My.Settings.RunCnt = My.Settings.RunCnt + 1
        UserAppData = FileIO.SpecialDirectories.CurrentUserApplicationData
        ' The unit is set before the page size, so 210 and 297 are read as millimetres.
        GetTextControl.PageUnit = MeasuringUnit.Millimeter
        GetTextControl.PageSize.Width = 210
        GetTextControl.PageSize.Height = 297
        ' These four assignments match the defaults that ResetDocument and the unknown-extension
        ' branch of OpenDocSub restore. SaveQuick detects an untitled document by comparing
        ' DocName with this same resource string.
        ActiveFile = ResourceStrings.GetString(111250129)
        DocName = ResourceStrings.GetString(111250116)
        ActiveExt = ResourceStrings.GetString(111250163)
        Me.Text = ResourceStrings.GetString(111250158) & DocName & ActiveExt
        ActiveType = StreamType.RichTextFormat
        DocIsModified = False
        SaveFileDialog.Filter = ResourceStrings.GetString(111250064)

        GetTextControl.DisplayColors.DarkShadowColor = System.Drawing.ColorTranslator.FromHtml(ResourceStrings.GetString(111249882))
        GetTextControl.DisplayColors.LightShadowColor = System.Drawing.ColorTranslator.FromHtml(ResourceStrings.GetString(111249864))
        GetTextControl.DisplayColors.DesktopColor = System.Drawing.ColorTranslator.FromHtml(ResourceStrings.GetString(111249864))
        SetUpSpellChecker()
        frmSettings.LoadSettings()
        frmSettings.ApplySettings()
        If frmSettings.radMax.Checked Then
            Me.WindowState = FormWindowState.Maximized
        End If
        Try
            ' Index 0 of the argument array is the program path, so index 1 is the first user
            ' argument. With no argument the index is out of range, and the catch turns that into
            ' an empty string.
            FileToOpen = System.Environment.GetCommandLineArgs()(1)
        Catch ex As Exception
            FileToOpen = String.Empty

        End Try
        ' In VB string comparison vbNullString equals an empty string, so an empty or all-blank
        ' argument skips opening.
        If Trim(FileToOpen) <> vbNullString Then
            OpenDocSub()
        End If

    End Sub
    ''' <summary>
    ''' Registers the personal dictionary from the user's application-data folder with the spell
    ''' checker. It creates and saves the dictionary file on first run, so later runs take the first
    ''' branch.
    ''' </summary>
    Private Sub SetUpSpellChecker()

        UserDictionaryName = UserAppData & ResourceStrings.GetString(111249862)
        SpellChecker.Create()
        If (File.Exists(UserDictionaryName)) Then

            PersonalDictionary = New UserDictionary(UserDictionaryName)
            SpellChecker.Dictionaries.Add(PersonalDictionary)
            PersonalDictionary.Name = ResourceStrings.GetString(111249897)
            PersonalDictionary.IsSpellCheckingEnabled = True

        Else

            PersonalDictionary = New UserDictionary()
            ' An empty dictionary is saved first so the file exists. It is saved again after the
            ' seed word is added, so the file holds that word.
            PersonalDictionary.Save(UserDictionaryName)
            SpellChecker.Dictionaries.Add(PersonalDictionary)
            PersonalDictionary.Name = ResourceStrings.GetString(111249897)
            PersonalDictionary.IsSpellCheckingEnabled = True
            PersonalDictionary.AddWord(ResourceStrings.GetString(111249954))
            PersonalDictionary.Save(UserDictionaryName)

        End If
    End Sub
    Private Sub OnNewDocumentClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem02.Click
        ResetDocument()
    End Sub

    ''' <summary>
    ''' Clears the editor back to the untitled defaults. If there are unsaved changes, the user is
    ''' asked first. Yes saves and returns without clearing, and Cancel returns at once. OpenDoc
    ''' relies on DocIsModified afterwards to tell whether it may go on: after Yes with a successful
    ''' save the flag is False, so opening goes ahead.
    ''' </summary>
    Private Sub ResetDocument()
        If DocIsModified = True Then

            Dim result As Object = MessageBox.Show(ResourceStrings.GetString(111249823) & DocName, ResourceStrings.GetString(111249845), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
            ' The result is held as Object, so these comparisons with DialogResult are resolved at
            ' run time.
            If result = DialogResult.Yes Then
                SaveQuick()
                Exit Sub
            ElseIf result = DialogResult.Cancel Then
                Exit Sub
            End If

        End If

        GetTextControl.ResetContents()
        ActiveFile = ResourceStrings.GetString(111250129)
        DocName = ResourceStrings.GetString(111250116)
        ActiveExt = ResourceStrings.GetString(111250163)
        Me.Text = ResourceStrings.GetString(111250158) & DocName & ActiveExt
        ActiveType = StreamType.RichTextFormat
        DocIsModified = False

    End Sub
    ''' <summary>
    ''' Unlike ResetDocument, this offers only Yes or No. There is no way to cancel, and the caller
    ''' carries on whatever the user answers.
    ''' </summary>
    Private Sub PromptSaveChanges()
        If DocIsModified = True Then

            Dim result As Integer = MessageBox.Show(ResourceStrings.GetString(111249823) & DocName, ResourceStrings.GetString(111249845), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If result = DialogResult.Yes Then
                SaveQuick()
            End If


        End If


    End Sub



    Private Sub OnEmptyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem08.Click
        Application.Exit()
    End Sub
    Private Sub OnBlankMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub OnHelpWebsiteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        System.Diagnostics.Process.Start(ResourceStrings.GetString(111249496))

    End Sub

    Private Sub OnPrintClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem06.Click
        GetTextControl.Print(DocName)
    End Sub
    Private Sub OnQuickPrintClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        GetTextControl.Print(DocName)
    End Sub


    Private Sub OnInsertImageClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickMenuItem04.Click
        GetTextControl.Images.Add()

    End Sub

    Private Sub OnWebsiteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemThirteen.Click
        System.Diagnostics.Process.Start(ResourceStrings.GetString(111249522))

    End Sub


    Private Sub OnSettingsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemTwelve.Click
        frmSettings.Show()
    End Sub

    Private Sub OnCutClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button04.Click
        GetTextControl.Cut()
    End Sub

    Private Sub OnCopyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button05.Click
        GetTextControl.Copy()
    End Sub

    Private Sub OnPasteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button06.Click
        GetTextControl.Paste()
    End Sub
    Private Sub OnUndoClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        GetTextControl.Undo()
    End Sub

    Private Sub OnRedoClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        GetTextControl.Redo()
    End Sub
    Private Sub OnPrintPreviewClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem07.Click
        GetTextControl.PrintPreview(DocName)

    End Sub
    Private Sub OnFindClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        GetTextControl.Find()
    End Sub

    Private Sub OnReplaceClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        GetTextControl.Replace()
    End Sub
    Private Sub OnUndoMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        GetTextControl.Undo()
    End Sub

    Private Sub OnRedoMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        GetTextControl.Redo()
    End Sub


    Private Sub OnCutMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        GetTextControl.Cut()
    End Sub

    Private Sub OnPasteMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        GetTextControl.Paste()
    End Sub

    Private Sub OnCopyMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        GetTextControl.Copy()
    End Sub

    Private Sub OnSelectAllClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickMenuItem17.Click
        GetTextControl.SelectAll()
    End Sub

    Private Sub OnBlankEditClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub OnClearClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        GetTextControl.Clear()
    End Sub

    Private Sub OnAboutClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        FormAbout.ShowDialog()
    End Sub

    Private Sub OnSupportClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        System.Diagnostics.Process.Start(ResourceStrings.GetString(111249522))
    End Sub

    Private Sub OnSaveAsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem05.Click
        SaveAs()
    End Sub

    Private Sub OnSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem04.Click
        SaveQuick()
    End Sub

    ''' <summary>
    ''' Checking is switched on only while the dialog is open. The document is then marked modified
    ''' whether or not the dialog changed anything, so a later new or open will prompt to save.
    ''' </summary>
    Private Sub OnSpellCheckClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        GetTextControl.IsSpellCheckingEnabled = True
        SpellChecker.SpellCheckDialog.Show(GetTextControl)
        GetTextControl.IsSpellCheckingEnabled = False
        DocIsModified = True
    End Sub
    Private Sub OnSpellCheckMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickMenuItem07.Click
        GetTextControl.IsSpellCheckingEnabled = True
        SpellChecker.SpellCheckDialog.Show(GetTextControl)
        GetTextControl.IsSpellCheckingEnabled = False
        DocIsModified = True
    End Sub

    Private Sub OnOpenClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem03.Click
        OpenDoc()
    End Sub

    ''' <summary>
    ''' Saves in place to ActiveFile with ActiveType. A document whose DocName equals the untitled
    ''' default goes through SaveAs instead. A file whose base name happens to match that default is
    ''' sent there too.
    ''' </summary>
    Public Sub SaveQuick()

        If DocName = ResourceStrings.GetString(111250116) Then
            SaveAs()
            Exit Sub
        End If
        Try
            ' On failure the error is shown and DocIsModified stays True. This lets
            ' ResetDocument's caller see that the save did not happen.
            GetTextControl.Save(ActiveFile, ActiveType, SaveSettings)
            DocIsModified = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourceStrings.GetString(111249418), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' ResetDocument runs first so unsaved changes are offered for saving before the dialog
    ''' appears. Changes still unsaved after it (Cancel, or a failed save) stop the open.
    ''' </summary>
    Public Sub OpenDoc()
        ResetDocument()
        If DocIsModified Then Exit Sub
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FileToOpen = OpenFileDialog.FileName
            ' formControl is shown only while OpenDocSub loads the file and is hidden afterwards.
            ' An exception escaping OpenDocSub would leave it showing, but OpenDocSub catches its
            ' own load errors.
            formControl.Show()

            OpenDocSub()


            formControl.Hide()
        Else
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Loads FileToOpen and picks the stream type from its extension. The path, name and title are
    ''' set before loading, and DocIsModified is cleared, so the new file starts unmodified.
    ''' Example: a path whose upper-cased extension equals resource 111249455 is loaded as
    ''' WordprocessingML, and ActiveType is set to match, so SaveQuick writes the same format back.
    ''' </summary>
    Public Sub OpenDocSub()

        ' The extension is upper-cased and includes its leading dot. Each resource string below is
        ' compared with this form, and a path with no extension gives an empty string, which
        ' reaches the unsupported-extension branch.
        Dim eXT As String = UCase(Path.GetExtension(FileToOpen))

        ActiveFile = FileToOpen
        ActiveExt = eXT
        DocName = Path.GetFileNameWithoutExtension(FileToOpen)
        Me.Text = ResourceStrings.GetString(111250158) & ActiveFile

        DocIsModified = False
        Try

            If eXT = ResourceStrings.GetString(111249465) Then
                GetTextControl.Load(FileToOpen, StreamType.InternalUnicodeFormat)
                ActiveType = StreamType.InternalUnicodeFormat
            Else
                If eXT = ResourceStrings.GetString(111249460) Then
                    GetTextControl.Load(FileToOpen, StreamType.RichTextFormat)
                    ActiveType = StreamType.RichTextFormat
                Else


                    If eXT = ResourceStrings.GetString(111249455) Then
                        GetTextControl.Load(FileToOpen, StreamType.WordprocessingML)
                        ActiveType = StreamType.WordprocessingML
                    Else
                        If eXT = ResourceStrings.GetString(111249627) Then
                            GetTextControl.Load(FileToOpen, StreamType.PlainAnsiText)
                            ActiveType = StreamType.PlainAnsiText
                        Else
                            If eXT = ResourceStrings.GetString(111249622) Then
                                GetTextControl.Load(FileToOpen, StreamType.MSWord)
                                ActiveType = StreamType.MSWord
                            Else
                                If eXT = ResourceStrings.GetString(111249601) Then
                                    GetTextControl.Load(FileToOpen, StreamType.HTMLFormat)
                                    ActiveType = StreamType.HTMLFormat
                                Else
                                    ' Two different extensions both load as HTMLFormat, and SaveAs
                                    ' maps both to filter entries that save as HTML.
                                    If eXT = ResourceStrings.GetString(111249660) Then
                                        GetTextControl.Load(FileToOpen, StreamType.HTMLFormat)
                                        ActiveType = StreamType.HTMLFormat

                                    Else
                                        ' For an extension that is not recognised, only the name,
                                        ' path, title and type go back to the untitled defaults.
                                        ' The editor's contents are not cleared here.
                                        MessageBox.Show(eXT & ResourceStrings.GetString(111249640))

                                        ActiveFile = ResourceStrings.GetString(111250129)
                                        DocName = ResourceStrings.GetString(111250116)
                                        ActiveExt = ResourceStrings.GetString(111250163)
                                        Me.Text = ResourceStrings.GetString(111250158) & DocName & ActiveExt
                                        ActiveType = StreamType.RichTextFormat
                                        DocIsModified = False
                                    End If
                                End If
                            End If
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            ' A load error is shown, then the untitled defaults come back, so a quick save cannot
            ' write over the file that failed to load.
            MessageBox.Show(ex.Message)
            ' DocIsModified was cleared before the load. So this reset usually clears straight
            ' away, unless a Changed event during the partial load set the flag again and triggers
            ' the save prompt.
            ResetDocument()

        End Try

    End Sub
    ''' <summary>
    ''' Preselects the filter entry that matches the current extension, then takes the stream type
    ''' from the filter entry the user leaves selected, not from the extension typed. The index
    ''' numbers 1 to 7 must follow the order of the entries in the filter string set at startup. If
    ''' no extension matches, FilterIndex keeps whatever value it last had.
    ''' </summary>
    Public Sub SaveAs()
        If UCase(ActiveExt) = ResourceStrings.GetString(111249460) Then
            SaveFileDialog.FilterIndex = 1

        End If


        If UCase(ActiveExt) = ResourceStrings.GetString(111249455) Then
            SaveFileDialog.FilterIndex = 2

        End If

        If UCase(ActiveExt) = ResourceStrings.GetString(111249465) Then
            SaveFileDialog.FilterIndex = 3
        End If


        If UCase(ActiveExt) = ResourceStrings.GetString(111249622) Then
            SaveFileDialog.FilterIndex = 4
        End If

        If UCase(ActiveExt) = ResourceStrings.GetString(111249627) Then
            SaveFileDialog.FilterIndex = 5
        End If

        If UCase(ActiveExt) = ResourceStrings.GetString(111249660) Then
            SaveFileDialog.FilterIndex = 6

        End If
        If UCase(ActiveExt) = ResourceStrings.GetString(111249601) Then
            SaveFileDialog.FilterIndex = 7

        End If
        ' The current path is the suggested name, so for an untitled document the default name is
        ' offered.
        SaveFileDialog.FileName = ActiveFile
        If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ActiveFile = SaveFileDialog.FileName

            ' ActiveExt is stored upper-cased, the same form OpenDocSub uses, so the next SaveAs
            ' matches its filter index again.
            ActiveExt = UCase(Path.GetExtension(SaveFileDialog.FileName))

            DocName = Path.GetFileNameWithoutExtension(SaveFileDialog.FileName)
            Me.Text = ResourceStrings.GetString(111250158) & ActiveFile


            If SaveFileDialog.FilterIndex = 1 Then
                ActiveType = StreamType.RichTextFormat

            End If
            If SaveFileDialog.FilterIndex = 2 Then
                ActiveType = StreamType.WordprocessingML

            End If
            If SaveFileDialog.FilterIndex = 3 Then
                ActiveType = StreamType.InternalUnicodeFormat

            End If
            If SaveFileDialog.FilterIndex = 4 Then
                ActiveType = StreamType.MSWord

            End If
            ' This entry saves as PlainText, while OpenDocSub loads the same extension as
            ' PlainAnsiText. A file opened and then saved through Save As can therefore change
            ' text encoding.
            If SaveFileDialog.FilterIndex = 5 Then
                ActiveType = StreamType.PlainText

            End If
            If SaveFileDialog.FilterIndex = 6 Then
                ActiveType = StreamType.HTMLFormat

            End If
            If SaveFileDialog.FilterIndex = 7 Then
                ActiveType = StreamType.HTMLFormat

            End If
            Try

                GetTextControl.Save(ActiveFile, ActiveType, SaveSettings)
                DocIsModified = False
            Catch ex As Exception
                ' A failed save is reported but not rethrown. The new file name and title stay as
                ' set above, and the modified mark stays as it was.
                MessageBox.Show(ex.Message, ResourceStrings.GetString(111249418), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub
    Private Sub OnStatisticsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' The statistics form is created fresh each time and disposed after its modal display. A
        ' form shown with ShowDialog is not disposed when it closes.
        Dim stats As New frmStatistics()
        stats.Init(GetTextControl)
        stats.ShowDialog()
        stats.Dispose()
    End Sub

    ''' <summary>
    ''' Every change raised by the text control, including programmatic ones, marks the document
    ''' dirty. This flag drives the prompts in ResetDocument and PromptSaveChanges.
    ''' </summary>
    Private Sub OnDocumentModified(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextControl.Changed
        DocIsModified = True
    End Sub

    Private Sub OnInsertTableClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem30.Click
        GetTextControl.Tables.Add()
    End Sub

    Private Sub OnWindowActivated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub


    Private Sub OnFocusEditorTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FocusTimer.Tick

        GetTextControl.Focus()
        ' After this handler runs, FocusTimer stays off until something else enables it.
        FocusTimer.Enabled = False
    End Sub

    Private Sub OnPrintPreviewToolClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button08.Click
        GetTextControl.PrintPreview(DocName)
    End Sub

    Private Sub OnSectionFormatClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickMenuItem12.Click
        GetTextControl.SectionFormatDialog(0)
    End Sub

    Private Sub OnNewToolClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button01.Click
        ResetDocument()
    End Sub

	Private Sub OnOpenToolClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button02.Click
		OpenDoc()
	End Sub

	Private Sub OnNormalViewClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
		GetTextControl.ViewMode = ViewMode.Normal

	End Sub

	Private Sub OnPageViewClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
		GetTextControl.ViewMode = ViewMode.PageView

	End Sub


    ''' <summary>
    ''' Opens an existing footer for editing if the current section has one, otherwise an existing
    ''' header. If it has neither, a header is added and the activation style is set so headers and
    ''' footers can also be entered by clicking their area. Errors from the section or header calls
    ''' are shown with the product name rather than raised.
    ''' </summary>
    Private Sub OnHeaderFooterClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem27.Click

        Try
            ' Sections.GetItem is called with no arguments here, and the header or footer lookup
            ' below uses the section it returns.
            Dim sect As TXTextControl.Section = GetTextControl.Sections.GetItem

            Dim hf As HeaderFooter = Nothing
            If sect.HeadersAndFooters.GetItem _
                 (HeaderFooterType.Footer) IsNot Nothing Then
                hf = sect.HeadersAndFooters.GetItem _
                    (HeaderFooterType.Footer)
            Else
                If sect.HeadersAndFooters.GetItem(HeaderFooterType.Header) IsNot Nothing Then
                    hf = sect.HeadersAndFooters.GetItem _
                        (HeaderFooterType.Header)
                Else
                    sect.HeadersAndFooters.Add _
                        (HeaderFooterType.Header)
                    GetTextControl.HeaderFooterActivationStyle = HeaderFooterActivationStyle.AutoClickSpaceArea
                    hf = sect.HeadersAndFooters.GetItem _
                        (HeaderFooterType.Header)
                End If
            End If
            ' hf is set on every branch above, so Activate always has a target unless GetItem
            ' returns Nothing right after Add. That case would throw and end in the catch below.
            hf.Activate()


        Catch ex As Exception
            MessageBox.Show(ex.Message, ProductName)
        End Try

    End Sub


    Private Sub OnInsertImageToolClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim newImage As New TXTextControl.Image
        ' A new Image object is added at the left, with -1 as the position argument, using
        ' AboveTheText insertion mode. The toolbar button uses this overload, while the menu item
        ' calls Images.Add with no arguments.
        GetTextControl.Images.Add(newImage, _
             TXTextControl.HorizontalAlignment.Left, _
             -1, TXTextControl.ImageInsertionMode.AboveTheText)

    End Sub

    Private Sub OnBlankToolClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnInsertTextFrameClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickMenuItem05.Click
        Try
            Dim f As TextFrame = GetTextControl.TextFrames.GetItem()
            ' The new frame is square, with both sides 2268 in the text control's size units. It
            ' is inserted at the left using DisplaceText mode.
            Dim s As Size = New Size(2268, 2268)
            Dim newFrame As TextFrame = New TextFrame(s)
            GetTextControl.TextFrames.Add(newFrame, _
                TXTextControl.HorizontalAlignment.Left, _
                -1, TXTextControl.TextFrameInsertionMode.DisplaceText)
        Catch ex As Exception
            MessageBox.Show(ex.Message, ProductName)
        End Try
    End Sub
    Private Sub OnInsertTextClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        ' Assigning Selection.Text replaces any selected text, or inserts at the caret when
        ' nothing is selected.
        GetTextControl.Selection.Text = ResourceStrings.GetString(111249548)

    End Sub

    Private Sub OnInsertDateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickMenuItem03.Click

        ' The date uses the current culture's long date format at the moment of the click. It is
        ' plain text and does not update later.
        GetTextControl.Selection.Text = DateTime.Now.ToLongDateString()

    End Sub

    Private Sub OnInsertHeaderClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickMenuItem24.Click
        ' The header type is passed on, so AddPageNumberField works on the header rather than the
        ' footer.
        AddPageNumberField(HeaderFooterType.Header)
    End Sub



End Class
