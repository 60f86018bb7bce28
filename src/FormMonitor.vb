''' <summary>
''' Each TimerMonitor tick asks the unit for its live rpm and valve position through AVR_ReadMonitor
''' and shows both, or "error" on both when comErr reports a failed exchange; closing the window
''' stops the timer.
''' </summary>
Public Class FormMonitor

    Private Sub TimerMonitor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMonitor.Tick
        Call AVR_ReadMonitor()
        If comErr = 0 Then
            LabelRpm.Text = AvrRpm
            LabelPvPosition.Text = AvrPvPosition
        Else
            LabelRpm.Text = "error"
            LabelPvPosition.Text = "error"
        End If
    End Sub

    Private Sub FormMonitor_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        TimerMonitor.Enabled = False
    End Sub

End Class
