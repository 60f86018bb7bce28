Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts with the stand-in's default adapter and unit, nothing connected yet, and a
''' new main window: the default instance that Controller_mod fills and reads. The windows
''' that a test opened are disposed after it, so that the next one gets new default instances.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Protected ReadOnly Form As Form1

    Protected Sub New()
        For Each name In {"DALVELIN_STUB_ADAPTER", "DALVELIN_STUB_DEVICE", "DALVELIN_STUB_RPM"}
            Environment.SetEnvironmentVariable(name, Nothing)
        Next
        StuckEepromCell = -1
        ftConnectStatus = 0
        avrConnectStatus = 0
        comErr = 0
        Form = My.MyProject.Forms.Form1
        Form.Timer1.Enabled = False 'the tests tick it themselves
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each window In Application.OpenForms.Cast(Of Form).ToList()
            window.Dispose()
        Next
    End Sub

    ''' <summary>Calls a window's private event handler, such as a timer's Tick.</summary>
    Protected Shared Sub Raise(ByVal target As Object, ByVal handler As String)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>A private field of Windows Forms, on target's class or a base class.</summary>
    Private Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Dim type = target.GetType()

        Do While type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>
    ''' Runs action while answering the modal windows that it opens: a file dialog is given
    ''' fileName and confirmed, a message box is recorded and closed. Returns the messages.
    ''' </summary>
    Protected Shared Function Answering(ByVal action As Action, Optional ByVal dialog As FileDialog = Nothing, Optional ByVal fileName As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}

        AddHandler timer.Tick,
            Sub()
                If dialog IsNot Nothing AndAlso CType(Field(dialog, "form"), Form).Visible Then
                    CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = fileName
                    CType(Field(dialog, "openSaveButton"), Button).PerformClick()
                End If
                For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    messages.Add(Field(box, "msgbox_text"))
                    box.Close()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function

End Class
