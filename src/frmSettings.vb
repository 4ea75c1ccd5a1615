Public Class frmSettings

    ''' <summary>
    ''' Puts the stored start-up window choice into the form.
    ''' </summary>
    Public Sub LoadSettings()
        radMax.Checked = My.Settings.StartMaximized
        radNormal.Checked = Not My.Settings.StartMaximized
    End Sub

    ''' <summary>
    ''' Stores the form's choice; Form1 saves the settings when it closes.
    ''' </summary>
    Public Sub ApplySettings()
        My.Settings.StartMaximized = radMax.Checked
    End Sub

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSettings()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ApplySettings()
        Me.Close()
    End Sub
End Class
