''' <summary>
''' The close test's window, moving the valve to the open position instead.
''' </summary>
Public Class FormPvOpen

    Protected Overrides ReadOnly Property TestPosition As NumericUpDown
        Get
            Return Form1.PvOpenPosition
        End Get
    End Property

End Class
