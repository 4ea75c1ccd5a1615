Imports System.Net
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' window work on one thread with a message loop, as the program's own thread has,
''' and answers the windows a job opens the way a user would.
''' </summary>
Module Ui
    Public Const ProxyPort As Integer = 18914
    Private _invoker As Control
    Private ReadOnly _pending As New List(Of System.Windows.Forms.Timer)

    Private Sub Start()
        If _invoker IsNot Nothing Then Return
        ' The update check reaches only the stand-in server on this machine.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & ProxyPort)
        Dim ready As New ManualResetEvent(False)
        Dim thread As New Thread(Sub()
                                     _invoker = New Control()
                                     _invoker.CreateControl()
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs work on the window thread; fails where a window it waited for never came.</summary>
    Public Sub Run(ByVal work As Action)
        Start()
        Dim failure As Exception = Nothing
        _invoker.Invoke(Sub()
                            Try
                                work()
                                If _pending.Count > 0 Then failure = New Exception(_pending.Count & " expected window(s) never opened")
                            Catch ex As Exception
                                failure = ex
                            End Try
                            _pending.ForEach(Sub(t) t.Dispose())
                            _pending.Clear()
                        End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>When a window whose caption is title opens, hands it to answer.</summary>
    Public Sub WhenShown(ByVal title As String, ByVal answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim shown As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso f.Text = title)
                                   If shown Is Nothing Then Return
                                   timer.Stop()
                                   _pending.Remove(timer)
                                   answer(shown)
                               End Sub
        _pending.Add(timer)
        timer.Start()
    End Sub

    ''' <summary>When a window whose caption is title opens, clicks its button with that text.</summary>
    Public Sub Press(ByVal title As String, ByVal button As String)
        WhenShown(title, Sub(f) Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = button).PerformClick())
    End Sub

    ''' <summary>The first control of type T inside parent that pick accepts.</summary>
    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal pick As Func(Of T, Boolean)) As T
        For Each child As Control In parent.Controls
            Dim hit As T = TryCast(child, T)
            If hit IsNot Nothing AndAlso pick(hit) Then Return hit
            hit = Find(child, pick)
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

    ''' <summary>Lets the message loop run for the given time.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Opens the main window as the program does. Its Load opens the first command-line argument
    ''' as a document: under the test host that is no document, so its message is answered first.
    ''' </summary>
    Public Function OpenForm1() As Form1
        Press("", "OK")
        Dim main As Form1 = Global.AbleWordApp.My.MyProject.Forms.Form1
        main.Show()
        Pump(200)
        Return main
    End Function

    ''' <summary>Closes the main window without asking to save.</summary>
    Public Sub CloseForm1(ByVal main As Form1)
        AppState.DocIsModified = False
        main.Close()
        Global.AbleWordApp.My.MyProject.Forms.Form1 = Nothing
    End Sub
End Module
