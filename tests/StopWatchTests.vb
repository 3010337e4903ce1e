''' <summary>
''' Exercises the stopwatch window by clicking its buttons with PerformClick and checking its labels
''' and log list. Each test builds a fresh form through ShowForm and disposes it when its Using
''' block ends. Label updates from the running timer only arrive through the message loop, so tests
''' call Pump to process messages until a label changes or a deadline passes.
''' </summary>
Public Class StopWatchTests

    ''' <summary>
    ''' Expected text of a readout that shows no time, as after a reset.
    ''' </summary>
    Private Const Zero As String = "00:00:00:000"

    ''' <summary>
    ''' Pumps messages for up to ms milliseconds, or until the text of lbl changes; tells whether it changed.
    ''' </summary>
    Private Shared Function Pump(ByVal ms As Integer, Optional ByVal lbl As Label = Nothing) As Boolean
        ' Captured before pumping, so only a change made during this call counts.
        Dim text As String = If(lbl Is Nothing, Nothing, lbl.Text)
        Dim deadline As Date = Now.AddMilliseconds(ms)
        Do While Now < deadline
            Application.DoEvents()
            If lbl IsNot Nothing AndAlso lbl.Text <> text Then Return True
            ' The short sleep keeps the loop from spinning while still noticing a change within a
            ' few milliseconds.
            Threading.Thread.Sleep(5)
        Loop
        Return False
    End Function

    Private Shared Function ShowForm() As frm_stopwatch
        Dim frm As New frm_stopwatch
        frm.Show()
        ' Gives the new form time to finish showing before a test clicks anything.
        Pump(50)
        Return frm
    End Function

    <Fact>
    Public Sub OpenMakesTheMainWindow()
        Dim main As Form = Nothing
        Dim closeMain As EventHandler = Sub(sender, e)
                                            ' Idle fires repeatedly, and this guard makes the
                                            ' handler act only on the first one.
                                            If main IsNot Nothing Then Return
                                            main = Global.StopWatch.My.Application.ApplicationContext.MainForm
                                            ' Closing the main form ends the message loop, which
                                            ' lets Main return.
                                            main.Close()
                                        End Sub
        AddHandler Application.Idle, closeMain
        Try
            Global.StopWatch.My.MyApplication.Main(New String() {})
        Finally
            RemoveHandler Application.Idle, closeMain
        End Try
        Assert.IsType(Of frm_stopwatch)(main)
        Assert.IsType(Of Icon)(Global.StopWatch.My.Resources.logo32)
    End Sub

    <Fact>
    Public Sub StartLogsAndRunsDelta()
        Using frm = ShowForm()
            frm.btn_start.PerformClick()
            Assert.Matches("^Started at \d\d:\d\d:\d\d:\d{3}$", frm.lst_log.Items(0))
            Assert.Equal(Zero, frm.lbl_abs.Text)
            ' A true result means lbl_elapsed changed within five seconds, so the timer is
            ' running.
            Assert.True(Pump(5000, frm.lbl_elapsed))
        End Using
    End Sub

    <Fact>
    Public Sub StopLogsDeltaAndHoldsIt()
        Using frm = ShowForm()
            frm.btn_start.PerformClick()
            Pump(5000, frm.lbl_elapsed)
            frm.btn_stop.PerformClick()
            Dim stopped As Match = Regex.Match(frm.lst_log.Items(1), "^Stopped at \d\d:\d\d:\d\d:\d{3} Delta (\d\d:\d\d:\d\d:\d{3})$")
            Assert.True(stopped.Success)
            Assert.Equal(stopped.Groups(1).Value, frm.lbl_abs.Text)
            ' Once stopped, the elapsed readout must stay unchanged for 300 ms.
            Assert.False(Pump(300, frm.lbl_elapsed))
        End Using
    End Sub

    <Fact>
    Public Sub ResetClearsReadoutsAndLog()
        Using frm = ShowForm()
            frm.btn_start.PerformClick()
            Pump(5000, frm.lbl_elapsed)
            frm.btn_stop.PerformClick()
            frm.btn_reset.PerformClick()
            Assert.Equal(Zero, frm.lbl_elapsed.Text)
            Assert.Equal(Zero, frm.lbl_abs.Text)
            Assert.Empty(frm.lst_log.Items)
        End Using
    End Sub

    <Fact>
    Public Sub LogKeepsNewestLineInView()
        Using frm = ShowForm()
            For i As Integer = 1 To 20
                frm.btn_start.PerformClick()
            Next
            ' Twenty clicks add twenty log lines, and item 19 is the newest.
            Assert.True(frm.lst_log.TopIndex > 0)
            Assert.True(frm.lst_log.ClientRectangle.Contains(frm.lst_log.GetItemRectangle(19)))
        End Using
    End Sub

    <Fact>
    Public Sub RunningTimerGoesOnFromZeroAfterReset()
        Using frm = ShowForm()
            frm.btn_start.PerformClick()
            Pump(500)
            Dim before As String = frm.lbl_elapsed.Text
            frm.btn_reset.PerformClick()
            Assert.True(Pump(5000, frm.lbl_elapsed))
            ' Each field is zero-padded to a fixed width, so text order matches time order, as
            ' with 00:00:00:120 before 00:00:00:500.
            Assert.True(frm.lbl_elapsed.Text < before)
        End Using
    End Sub
End Class
