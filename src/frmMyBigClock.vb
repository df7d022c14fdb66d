Imports System.Runtime.InteropServices

Public Class frmMyBigClock
    Private Declare Function FlashWindow Lib "user32" ( _
           ByVal hwnd As IntPtr, _
           ByVal bInvert As Integer) _
           As Integer

    Dim MeFlash As Long
    Dim AlarmActive As Boolean = False 'True = Alarm Sounding, False = No Alarm


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lbl_ClockTime.Text = TimeOfDay

        If AlarmActive Then
            Beep()
            Me.BackColor = Color.Red
            MeFlash = FlashWindow(Me.Handle, 1)
        End If

        'Alarm Checking - True at the second it is set for - only every second so will only fire once (function need this to work)
        If AlarmActive = False And AlarmStatusToolStripMenuItem.Text = "Alarm is ON" Then

            'Alarm Not Currently Ringing and is set to ON - do alarm checking
            If CInt(Format(TimeOfDay, "HHmmss")) = CInt(Format(CDate(AlarmTimeToolStripMenuItem.Text), "HHmm00")) Then
                ' Ticks come every 500 ms, so the alarm matches only at second 00 of its minute
                ' (7:05 AM gives 070500), and AlarmActive stops a second start.
                AlarmActive = True
                btn_StopAlarm.Visible = True
            End If

        End If


    End Sub


    Private Sub MyBigClock_Resize(sender As System.Object, e As System.EventArgs) Handles MyBase.Resize
        ' Try to guess the font size to best fill the Clock Label

        If WindowState = FormWindowState.Minimized Then Exit Sub

        Dim newFontSize As Integer
        ' The size is the smaller fit. At the 450x250 minimum, w = 82 - 15 = 67 and h = 93 - 30 =
        ' 63, so 63 is used.
        Dim w As Integer = CInt(Me.Width / 5.5) - 15
        Dim h As Integer = CInt(Me.Height / 2.7) - 30


        If w > h Then
            newFontSize = h
        Else
            newFontSize = w
        End If

        Dim oldFont As Font = lbl_ClockTime.Font
        lbl_ClockTime.Font = New Font(lbl_ClockTime.Font.FontFamily, newFontSize, lbl_ClockTime.Font.Style)
        ' The first old font is the form's own, shared with its other controls.
        If oldFont IsNot Me.Font Then oldFont.Dispose()
    End Sub

  
    Private Sub btn_StopAlarm_Click(sender As System.Object, e As System.EventArgs) Handles btn_StopAlarm.Click

       
        'stop the alarm
        AlarmActive = False
        btn_StopAlarm.Visible = False

        Me.BackColor = Color.DarkKhaki


    End Sub

    Private Sub AlarmStatusToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlarmStatusToolStripMenuItem.Click
        'Set the alarm status to ON or OFF
        If AlarmStatusToolStripMenuItem.Text = "Alarm is OFF" Then
            AlarmStatusToolStripMenuItem.Text = "Alarm is ON"
        Else
            AlarmStatusToolStripMenuItem.Text = "Alarm is OFF"
        End If

    End Sub

    Private Sub AlarmTimeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlarmTimeToolStripMenuItem.Click
        On Error GoTo zzzAlarmSetError

        ' A cancelled or unreadable entry makes CDate fail. The handler then leaves the alarm as it was.
        AlarmTimeToolStripMenuItem.Text = Format(CDate(InputBox("Enter the alarm time (hh:mm)", "My Big Clock", "00:00")), "h:mm tt")
        AlarmStatusToolStripMenuItem.Text = "Alarm is ON"
        Exit Sub

zzzAlarmSetError:
        Exit Sub
    End Sub
End Class
