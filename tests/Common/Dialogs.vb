' Test helper: answers the modal dialogs a job opens (message boxes and the programs' own forms)
' from a timer on the UI thread, and keeps what each message box said.
Imports System.Linq
Imports System.Reflection

Public Module Dialogs
    Public ReadOnly Messages As New List(Of String) ' "caption: text" of each message box, in order
    Private ReadOnly answers As New Queue(Of String) ' buttons to press in the message boxes, in order
    Private ReadOnly handlers As New Queue(Of Action(Of Form)) ' what to do with each other modal form
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents tmr As New Timer With {.Interval = 50}

    ' Starts answering: message boxes get the given buttons in turn, then their first button.
    Public Sub Answer(ParamArray buttons() As String)
        Messages.Clear() : answers.Clear() : handlers.Clear() : seen.Clear()
        For Each b In buttons
            answers.Enqueue(b)
        Next
        tmr.Start()
    End Sub

    ' The next modal form of the program that opens is handed to handler (which fills and closes it).
    Public Sub OnForm(handler As Action(Of Form))
        handlers.Enqueue(handler)
        tmr.Start()
    End Sub

    Public Function Said(part As String) As Boolean
        Return Messages.Any(Function(m) m.Contains(part))
    End Function

    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse seen.Contains(f) OrElse Not f.Visible Then Continue For
            seen.Add(f)
            If f.GetType().FullName.EndsWith("MessageBoxForm") Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Messages.Add(f.Text & ": " & text)
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                Dim want = If(answers.Count > 0, answers.Dequeue(), buttons(0).Text)
                buttons.First(Function(b) b.Text.Replace("&", "") = want).PerformClick()
            ElseIf handlers.Count > 0 Then
                handlers.Dequeue()(f)
            Else
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub
End Module
