' Stand-in for the web browser: appends the address it was asked to open, one line, to the file
' named by BROWSER_LOG (default /tmp/browser.log).
' Mono 6.8 runs Process.Start(url) only as a program found at <PATH folder>/<url>, so the build
' writes a launcher script at links/<url> beside this .exe that starts it with the address.
Module Program
    Sub Main(ByVal args() As String)
        Dim log = If(Environment.GetEnvironmentVariable("BROWSER_LOG"), "/tmp/browser.log")
        File.AppendAllText(log, args(0) & vbLf)
    End Sub
End Module
