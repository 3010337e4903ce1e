''' <summary>
''' A Windows Forms stopwatch. Start records the start time and runs the timer, whose ticks refresh
''' one label with the time since that start. Stop records the end time, logs it with the delta and
''' shows the fixed span on a second label. Reset zeroes both labels, sets the start time to now and
''' clears the log.
''' </summary>
Public Class frm_stopwatch

    Dim stime As Date
    Dim etime As Date

    Private Sub btn_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start.Click
        'start timer 
        stime = Now
        etime = Nothing
        tmr.Start()
        log("Started at " & stime.ToString("HH:mm:ss:") & stime.Millisecond.ToString("000"))
        SetElapsed(lbl_abs, TimeSpan.Zero)
    End Sub

    Private Sub btn_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stop.Click
        'stop timer
        etime = Now
        ' If Start was never pressed, stime is still the default Date, so it takes etime and the
        ' delta is zero.
        If stime = Nothing Then stime = etime
        tmr.Stop()
        Dim dtime As TimeSpan = etime.Subtract(stime)
        log("Stopped at " & etime.ToString("HH:mm:ss:") & etime.Millisecond.ToString("000") & " Delta " & dtime.Hours.ToString("00") & ":" & dtime.Minutes.ToString("00") & ":" & dtime.Seconds.ToString("00") & ":" & dtime.Milliseconds.ToString("000"))
        SetElapsed(lbl_abs, etime.Subtract(stime))
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        'reset labels and listbox
        SetElapsed(lbl_elapsed, TimeSpan.Zero)
        SetElapsed(lbl_abs, TimeSpan.Zero)
        stime = Now
        etime = Nothing
        lst_log.Items.Clear()
    End Sub

    Private Sub tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr.Tick
        'update label with current progress
        SetElapsed(lbl_elapsed, Now.Subtract(stime))
    End Sub

    Private Sub SetElapsed(ByVal lbl As Label, ByVal dtime As TimeSpan)
        'converts timespan into text format
        lbl.Text = String.Format("{0:00}:{1:00}:{2:00}:{3:000}", dtime.Hours, dtime.Minutes, dtime.Seconds, dtime.Milliseconds)
    End Sub

    Private Sub log(ByVal msg As String)
        'appends a msg to the listbox
        lst_log.Items.Add(msg)
        ' Scrolls the listbox so the newest entry stays visible.
        lst_log.TopIndex = lst_log.Items.Count - 1
    End Sub
End Class
