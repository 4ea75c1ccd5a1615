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
    ''' <summary>A fresh folder for the files a test writes.</summary>
    Public ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "wordprocessortests-" & Guid.NewGuid().ToString("N"))).FullName

    Private Sub Start()
        If _invoker IsNot Nothing Then Return
        ' The update check reaches only the stand-in server on this machine.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & ProxyPort)
        Environment.CurrentDirectory = Folder
        ' Mono's file dialogs open in the folder the last one was left in, which may be gone since.
        File.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono", "mwf_config"))
        Dim ready As New ManualResetEvent(False)
        ' File > Exit ends the message loop; the thread runs another, since Mono's WinForms
        ' synchronization context stays bound to the first window thread.
        Dim thread As New Thread(Sub()
                                     _invoker = New Control()
                                     _invoker.CreateControl()
                                     ready.Set()
                                     Do
                                         Application.Run()
                                     Loop
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Runs work on the window thread, then closes every window. Fails where a window it waited for
    ''' never came, or where a window nobody answered held it for a minute (that window is closed).
    ''' </summary>
    Public Sub Run(ByVal work As Action)
        Start()
        Dim failure As Exception = Nothing
        Dim stuck As String = Nothing
        Dim done As IAsyncResult = _invoker.BeginInvoke(
            Sub()
                Try
                    work()
                    If _pending.Count > 0 Then failure = New Exception(_pending.Count & " expected window(s) never opened")
                Catch ex As Exception
                    failure = ex
                End Try
                _pending.ForEach(Sub(t) t.Dispose())
                _pending.Clear()
                AppState.DocIsModified = False
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    open.Dispose()
                Next
                With Global.AbleWordApp.My.MyProject.Forms
                    .Form1 = Nothing
                    .FormAbout = Nothing
                    .frmSettings = Nothing
                    .formControl = Nothing
                End With
            End Sub)
        Do Until done.AsyncWaitHandle.WaitOne(60000)
            _invoker.Invoke(Sub()
                                Dim modal As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                stuck &= String.Join(", ", modal.Select(Function(f) f.GetType().Name & " '" & f.Text & "'")) & "; "
                                modal.ForEach(Sub(f) f.Close())
                            End Sub)
        Loop
        _invoker.EndInvoke(done)
        If stuck IsNot Nothing Then Throw New Exception("Left waiting: " & stuck & failure?.ToString())
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>When a window whose caption is title opens (and, given, has fits it), hands it to answer.</summary>
    Public Sub WhenShown(ByVal title As String, ByVal answer As Action(Of Form), Optional ByVal has As Func(Of Form, Boolean) = Nothing)
        Dim timer As New System.Windows.Forms.Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim shown As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(
                                       Function(f) f.Visible AndAlso f.Modal AndAlso f.Text = title AndAlso (has Is Nothing OrElse has(f)))
                                   If shown Is Nothing Then Return
                                   timer.Stop()
                                   _pending.Remove(timer)
                                   answer(shown)
                               End Sub
        _pending.Add(timer)
        timer.Start()
    End Sub

    ''' <summary>When a window whose caption is title opens with a button of that text, clicks it.</summary>
    Public Sub Press(ByVal title As String, ByVal button As String)
        Dim named As Func(Of Form, Button) = Function(f) Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = button)
        WhenShown(title, Sub(f) named(f).PerformClick(), Function(f) named(f) IsNot Nothing)
    End Sub

    ''' <summary>Every control inside parent, depth first.</summary>
    Public Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each inner As Control In Descendants(child)
                Yield inner
            Next
        Next
    End Function

    ''' <summary>The first control of type T inside parent that pick accepts.</summary>
    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal pick As Func(Of T, Boolean)) As T
        Return Descendants(parent).OfType(Of T)().FirstOrDefault(pick)
    End Function

    ''' <summary>When the dialog titled title opens, fills its fields in order (Nothing skips one) and presses OK.</summary>
    Public Sub Answer(ByVal title As String, ByVal ParamArray values() As String)
        WhenShown(title, Sub(f)
                             Dim fields As List(Of Control) = Descendants(f).Where(Function(c) TypeOf c Is TextBox OrElse TypeOf c Is ComboBox).ToList()
                             For i As Integer = 0 To values.Length - 1
                                 If TypeOf fields(i) Is ComboBox Then
                                     CType(fields(i), ComboBox).SelectedItem = values(i)
                                 ElseIf values(i) IsNot Nothing Then
                                     fields(i).Text = values(i)
                                 End If
                             Next
                             Find(Of Button)(f, Function(b) b.Text = "OK").PerformClick()
                         End Sub)
    End Sub

    ''' <summary>
    ''' When the file dialog titled title opens, types path, picks the filter (1-based; 0 keeps it)
    ''' and confirms. It waits first: Mono's dialog makes thumbnails of the images it lists on a
    ''' thread, and closing it while they are made deadlocks it.
    ''' </summary>
    Public Sub ChooseFile(ByVal title As String, ByVal path As String, Optional ByVal filterIndex As Integer = 0)
        WhenShown(title, Sub(f)
                             Pump(500)
                             Dim boxes As List(Of ComboBox) = f.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox)).ToList()
                             If filterIndex > 0 Then boxes(0).SelectedIndex = filterIndex - 1
                             boxes(1).Text = path
                             Find(Of Button)(f, Function(b) b.Visible AndAlso b.Text <> "Cancel").PerformClick()
                         End Sub)
    End Sub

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
    ''' as a document: under the test host that is no document, so its message is answered, and
    ''' File > New then leaves that name for an untitled document. loaded sees the window
    ''' right after its Load.
    ''' </summary>
    Public Function OpenForm1(Optional ByVal loaded As Action(Of Form1) = Nothing) As Form1
        Press("", "OK")
        Dim main As Form1 = Global.AbleWordApp.My.MyProject.Forms.Form1
        If loaded IsNot Nothing Then AddHandler main.Load, Sub() loaded(main)
        main.Show()
        Pump(200)
        main.MenuItem02.PerformClick()
        Return main
    End Function
End Module
