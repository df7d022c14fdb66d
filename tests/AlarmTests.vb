Imports System.Threading

Public Class AlarmTests
    Private Declare Function FlashWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal bInvert As Integer) As Integer

    ' Sets the alarm of a shown clock to the coming minute through its menu, and gives the start
    ' of that minute; a minute that starts in under two seconds is passed over.
    Private Function SetAlarmToTheComingMinute(clock As frmMyBigClock) As Date
        clock.Show()
        Dim due = Now.Date.AddMinutes(Math.Floor(Now.TimeOfDay.TotalMinutes) + 1)
        If (due - Now).TotalSeconds < 2 Then due = due.AddMinutes(1)
        ClickAndAnswer(clock.AlarmTimeToolStripMenuItem, Format(due, "H:mm"))
        Return due
    End Function

    Private Sub WaitUntil(time As Date)
        If time > Now Then Thread.Sleep(time - Now)
    End Sub

    <Fact>
    Public Sub AlarmRingsAtSecondZeroOfItsMinute()
        Using ringing As New frmMyBigClock(), silent As New frmMyBigClock()
            Dim due = SetAlarmToTheComingMinute(ringing)
            SetAlarmToTheComingMinute(silent)
            silent.AlarmStatusToolStripMenuItem.PerformClick()
            Tick(ringing)
            Tick(ringing)
            Assert.False(ringing.btn_StopAlarm.Visible)
            Assert.Equal(Color.DarkKhaki, ringing.BackColor)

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
            Dim due = SetAlarmToTheComingMinute(clock)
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
