' Stand-in for the web browser: appends the address it was asked to open, one line, to the file
' named by BROWSER_LOG (default /tmp/browser.log).
' Mono 6.8 runs Process.Start(url) only as a program at <working directory>/<url>, so a test
' copies this .exe to that path, and the address is then the end of its own path.
Module Program
    Sub Main()
        Dim url = Environment.GetCommandLineArgs()(0)
        Dim here = Environment.CurrentDirectory & "/"
        If url.StartsWith(here) Then url = url.Substring(here.Length)
        Dim log = If(Environment.GetEnvironmentVariable("BROWSER_LOG"), "/tmp/browser.log")
        File.AppendAllText(log, url & vbLf)
    End Sub
End Module
