''' <summary>
''' On load moves the valve to TestPosition's value with one AVR_MovePv exchange, shows that value,
''' and reports comErr as "ok" on light green or "error" on salmon. FormPvOpen overrides
''' TestPosition to run the same test at the open position.
''' </summary>
Public Class FormPvClose

    ''' <summary>
    ''' The position on the main window that the valve is moved to.
    ''' </summary>
    Protected Overridable ReadOnly Property TestPosition As NumericUpDown
        Get
            Return Form1.PvClosePosition
        End Get
    End Property

    Private Sub FormPvClose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AVR_MovePv(TestPosition.Value)
        LabelPosition.Text = TestPosition.Value
        If comErr = 0 Then
            LabelResult.BackColor = Color.LightGreen
            LabelResult.Text = "ok"
        Else
            LabelResult.BackColor = Color.Salmon
            LabelResult.Text = "error"
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

End Class
