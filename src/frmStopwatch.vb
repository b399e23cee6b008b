''' <summary>
''' Stopwatch window, opened from the main window's stopwatch button. The label shows the elapsed
''' time; the timer refreshes it while the stopwatch runs.
''' </summary>
Public Class frmStopwatch
    Private watch As New Stopwatch

    Private Sub btnStartStop_Click(sender As Object, e As EventArgs) Handles btnStartStop.Click
        If watch.IsRunning Then
            watch.Stop()
            tmrStopwatch.Stop()
        Else
            watch.Start()
            tmrStopwatch.Start()
        End If
        ShowElapsed()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        watch.Reset()
        tmrStopwatch.Stop()
        ShowElapsed()
    End Sub

    Private Sub tmrStopwatch_Tick(sender As Object, e As EventArgs) Handles tmrStopwatch.Tick
        ShowElapsed()
    End Sub

    Private Sub ShowElapsed()
        lblTime.Text = watch.Elapsed.ToString("hh\:mm\:ss\.ff")
    End Sub
End Class
