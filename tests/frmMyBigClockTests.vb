''' <summary>
''' Checks the clock form by driving it the way its timer and user do: Tick raises one timer tick,
''' and ClickAndAnswer fills in or cancels the alarm-time InputBox. Each test builds and disposes of
''' its own form, so no state crosses tests.
''' </summary>
Public Class frmMyBigClockTests
    <Fact>
    Public Sub TickPutsTheTimeInTheClock()
        Using clock As New frmMyBigClock()
            Dim before = TimeOfDay
            Tick(clock)
            ' CDate of a time-only text and TimeOfDay both fall on the date 1/1/0001, so only the
            ' time of day is compared.
            Assert.InRange(CDate(clock.lbl_ClockTime.Text), before, TimeOfDay)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeTakesTheSmallerFit()
        Using clock As New frmMyBigClock()
            clock.Size = New Size(450, 250)
            ' A wide, short window is held by its height and gets 63; a taller one at the same
            ' width is held by its width and gets 67.
            Assert.Equal(63.0F, clock.lbl_ClockTime.Font.Size)
            clock.Size = New Size(450, 600)
            Assert.Equal(67.0F, clock.lbl_ClockTime.Font.Size)
        End Using
    End Sub

    <Fact>
    Public Sub MinimizedWindowKeepsTheFont()
        Using clock As New frmMyBigClock()
            clock.Size = New Size(450, 250)
            ' While the window is minimized, resizing leaves the font at the size it had.
            clock.WindowState = FormWindowState.Minimized
            clock.Size = New Size(900, 900)
            Assert.Equal(63.0F, clock.lbl_ClockTime.Font.Size)
        End Using
    End Sub

    <Fact>
    Public Sub AlarmStatusTogglesOnAndOff()
        Using clock As New frmMyBigClock()
            clock.AlarmStatusToolStripMenuItem.PerformClick()
            Assert.Equal("Alarm is ON", clock.AlarmStatusToolStripMenuItem.Text)
            clock.AlarmStatusToolStripMenuItem.PerformClick()
            Assert.Equal("Alarm is OFF", clock.AlarmStatusToolStripMenuItem.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AlarmTimeEntrySetsTheTimeAndTurnsTheAlarmOn()
        Using clock As New frmMyBigClock()
            ClickAndAnswer(clock.AlarmTimeToolStripMenuItem, "7:05")
            Assert.Equal("7:05 AM", clock.AlarmTimeToolStripMenuItem.Text)
            Assert.Equal("Alarm is ON", clock.AlarmStatusToolStripMenuItem.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelledAlarmTimeKeepsTheAlarm()
        Using clock As New frmMyBigClock()
            ClickAndAnswer(clock.AlarmTimeToolStripMenuItem, "7:05")
            ClickAndAnswer(clock.AlarmTimeToolStripMenuItem, Nothing)
            Assert.Equal("7:05 AM", clock.AlarmTimeToolStripMenuItem.Text)
            Assert.Equal("Alarm is ON", clock.AlarmStatusToolStripMenuItem.Text)
        End Using
    End Sub
End Class
