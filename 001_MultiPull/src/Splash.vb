''' <summary>
''' Start-up window: epmenu shows it while it opens the database and loads the field panels, and
''' closes it once the main window is on screen. ShowBar names the step being done and moves the
''' bar on by one.
''' </summary>
Public Class Splash

    Public Sub ShowBar(ByVal passo As String)
        Label1.Text = passo
        If ProgressBar1.Value < ProgressBar1.Maximum Then ProgressBar1.Value += 1
        Refresh()
    End Sub

End Class
