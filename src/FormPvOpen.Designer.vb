<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPvOpen
    Inherits DalveLin.FormPvClose

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'FormPvOpen
        '
        Me.Name = "FormPvOpen"
        Me.Text = "Test Open"
        Me.ResumeLayout(False)

    End Sub
End Class
