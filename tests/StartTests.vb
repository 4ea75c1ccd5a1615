''' <summary>
''' Opens the main window once and checks its start state: a 210 by 297 millimetre page, the start
''' count raised by exactly one, and, after 600 ms of pumping, focus in the text control with its
''' focus timer stopped.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsAnA4PageAndCountsTheStart()
        Ui.Run(Sub()
                   Dim before As Integer = Global.AbleWordApp.My.Settings.RunCnt
                   Dim main As Form1 = Ui.OpenForm1()
                   Assert.Equal(TXTextControl.MeasuringUnit.Millimeter, main.TextControl.PageUnit)
                   Assert.Equal(210.0F, main.TextControl.PageSize.Width)
                   Assert.Equal(297.0F, main.TextControl.PageSize.Height)
                   Assert.Equal(before + 1, Global.AbleWordApp.My.Settings.RunCnt)
                   Ui.Pump(600)
                   Assert.True(main.TextControl.Focused)
                   Assert.False(main.FocusTimer.Enabled)
               End Sub)
    End Sub

End Class
