Imports System.Threading

Public Class AlarmTests
    ''' <summary>
    ''' FlashWindow returns nonzero when the window's caption was drawn active before the call; with
    ''' bInvert 0 it leaves the window in its original state.
    ''' </summary>
    Private Declare Function FlashWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal bInvert As Integer) As Integer

    ' The start of the coming minute; a minute that starts in under two seconds is passed over.
    Private Function ComingMinute() As Date
        Dim soon = Now.AddSeconds(2)
        ' Floor plus one gives the next whole minute: at 10:15:58.5, soon is 10:16:00.5, floor
        ' gives 976 minutes, so the result is 10:17:00; a total of 1440 rolls into the next day.
        Return soon.Date.AddMinutes(Math.Floor(soon.TimeOfDay.TotalMinutes) + 1)
    End Function

    ' Shows the clock and sets its alarm to the given minute through its menu.
    Private Sub SetAlarm(clock As frmMyBigClock, due As Date)
        clock.Show()
        ' H:mm writes the hour in 24-hour form without padding, such as 7:05 or 19:05.
        ClickAndAnswer(clock.AlarmTimeToolStripMenuItem, Format(due, "H:mm"))
    End Sub

    Private Sub WaitUntil(time As Date)
        Dim wait = time - Now
        ' A time that has already passed is skipped, since Thread.Sleep rejects negative spans.
        If wait > TimeSpan.Zero Then Thread.Sleep(wait)
    End Sub

    <Fact>
    Public Sub AlarmRingsAtSecondZeroOfItsMinute()
        Using ringing As New frmMyBigClock(), silent As New frmMyBigClock()
            Dim due = ComingMinute()
            SetAlarm(ringing, due)
            SetAlarm(silent, due)
            ' SetAlarm leaves the alarm on, so this click turns the silent clock's alarm off.
            silent.AlarmStatusToolStripMenuItem.PerformClick()
            Tick(ringing)
            Tick(ringing)
            Assert.False(ringing.btn_StopAlarm.Visible)
            Assert.Equal(Color.DarkKhaki, ringing.BackColor)

            ' Waking 100 ms into the due minute lets the next tick land in its second zero.
            WaitUntil(due.AddMilliseconds(100))
            Tick(ringing)
            Assert.True(ringing.btn_StopAlarm.Visible)
            Tick(ringing)
            Assert.Equal(Color.Red, ringing.BackColor)
            Assert.Equal(1, FlashWindow(ringing.Handle, 0))

            Tick(silent)
            Tick(silent)
            Assert.False(silent.btn_StopAlarm.Visible)
            Assert.Equal(Color.DarkKhaki, silent.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub StopAlarmEndsTheRinging()
        Using clock As New frmMyBigClock()
            Dim due = ComingMinute()
            SetAlarm(clock, due)
            WaitUntil(due.AddMilliseconds(100))
            Tick(clock)
            Tick(clock)
            Assert.Equal(Color.Red, clock.BackColor)

            clock.btn_StopAlarm.PerformClick()
            Assert.False(clock.btn_StopAlarm.Visible)
            Assert.Equal(Color.DarkKhaki, clock.BackColor)
            WaitUntil(due.AddSeconds(1))
            Tick(clock)
            Assert.Equal(Color.DarkKhaki, clock.BackColor)
        End Using
    End Sub
End Class
