''' <summary>
''' Drives the spelling, statistics and settings dialogs through Ui. Each test queues its answers
''' with WhenShown or Press before clicking the control that opens a modal dialog, because that
''' click blocks until the dialog closes and only timers already running can answer it. The spelling
''' test chains three checks that share the text, the personal dictionary file and its enabled flag,
''' so its steps must stay in this order.
''' </summary>
Public Class ToolsTests

    ''' <summary>
    ''' Returns the selection as an action rather than doing it, so it runs inside a WhenShown
    ''' answer once the dialog exists.
    ''' </summary>
    Private Shared Function Suggest(ByVal word As String) As Action(Of Form)
        Return Sub(f) Ui.Find(Of ListBox)(f, Function(l) l.Name = "Suggestions").SelectedItem = word
    End Function

    <Fact>
    Public Sub SpellCheckChangesAndLearnsWordsUntilItsDictionaryIsTurnedOff()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim dictionary As String = Path.Combine(AppState.UserAppData, "user.dic")
                   Assert.True(File.Exists(dictionary))
                   main.TextControl.SelectedText = "Ths is a tset"
                   ' Cleared after typing, so the later assert shows that the Change itself marked
                   ' the document modified.
                   AppState.DocIsModified = False
                   Ui.WhenShown("Spelling", Sub(f)
                                                Suggest("This")(f)
                                                Ui.Find(Of Button)(f, Function(b) b.Text = "Change").PerformClick()
                                                ' Queued before Add is clicked: a modal window that
                                                ' click opens would block this answer, so only an
                                                ' earlier timer can press its OK.
                                                Ui.Press("Spelling", "OK")
                                                Ui.Find(Of Button)(f, Function(b) b.Text = "Add").PerformClick()
                                            End Sub)
                   main.ClickMenuItem07.PerformClick()
                   Assert.Equal("This is a tset", main.TextControl.Text)
                   Assert.Contains("tset", File.ReadAllLines(dictionary))
                   Assert.True(AppState.DocIsModified)
                   Assert.False(main.TextControl.IsSpellCheckingEnabled)
                   ' Answers the window with an OK button that the second check brings up; no word
                   ' is offered there, since "tset" is now learned.
                   Ui.Press("Spelling", "OK")
                   main.Button30.PerformClick()
                   Ui.WhenShown("Spelling Options", Sub(f)
                                                        ' Unchecking the first item of the first checked
                                                        ' list turns the personal dictionary off, as the
                                                        ' assert after the dialog shows.
                                                        Ui.Find(Of CheckedListBox)(f, Function(l) True).SetItemChecked(0, False)
                                                        Ui.Find(Of Button)(f, Function(b) b.Text = "OK").PerformClick()
                                                    End Sub)
                   main.ClickMenuItem08.PerformClick()
                   Assert.False(AppState.PersonalDictionary.IsSpellCheckingEnabled)
                   Dim offered As String = Nothing
                   ' With the dictionary off, the third check stops at "tset" again; the answer
                   ' only reads the offered word and closes the dialog.
                   Ui.WhenShown("Spelling", Sub(f)
                                                offered = Ui.Find(Of TextBox)(f, Function(t) t.Name = "Word").Text
                                                f.Close()
                                            End Sub)
                   main.Button30.PerformClick()
                   Assert.Equal("tset", offered)
               End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsCountWordsLinesAndParagraphs()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   main.TextControl.SelectedText = "one two three" & vbLf & "four five"
                   Dim shown As New List(Of String)
                   Ui.WhenShown("Statistics", Sub(f)
                                                  shown.AddRange(Ui.Descendants(f).OfType(Of Label)().Select(Function(l) l.Text))
                                                  f.Close()
                                              End Sub)
                   main.Button15.PerformClick()
                   ' 13 plus 9 characters give 22, so the line break is not counted. The labels
                   ' arrive in depth-first order, which this array assert depends on.
                   Assert.Equal({"Characters: 22", "Words: 5", "Lines: 2", "Paragraphs: 2"}, shown.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsChooseWhetherTheWindowStartsMaximized()
        Ui.Run(Sub()
                   For Each maximized As Boolean In {True, False}
                       Dim main As Form1 = Ui.OpenForm1()
                       main.MenuItemTwelve.PerformClick()
                       Dim settings As frmSettings = Global.AbleWordApp.My.MyProject.Forms.frmSettings
                       Assert.True(settings.Visible)
                       settings.radMax.Checked = maximized
                       settings.radNormal.Checked = Not maximized
                       settings.btnOK.PerformClick()
                       main.Close()
                       ' Cleared so that the next OpenForm1 builds a new window whose Load reads
                       ' the saved choice.
                       Global.AbleWordApp.My.MyProject.Forms.Form1 = Nothing
                       Dim started As FormWindowState
                       ' The window state is read right after Load, before anything else can
                       ' change it.
                       Ui.OpenForm1(Sub(restarted) started = restarted.WindowState)
                       Assert.Equal(If(maximized, FormWindowState.Maximized, FormWindowState.Normal), started)
                       Global.AbleWordApp.My.MyProject.Forms.Form1 = Nothing
                   Next
               End Sub)
    End Sub

End Class
