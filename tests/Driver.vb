Imports System.Reflection

' Drives the form the way its user and its timer do.
Friend Module Driver
    ' Raises one tick of the form's Timer1, as its interval does.
    Sub Tick(clock As frmMyBigClock)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(clock.Timer1, {EventArgs.Empty})
    End Sub

    ' Clicks an item that opens the InputBox and answers the box from inside its modal loop:
    ' types the answer and presses OK, or presses Cancel when the answer is Nothing.
    Sub ClickAndAnswer(item As ToolStripItem, answer As String)
        Using answering As New Timer() With {.Interval = 100}
            AddHandler answering.Tick,
                Sub()
                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                    If box Is Nothing Then Return
                    answering.Stop()
                    If answer Is Nothing Then
                        box.CancelButton.PerformClick()
                    Else
                        box.Controls.OfType(Of TextBox)().Single().Text = answer
                        box.AcceptButton.PerformClick()
                    End If
                End Sub
            answering.Start()
            item.PerformClick()
        End Using
    End Sub
End Module
