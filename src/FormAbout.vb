''' <summary>
''' About dialog with one button that closes the form and two link labels, each of which hands a
''' fixed web address to the operating system so it opens outside the application.
''' </summary>
Public Class FormAbout

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Closing ends the dialog whether it was shown modally or modelessly.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Me.Close()
    End Sub

    Private Sub kryptonlinklabel1_linkclicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel1.LinkClicked
        ' Process.Start receives a URL rather than an executable, so the shell opens it with the
        ' default browser.
        Process.Start("http://www.textcontrol.com/products/dotnet/word-processing-component/")
    End Sub

    ''' <summary>
    ''' The address is hard-coded here, so changing the target means editing this string.
    ''' </summary>
    Private Sub ulabel_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ulabel.LinkClicked
        Process.Start("http://www.author.example/?r=software-releases&download=AbleWord")
    End Sub

    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
