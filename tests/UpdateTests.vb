Imports System.Reflection

Public Class UpdateTests

    ''' <summary>A key pressed in the window, which sees keys first (KeyPreview).</summary>
    Private Shared Sub PressKey(ByVal main As Form1, ByVal key As Keys)
        ' OnKeyDown is protected, so it is reached by reflection; invoking it on the form runs its
        ' key handling without needing focus or real input.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {New KeyEventArgs(key)})
    End Sub

    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        ' Fires LinkClicked for the label's first link, so the label must hold at least one.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>Waits up to the given seconds, letting the window work, until done says so.</summary>
    Private Shared Function Within(ByVal seconds As Integer, ByVal done As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > deadline
            Ui.Pump(50)
        Loop
        ' Checked once more after the loop, so a condition that turns true at the deadline still
        ' passes.
        Return done()
    End Function

    ''' <summary>
    ''' Mono reaches a browser only as a program at PATH folder/address, so the folder where the
    ''' browser stand-in's build puts its launchers goes on PATH; it writes each address into the
    ''' returned log.
    ''' </summary>
    Private Shared Function Browser() As String
        ' The swap only takes effect when the base directory holds the "/tests/bin/" segment; ":"
        ' as the PATH separator also assumes a Unix-style system.
        Dim links As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory.Replace("/tests/bin/", "/stubs/Browser/bin/"), "links")
        ' Prepended, so the launchers here are found before any other program of the same name.
        Environment.SetEnvironmentVariable("PATH", links & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim log As String = Path.Combine(Ui.Folder, "browser.log")
        ' Child processes inherit this variable and so learn where to write.
        Environment.SetEnvironmentVariable("BROWSER_LOG", log)
        Return log
    End Function

    <Fact>
    Public Sub NoticeShowsFromTheThirtiethStartAndItsLinksOpenTheBrowser()
        Dim server As New UpdateServer.Server("15", Ui.ProxyPort)
        server.Start()
        Try
            Ui.Run(Sub()
                       ' Reset so that the notice can only come from this run's check, not from a
                       ' stored result.
                       Global.AbleWordApp.My.Settings.UpdateAvailable = False
                       Global.AbleWordApp.My.Settings.RunCnt = 0
                       Dim main As Form1 = Ui.OpenForm1()
                       Ui.Pump(4000)
                       ' After the first start the count is 1, so no request is made and the
                       ' notice stays hidden even after four seconds.
                       Assert.Equal(0, server.Requests)
                       Assert.False(main.Button11.Available)
                       ' Cleared so that the next OpenForm1 builds a new window and runs its start
                       ' logic again.
                       Global.AbleWordApp.My.MyProject.Forms.Form1 = Nothing

                       ' Opening raises 29 to 30, the first start at which the check runs and the
                       ' notice can show.
                       Global.AbleWordApp.My.Settings.RunCnt = 29
                       main = Ui.OpenForm1()
                       Assert.True(Within(12, Function() main.Button11.Available))
                       Assert.Equal(1, server.Requests)
                       Dim log As String = Browser()
                       main.Button11.PerformClick()
                       Assert.True(Within(10, Function() File.Exists(log)))
                       Ui.WhenShown("About AbleWord", Sub(f)
                                                          Dim download As LinkLabel = Ui.Find(Of LinkLabel)(f, Function(l) l.Name = "ulabel")
                                                          Assert.True(download.Visible)
                                                          ClickLink(download)
                                                          f.Close()
                                                      End Sub)
                       main.MenuItem20.PerformClick()
                       ' Two lines, in click order: the notice button wrote the first and the
                       ' About window's download link the second.
                       Assert.True(Within(10, Function() File.ReadAllLines(log).Length = 2))
                       Assert.Equal({"http://www.app-updates.example/downloaduser.php?id=YOUR_DOWNLOAD_ID",
                                     "http://www.author.example/?r=software-releases&download=AbleWord"}, File.ReadAllLines(log))
               End Sub)
        Finally
            ' Stopped in Finally so that the port is freed even when Run throws.
            server.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub CheckReadsTheLeadingNumberRoundedAndKeysSteerIt()
        Ui.Run(Sub()
                   Global.AbleWordApp.My.Settings.RunCnt = 0
                   Dim main As Form1 = Ui.OpenForm1()
                   main.MenuItem17.PerformClick()
                   ' The first check runs with no server listening; waiting for it to finish keeps
                   ' it from reaching the servers started in the loop.
                   Assert.True(Within(10, Function() Not main.UpdateWorker.IsBusy))
                   Assert.False(main.UpdateCheckTimer.Enabled)
                   ' Shift sets the stored start count to 30, as the assert shows.
                   PressKey(main, Keys.ShiftKey)
                   Assert.Equal(30, Global.AbleWordApp.My.Settings.RunCnt)
                   For Each answer As KeyValuePair(Of String, Boolean) In New Dictionary(Of String, Boolean) From {
                           {"15 build", True}, {"14.6", True}, {"text", False}, {"14", False}}
                       Dim server As New UpdateServer.Server(answer.Key, Ui.ProxyPort)
                       server.Start()
                       ' Control clears UpdateAvailable, so each answer is judged from false.
                       PressKey(main, Keys.ControlKey)
                       Assert.False(Global.AbleWordApp.My.Settings.UpdateAvailable)
                       main.MenuItem17.PerformClick()
                       ' Both conditions are needed: exactly one request reached this server, and
                       ' the worker has finished handling the reply.
                       Assert.True(Within(10, Function() server.Requests = 1 AndAlso Not main.UpdateWorker.IsBusy))
                       server.Stop()
                       Assert.Equal(answer.Value, Global.AbleWordApp.My.Settings.UpdateAvailable)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheProgramAndClosesWithOk()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.OpenForm1()
                   Dim texts As New List(Of String)
                   Ui.WhenShown("About AbleWord", Sub(f)
                                                      texts.AddRange(Ui.Descendants(f).Where(Function(c) c.Visible).Select(Function(c) c.Text))
                                                      Ui.Find(Of Button)(f, Function(b) b.Text = "Ok").PerformClick()
                                                  End Sub)
                   main.MenuItem20.PerformClick()
                   Assert.Contains("AbleWord  © 2010-2012 John Sample", texts)
                   Assert.Contains("Source code:", texts)
                   Assert.Contains("visit TX Text Control", texts)
                   ' The download link's text is not among the visible texts here.
                   Assert.DoesNotContain("Download application", texts)
                   ' No answer is queued, because the click returns while the About window is
                   ' still visible; Run disposes that window afterwards.
                   main.Button07.PerformClick()
                   Assert.True(Global.AbleWordApp.My.MyProject.Forms.FormAbout.Visible)
               End Sub)
    End Sub

End Class
