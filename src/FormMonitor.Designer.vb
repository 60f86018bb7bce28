<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMonitor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelRpm = New System.Windows.Forms.Label()
        Me.LabelPvPosition = New System.Windows.Forms.Label()
        Me.TimerMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Engine RPM"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "PV Position"
        '
        'LabelRpm
        '
        Me.LabelRpm.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelRpm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRpm.Location = New System.Drawing.Point(100, 15)
        Me.LabelRpm.Name = "LabelRpm"
        Me.LabelRpm.Size = New System.Drawing.Size(80, 20)
        Me.LabelRpm.TabIndex = 2
        Me.LabelRpm.Text = "---"
        Me.LabelRpm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPvPosition
        '
        Me.LabelPvPosition.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelPvPosition.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPvPosition.Location = New System.Drawing.Point(100, 41)
        Me.LabelPvPosition.Name = "LabelPvPosition"
        Me.LabelPvPosition.Size = New System.Drawing.Size(80, 20)
        Me.LabelPvPosition.TabIndex = 3
        Me.LabelPvPosition.Text = "---"
        Me.LabelPvPosition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerMonitor
        '
        Me.TimerMonitor.Enabled = True
        Me.TimerMonitor.Interval = 1000
        '
        'FormMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(194, 75)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelRpm)
        Me.Controls.Add(Me.LabelPvPosition)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMonitor"
        Me.Text = "Monitor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelRpm As System.Windows.Forms.Label
    Friend WithEvents LabelPvPosition As System.Windows.Forms.Label
    Friend WithEvents TimerMonitor As System.Windows.Forms.Timer
End Class
