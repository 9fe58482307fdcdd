<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the user at the dialogs that a job opens. A Windows Forms timer ticks inside a dialog's
''' modal loop: it types the next reply's text, if any, into the field that has the focus and presses
''' the reply's button; a dialog with no reply left is cancelled. Each dialog's title is noted in Asked.
''' </summary>
Public Class User
    Implements IDisposable

    Public ReadOnly Asked As New List(Of String)
    ReadOnly pending As New Queue(Of String())
    ReadOnly timer As New Timer With {.Interval = 50}

    Public Sub New()
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
    End Sub

    Public Sub Replies(button As String, Optional typed As String = Nothing)
        pending.Enqueue({button, typed})
    End Sub

    Sub Answer(sender As Object, e As EventArgs)
        Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(form) form.Modal AndAlso form.Visible)
        If dialog Is Nothing Then Return
        Asked.Add(dialog.Text)
        If pending.Count = 0 Then
            dialog.DialogResult = DialogResult.Cancel
            Return
        End If
        Dim reply = pending.Dequeue()
        If reply(1) IsNot Nothing Then dialog.ActiveControl.Text = reply(1)
        dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = reply(0)).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
