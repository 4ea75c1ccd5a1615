' Runs the main form's commands for page-number headers and footers, tables, text frames and
' formatting dialogs, all on the editor returned by GetTextControl, along with the close prompt
' and a background update check. Page numbers go through AddPageNumberField, which asks HasHeader
' or HasFooter before it creates a header or footer. It then chooses the first-page kind when the
' caret is on page 1. The update path runs in a fixed order: a click, a menu item or
' UpdateCheckTimer starts UpdateWorker, CheckForUpdate sets My.Settings.UpdateAvailable on the
' worker thread, and OnUpdateCheckCompleted reads that setting to show the download button.
Imports System.Net
Imports TXTextControl

Imports System.IO

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Adds one page number field to a header or footer of the section at the caret, creating that
    ''' header or footer first when none of either kind exists. It returns without change if the
    ''' target already holds a page number field, so repeated clicks never stack fields. Any
    ''' exception is shown as a message box instead of propagating.
    ''' </summary>
    Private Sub AddPageNumberField(ByVal e As HeaderFooterType)
        Dim headerFooter As HeaderFooter = Nothing
        Try
            ' section is declared As Object, so every member call on it below is late-bound and
            ' resolved only at run time.
            Dim section As Object = GetTextControl().Sections.GetItem()
            If section Is Nothing Then Return
            Select Case e
                Case HeaderFooterType.Header
                    ' HasHeader is true when either a normal or a first-page header exists. A
                    ' document with only a first-page header therefore gets no normal header here,
                    ' and on page 2 GetItem(Header) returns Nothing, so the method exits at the
                    ' check below.
                    If HasHeader() = False Then
                        section.HeadersAndFooters.Add(e)
                    End If
                    ' When the caret is on the first page and a first-page header already exists,
                    ' the field goes into the first-page header instead of the normal one.
                    If GetTextControl().InputPosition.Page = 1 Then
                        If section.HeadersAndFooters.GetItem(HeaderFooterType.FirstHeader) Is Nothing Then
                        Else
                            e = HeaderFooterType.FirstHeader
                        End If
                    End If
                    ' e now names either the normal or the first-page kind, and GetItem can still
                    ' return Nothing for it.
                    headerFooter = section.HeadersAndFooters.GetItem(e)
                ' Mirrors the header case for footers: on page 1, with a first-page footer
                ' present, FirstFooter receives the field.
                Case HeaderFooterType.Footer
                    If HasFooter() = False Then
                        section.HeadersAndFooters.Add(e)
                    End If
                    If GetTextControl().InputPosition.Page = 1 Then
                        If section.HeadersAndFooters.GetItem(HeaderFooterType.FirstFooter) Is Nothing Then
                        Else
                            e = HeaderFooterType.FirstFooter
                        End If
                    End If
                    headerFooter = section.HeadersAndFooters.GetItem(e)
            End Select
            ' Reached with Nothing when e was neither Header nor Footer, or when the chosen kind
            ' does not exist in this section.
            If headerFooter Is Nothing Then Return

            ' Allows at most one field per header or footer: a second call for the same target
            ' returns here.
            If headerFooter.PageNumberFields.Count > 0 Then Return

            ' create new page number field
            Dim pageNumberField As PageNumberField = New PageNumberField()

            ' set start number
            pageNumberField.StartNumber = 1

            ' set field properties
            pageNumberField.Editable = False
            pageNumberField.DoubledInputPosition = True
            pageNumberField.ShowActivated = True

            ' add page number field
            headerFooter.PageNumberFields.Add(pageNumberField)
        Catch ex As Exception
            ' Covers failures from any step above, including a missing section or header
            ' collection.
            MessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Removes the page number fields from each header and footer of the current section only,
    ''' undoing AddPageNumberField for every header and footer kind; other sections keep their
    ''' fields.
    ''' </summary>
    Private Sub ClearPageNumberFields()
        Dim section As Section = Nothing
        Try
            section = GetTextControl().Sections.GetItem()

            If section Is Nothing Then Return

            Dim headerFootersEnumerator As HeaderFooterCollection.HeaderFooterEnumerator = section.HeadersAndFooters.GetEnumerator()
            Dim headerFooter As HeaderFooter
            ' Visits every header and footer in the section through its enumerator, so normal and
            ' first-page variants are all cleared in one pass.
            Do While headerFootersEnumerator.MoveNext()
                headerFooter = DirectCast(headerFootersEnumerator.Current, HeaderFooter)
                headerFooter.PageNumberFields.Clear(False)
            Loop

        Catch ex As Exception
            MessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Reports whether the current section has a normal or a first-page header. It returns False
    ''' when there is no editor, and also when any exception occurs during the lookup, because the
    ''' empty Catch falls through to the final Return.
    ''' </summary>
    Private Function HasHeader() As Boolean
        If (GetTextControl() Is Nothing) Then
            Return False
        End If
        Try
            Dim retVal As Integer
            ' Gives 0 only when both kinds are absent, and 1 when either exists. For example, a
            ' section with just a first-page header yields 1, so the function returns True.
            If GetTextControl().Sections.GetItem().HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Header) Is Nothing _
            AndAlso GetTextControl().Sections.GetItem().HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.FirstHeader) Is Nothing Then
                retVal = 0
            Else
                retVal = 1
            End If
            Return retVal <> 0
        Catch
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Footer counterpart of HasHeader, checking the normal and first-page footers.
    ''' </summary>
    Private Function HasFooter() As Boolean
        If (GetTextControl() Is Nothing) Then
            Return False
        End If
        Try
            Dim retVal As Integer
            ' Gives 0 only when both the normal and the first-page footer are missing.
            If GetTextControl().Sections.GetItem().HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Footer) Is Nothing _
            AndAlso GetTextControl().Sections.GetItem().HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.FirstFooter) Is Nothing Then
                retVal = 0
            Else
                retVal = 1
            End If
            Return retVal <> 0
        Catch
        End Try
        Return False
    End Function
    ''' <summary>
    ''' The menu entry always targets the footer, although AddPageNumberField also handles headers.
    ''' </summary>
    Private Sub OnInsertPageNumberClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem23.Click
        AddPageNumberField(HeaderFooterType.Footer)
    End Sub
    Private Sub OnClearPageNumbersClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem25.Click
        ClearPageNumberFields()
    End Sub
    Private Sub OnSaveQuickClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button03.Click
        SaveQuick()
    End Sub
    ''' <summary>
    ''' Asks to save only when AppState.DocIsModified is set. Yes, No and Cancel decide whether the
    ''' close proceeds, as the inner comments explain.
    ''' </summary>
    Private Overloads Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If AppState.DocIsModified = True Then
            Dim r As Object = MessageBox.Show("Would you like to save " + AppState.DocName, "Save Document", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
            ' SaveQuick runs before e.Cancel is read, so the cancel decision depends on the
            ' modified flag that the save leaves behind.
            If r = DialogResult.Yes Then
                SaveQuick()
                ' Choosing Yes saves and closes; a save that failed or was cancelled keeps the
                ' window open. Cancel also keeps it open, and No lets it close unsaved.
                e.Cancel = AppState.DocIsModified
            End If
            If r = DialogResult.Cancel Then
                e.Cancel = True
            End If
        End If
        ' Runs on every close attempt, even one cancelled above, so RunCnt and UpdateAvailable are
        ' written out each time.
        My.Settings.Save()
    End Sub
    Private Sub OnInsertTableToolClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' Makes the same call as OnAddTableClick, so the toolbar button and the menu entry insert
        ' identical tables.
        GetTextControl().Tables.Add()
    End Sub
    Private Sub OnNoOpClick1(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub OnNoOpClick2(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnNoOpClick3(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub OnSectionFormatToolClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' Passes 0 to SectionFormatDialog, while the menu handlers below pass 1, 2 and 3; the
        ' number is forwarded to the library unchanged.
        GetTextControl().SectionFormatDialog(0)
    End Sub
    Private Sub OnFindToolClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button41.Click
        GetTextControl().Find()
    End Sub
    ''' <summary>
    ''' Disposes the statistics form after ShowDialog returns, because closing a form shown modally
    ''' does not dispose it.
    ''' </summary>
    Private Sub OnStatisticsClick2(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As New frmStatistics()
        s.Init(GetTextControl())
        s.ShowDialog()
        s.Dispose()
    End Sub

    Private Sub OnToggleControlCharsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' Flips the display of control characters, so each click reverses the previous state.
        GetTextControl().ControlChars = Not GetTextControl().ControlChars
    End Sub
    Private Sub OnFontClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem33.Click
        GetTextControl().FontDialog()
    End Sub
    Private Sub OnParagraphFormatClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem34.Click
        GetTextControl().ParagraphFormatDialog()
    End Sub
    Private Sub OnTabsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem36.Click
        GetTextControl().TabDialog()
    End Sub
    ''' <summary>
    ''' The Catch turns any exception from the dialog into the image hint, whatever its actual
    ''' cause.
    ''' </summary>
    Private Sub OnImageAttributesClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem37.Click
        Try
            GetTextControl().ImageAttributesDialog()
        Catch ex As Exception
            MessageBox.Show("Must put cursor inside image", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same pattern as the image dialog: any failure is reported as the text-frame hint.
    ''' </summary>
    Private Sub OnTextFrameAttributesClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem38.Click
        Try
            GetTextControl().TextFrameAttributesDialog()
        Catch ex As Exception
            MessageBox.Show("Must put in Text Frame", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub OnSectionFormatSecondClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem40.Click
        GetTextControl().SectionFormatDialog(2)
    End Sub
    Private Sub OnSectionFormatThirdClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem43.Click
        GetTextControl().SectionFormatDialog(3)
    End Sub
    Private Sub OnFormattingStylesClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem39.Click
        GetTextControl().FormattingStylesDialog()
    End Sub
    Private Sub OnFontDialogClick(ByVal sender As Object, ByVal e As System.EventArgs)
        GetTextControl().FontDialog()
    End Sub
    Private Sub OnSectionFormatFirstClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem22.Click
        GetTextControl().SectionFormatDialog(1)
    End Sub
    Private Sub OnListFormatClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem35.Click
        GetTextControl().ListFormatDialog()
    End Sub
    ''' <summary>
    ''' Any exception is reported as the cursor-in-table hint, unlike OnTableFormatDialogClick,
    ''' which shows nothing.
    ''' </summary>
    Private Sub OnTableFormatClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem44.Click
        Try
            GetTextControl().TableFormatDialog()
        Catch ex As Exception
            MessageBox.Show("Cursor must be in table", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub OnAddTableClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem46.Click
        GetTextControl().Tables.Add()
    End Sub

    ''' <summary>
    ''' The table commands from here on share one pattern. Tables.GetItem returns the table at the
    ''' caret, and any exception, such as when the caret is outside a table, is discarded without a
    ''' message, so the command does nothing.
    ''' </summary>
    Private Sub OnAddColumnBeforeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem47.Click

        Try
            ' add empty column before the current one
            GetTextControl().Tables.GetItem.Columns.Add(TableAddPosition.Before)

        Catch ex As Exception

        End Try
    End Sub


    Private Sub OnAddColumnAfterClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem48.Click
        Try
            ' add empty column after the current one
            GetTextControl().Tables.GetItem.Columns.Add(TableAddPosition.After)

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Rows.Add takes a position relative to the caret's row and the value 1, which the library
    ''' receives unchanged.
    ''' </summary>
    Private Sub OnAddRowBeforeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem49.Click
        Try
            ' add new row (above the selected cell)
            GetTextControl().Tables.GetItem.Rows.Add(TableAddPosition.Before, 1)
        Catch ex As Exception
        End Try

    End Sub


    Private Sub OnAddRowAfterClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem50.Click
        Try

            ' add new row (below the selected cell)
            GetTextControl().Tables.GetItem.Rows.Add(TableAddPosition.After, 1)
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Removes the table at the caret through the collection itself rather than through GetItem.
    ''' </summary>
    Private Sub OnDeleteTableClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem52.Click
        Try
            ' delete current table

            GetTextControl().Tables.Remove()

        Catch ex As Exception
        End Try

    End Sub


    Private Sub OnDeleteColumnClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem53.Click
        Try
            ' remove selected column
            GetTextControl().Tables.GetItem.Columns.Remove()

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Makes the same call as OnDeleteRowsClick, so both menu entries act on the same row
    ''' selection.
    ''' </summary>
    Private Sub OnDeleteRowClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem54.Click
        Try

            ' remove selected row
            GetTextControl().Tables.GetItem.Rows.Remove()

        Catch ex As Exception
        End Try

    End Sub


    Private Sub OnNoOpClick4(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnDeleteCellsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem56.Click
        Try
            ' remove selected cells
            GetTextControl().Tables.GetItem.Cells.Remove()

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Identical to OnDeleteRowClick.
    ''' </summary>
    Private Sub OnDeleteRowsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem57.Click
        Try

            ' remove selected row
            GetTextControl().Tables.GetItem.Rows.Remove()

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Identical to OnDeleteColumnClick.
    ''' </summary>
    Private Sub OnDeleteColumnsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem58.Click
        Try
            ' remove selected column
            GetTextControl().Tables.GetItem.Columns.Remove()

        Catch ex As Exception
        End Try

    End Sub


    Private Sub OnSelectTableClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem60.Click
        Try
            ' select table
            GetTextControl().Tables.GetItem.Select()

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Chains two GetItem calls: first the table at the caret, then its column at the caret. A
    ''' failure at either step ends in the silent Catch.
    ''' </summary>
    Private Sub OnSelectColumnClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemTwo.Click
        Try
            ' select selected column
            GetTextControl().Tables.GetItem.Columns.GetItem.Select()

        Catch ex As Exception
        End Try

    End Sub


    Private Sub OnSelectRowClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemThree.Click
        Try
            ' select selected row
            GetTextControl().Tables.GetItem.Rows.GetItem.Select()

        Catch ex As Exception
        End Try

    End Sub


    Private Sub OnSelectCellClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemFour.Click
        Try
            ' select active cell
            GetTextControl().Tables.GetItem.Cells.GetItem.Select()

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Works on the current selection inside the caret's table; with no suitable selection, any
    ''' exception is swallowed.
    ''' </summary>
    Private Sub OnMergeCellsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemFive.Click
        Try

            ' merge selected cells
            GetTextControl().Tables.GetItem.MergeCells()

        Catch ex As Exception
        End Try

    End Sub


    Private Sub OnSplitCellsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemSix.Click
        Try
            ' split merged cells
            GetTextControl().Tables.GetItem.SplitCells()
        Catch ex As Exception
        End Try


    End Sub


    Private Sub OnNoOpClick5(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' TableAddPosition.Before and After choose which side of the caret's row the split falls on,
    ''' for this handler and the next.
    ''' </summary>
    Private Sub OnSplitTableAboveClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemEight.Click
        Try

            ' split table above selected row
            GetTextControl().Tables.GetItem.Split(TableAddPosition.Before)

        Catch ex As Exception

        End Try
    End Sub


    Private Sub OnSplitTableBelowClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemNine.Click
        Try

            ' split table below selected row
            GetTextControl().Tables.GetItem.Split(TableAddPosition.After)

        Catch ex As Exception

        End Try
    End Sub


    Private Sub OnToggleGridLinesClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemTen.Click
        Try

            ' GridLines is set on the Tables collection of the editor, not on the table at the
            ' caret.
            GetTextControl().Tables.GridLines = Not GetTextControl().Tables.GridLines
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens the same dialog as OnTableFormatClick but swallows failures silently.
    ''' </summary>
    Private Sub OnTableFormatDialogClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemEleven.Click
        Try

            GetTextControl().TableFormatDialog()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Inserts a new fixed-size text frame at the caret, shifting the surrounding text. Any
    ''' exception is shown as its message.
    ''' </summary>
    Private Sub OnInsertTextFrameToolClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try

            ' add new textframe
            Dim textframe As TextFrame = GetTextControl().TextFrames.GetItem()

            ' The frame read from GetItem just above is replaced here, so the frame at the caret
            ' plays no part in the insertion.
            Dim size As New Size(2268, 2268)
            textframe = New TextFrame(size)
            ' Places the frame left-aligned with the DisplaceText mode; the -1 argument is
            ' forwarded to the library as written.
            GetTextControl().TextFrames.Add(textframe, TXTextControl.HorizontalAlignment.Left, -1, TextFrameInsertionMode.DisplaceText)
        Catch ex As Exception
            MessageBox.Show(ex.Message, ProductName)
        End Try
    End Sub


    Private Sub OnAboutToolClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button07.Click
        FormAbout.Show()
    End Sub


    Private Sub OnOptionsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClickMenuItem08.Click
        SpellChecker.OptionsDialog()
    End Sub
    ''' <summary>
    ''' Disables UpdateCheckTimer before starting the worker, so each timer tick starts at most one
    ''' check through this handler.
    ''' </summary>
    Private Sub OnCheckUpdatesClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem17.Click, Button09.Click, UpdateCheckTimer.Tick
        UpdateCheckTimer.Enabled = False
        UpdateWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the BackgroundWorker thread and reports only through My.Settings.UpdateAvailable,
    ''' which the completion handler reads. It returns early when an update is already flagged or
    ''' RunCnt is below 30: RunCnt 29 skips the network request, while 30 goes ahead.
    ''' </summary>
    Private Sub CheckForUpdate(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles UpdateWorker.DoWork
        If My.Settings.UpdateAvailable Then
            Exit Sub
        End If
        If My.Settings.RunCnt < 30 Then Exit Sub
        Dim wc As New WebClient()
        Dim dataServer As String = "http://www.app-updates.example/update14.txt"
        Try
            ' Sends a fixed user-agent header with the request.
            wc.Headers.Add("user-agent", "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.1)")
            Dim dataStream As Stream = wc.OpenRead(dataServer)
            Dim reader As New StreamReader(dataStream)
            ' Only the first line of the response is used. Val reads its leading number and CInt
            ' rounds it, so "15" gives 15, while text with no leading digits gives 0.
            Dim serverVer As Integer = CInt(Val(reader.ReadLine))
            ' Sets the flag only when the server number is strictly greater. An equal value leaves
            ' it unchanged, and nothing here resets it to False.
            If serverVer > My.Settings.InternalVersion Then
                My.Settings.UpdateAvailable = True
            End If
            ' Any failure in the download or the parsing reaches the empty Catch, leaving
            ' UpdateAvailable as it was.
            dataStream.Close()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shared by the worker's completion event and UpdateNoticeTimer, so the notice can also appear
    ''' from a flag saved in settings during an earlier run, without a new check.
    ''' </summary>
    Private Sub OnUpdateCheckCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateWorker.RunWorkerCompleted, UpdateNoticeTimer.Tick
        UpdateNoticeTimer.Enabled = False
        If My.Settings.UpdateAvailable Then

            ' Reveals both the download button and the label on the about form, and only when the
            ' flag is set; nothing here hides them again.
            GetButton11().Visible = True
            FormAbout.ulabel.Visible = True
        End If
    End Sub

    Private Sub OnDownloadUpdateClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Opens the download address with the system's default handler for it.
        Process.Start("http://www.app-updates.example/downloaduser.php?id=YOUR_DOWNLOAD_ID")
    End Sub
    Private Sub OnNoOpClick6(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub OnKeyPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub


    ''' <summary>
    ''' Shift sets RunCnt to 30, the threshold CheckForUpdate requires, so the next check goes
    ''' ahead. Ctrl clears UpdateAvailable, so OnUpdateCheckCompleted shows no notice until a later
    ''' check sets the flag again.
    ''' </summary>
    Private Overloads Sub OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Compares key names as text, where "ShiftKey" and "ControlKey" are the ToString names of
        ' Keys.ShiftKey and Keys.ControlKey.
        Dim kd As String = e.KeyCode.ToString
        If kd = "ShiftKey" Then
            My.Settings.RunCnt = 30
        End If
        If kd = "ControlKey" Then
            My.Settings.UpdateAvailable = False
        End If

    End Sub


    Private Sub OnNoOpClick7(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnUpdateWorkerNoOp(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

    End Sub

End Class
