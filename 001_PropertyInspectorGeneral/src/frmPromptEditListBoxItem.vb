''' <summary>
''' A modal prompt for entering or changing one text item: ShowDialog titles the form from the mode
''' and preloads the text, then waits until OK or Cancel closes it with the matching result.
''' </summary>
Public Class frmPromptEditListBoxItem


    Private Sub frmPromptEditListBoxItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtListBoxItem.Focus()
        txtListBoxItem.Select()

        Me.Cursor = Cursors.Default
    End Sub

    Public Overloads Function ShowDialog(ByRef formmode As String, ByVal text As String) As DialogResult
        ' The comparison is exact, so any other mode value, including "add", gets the edit title.
        If formmode = "Add" Then
            Me.Text = "Add Notes"
        Else
            Me.Text = "Edit Notes"
        End If

        txtListBoxItem.Text = text

        ShowDialog = MyBase.ShowDialog
    End Function
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Cursor = Cursors.WaitCursor


        ' Blank text keeps the dialog open with no result set; the cursor is restored first
        ' because the line above set it to waiting.
        If modGlobal.IsBlank(txtListBoxItem.Text) Then
            Me.Cursor = Cursors.Default
            MsgBox("Text cannot be blank.", MsgBoxStyle.Exclamation, "List Box Item")
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
