''' <summary>
''' A form keeps two list boxes in step: one holds note text and the other holds running numbers, so
''' row i of each belongs together. Selections are mirrored by the two SelectedIndexChanged
''' handlers, and scrolling is mirrored by a nested NativeWindow that watches each list's vertical
''' scroll messages. Adding, editing and deleting go through EditListBoxItems, which opens a prompt
''' dialog for adds and edits. Left-dragging from the pre-defined list copies into the notes list or
''' the comments box, but the drop handlers read that list's current selection instead of the
''' dragged data.
''' </summary>
Public Class frmTempTest2
    ''' <summary>
    ''' Set once in Load, after both lists are filled, and links the notes list to its numbers list
    ''' for scrolling.
    ''' </summary>
    Private lbss As ListBoxSyncScroll
    Private iSelectedIndex As Integer

    Private m_DragSource As ListBox = Nothing

    Private Sub frmTempTest2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lstboxNotes.Items.Clear()
        Me.lstboxNotesNumbers.Items.Clear()
        ' Both lists get ten rows, so "Item1" pairs with 1 and "Item10" pairs with 10.
        For i As Integer = 1 To 10
            Me.lstboxNotes.Items.Add("Item" & i)
            Me.lstboxNotesNumbers.Items.Add(i)
        Next i

        lbss = New ListBoxSyncScroll(Me.lstboxNotes, Me.lstboxNotesNumbers)

        Me.lstboxPreDefined.Items.Clear()
        For i As Integer = 1 To 10
            Me.lstboxPreDefined.Items.Add("Pre-Defined" & i)
        Next
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        EditListBoxItems("Add", "", Me.lstboxNotes, Me.lstboxNotesNumbers)

    End Sub

    ''' <summary>
    ''' strAction picks the branch. ctrl is the list whose selection drives the action, and ctrl2 is
    ''' the numbers list that Add and Delete keep aligned with it.
    ''' </summary>
    Function EditListBoxItems(ByVal strAction As String, ByVal tbpSelected As String, ByVal ctrl As ListBox, ByVal ctrl2 As ListBox)

        Dim iIndex As Integer = Nothing
        ' The index is taken before any change, so Delete can later remove the number row at the
        ' same position as the note it removed.
        iIndex = ctrl.SelectedIndex

        Select Case strAction
            Case "Add"
                ' Appending "" turns a missing selection (Nothing) into an empty string, so the
                ' prompt still gets text when nothing is selected.
                If frmPromptEditListBoxItem.ShowDialog("Add", ctrl.SelectedItem & "") = Windows.Forms.DialogResult.OK Then
                    ctrl.Items.Insert(ctrl.Items.Count, frmPromptEditListBoxItem.txtListBoxItem.Text)
                    ' The number is the count before inserting plus one, so with 10 rows the new
                    ' row reads "11".
                    ctrl2.Items.Insert(ctrl2.Items.Count, CStr(ctrl2.Items.Count + 1))
                End If
                ' The dialog is disposed whether the user confirmed or cancelled.
                frmPromptEditListBoxItem.Dispose()
            Case "Edit"
                ' A SelectedIndex of -1 means no row is selected.
                If ctrl.SelectedIndex = -1 Then
                    MsgBox("No item selected.", MsgBoxStyle.Exclamation, "Edit")
                Else
                    If frmPromptEditListBoxItem.ShowDialog("Edit", ctrl.SelectedItem.ToString) = Windows.Forms.DialogResult.OK Then
                        iIndex = ctrl.SelectedIndex
                        ' Only the text is replaced. Positions don't change, so the numbers list
                        ' is left alone.
                        ctrl.Items.Item(iIndex) = frmPromptEditListBoxItem.txtListBoxItem.Text
                    End If
                    frmPromptEditListBoxItem.Dispose()
                End If
            Case "Delete"
                ' Nothing happens with no selection. Numbers are not renumbered, so deleting row 3
                ' of 10 leaves 1, 2, 4 … 10.
                If Not IsNothing(ctrl.SelectedItem) Then
                    ctrl.Items.Remove(ctrl.SelectedItem)
                    ctrl2.Items.RemoveAt(iIndex)
                End If
        End Select

    End Function

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        'Firstly get control
        '-------------------
        Dim childControl() As Control = Nothing
        Dim childControl2() As Control = Nothing
        Dim ControlSource, ControlSource2 As Control

        ControlSource = Nothing
        ' Passing True also searches nested containers. The first match is used, and the variable
        ' stays Nothing when there is none.
        childControl = Me.Controls.Find("lstboxNotes", True)
        If childControl.Length > 0 Then
            ControlSource = childControl(0)
        End If

        ControlSource2 = Nothing
        childControl2 = Me.Controls.Find("lstboxNotesNumbers", True)
        If childControl2.Length > 0 Then
            ControlSource2 = childControl2(0)
        End If

        EditListBoxItems("Delete", "", ControlSource, ControlSource2)
    End Sub

    Private Sub lstboxNotes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstboxNotes.DoubleClick
        EditListBoxItems("Edit", "", Me.lstboxNotes, Me.lstboxNotes)
    End Sub

    Private Sub lstboxNotes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstboxNotes.SelectedIndexChanged
        ' Each list's handler copies its index to the other list, so choosing a row in either list
        ' highlights the same row in both.
        Me.lstboxNotesNumbers.SelectedIndex = Me.lstboxNotes.SelectedIndex
    End Sub

    Private Sub lstboxNotesNumbers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstboxNotesNumbers.SelectedIndexChanged
        Me.lstboxNotes.SelectedIndex = Me.lstboxNotesNumbers.SelectedIndex
    End Sub


    Private Sub lstboxNotes_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstboxNotes.DragDrop
        ' The pre-defined list's selection is added, with its number, as Add does; nothing when
        ' nothing is selected.
        If lstboxPreDefined.SelectedItem Is Nothing Then Exit Sub
        lstboxNotes.Items.Add(lstboxPreDefined.SelectedItem.ToString)
        ' This uses the same count-plus-one numbering as Add.
        lstboxNotesNumbers.Items.Add(CStr(lstboxNotesNumbers.Items.Count + 1))
    End Sub

    Private Sub lstboxNotes_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstboxNotes.DragEnter
        ' The drop only takes place if an effect other than None is set here.
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub lstboxPreDefined_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstboxPreDefined.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Clicking blank space below the last item gives NoMatches, so no drag starts.
            Dim iItemIndex As Integer = Me.lstboxPreDefined.IndexFromPoint(New Point(e.X, e.Y))
            If iItemIndex <> ListBox.NoMatches Then
                Me.lstboxNotes.DoDragDrop(Me.lstboxPreDefined.Items(iItemIndex), DragDropEffects.Copy)
            End If
        End If
    End Sub

    Private Sub txtTempComments_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtTempComments.DragDrop
        ' With empty comments the result starts with a line break. Nothing selected adds nothing.
        If lstboxPreDefined.SelectedItem Is Nothing Then Exit Sub
        txtTempComments.Text = txtTempComments.Text + vbNewLine + lstboxPreDefined.SelectedItem.ToString
    End Sub

    Private Sub txtTempComments_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtTempComments.DragEnter
        e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Subclasses a list's window through NativeWindow. One instance handles each direction, and
    ''' the constructor builds the reverse instance with the roles swapped.
    ''' </summary>
    Private Class ListBoxSyncScroll
        Inherits System.Windows.Forms.NativeWindow
        ''' <summary>
        ''' The Windows message for vertical scroll bar actions.
        ''' </summary>
        Private Const WM_VSCROLL As Integer = &H115
        Private sourceLB As ListBox
        Private targetLB As ListBox
        Private bidirectional As ListBoxSyncScroll

        ''' <summary>
        ''' Used only for the reverse instance, so building it doesn't start another pair
        ''' recursively.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Sub New(ByVal lb1 As ListBox, ByVal lb2 As ListBox)
            sourceLB = lb1
            targetLB = lb2
            If lb1 IsNot Nothing Then
                Me.AssignHandle(lb1.Handle)
            End If
            ' The reverse instance listens to lb2 and drives lb1.
            bidirectional = New ListBoxSyncScroll()
            bidirectional.sourceLB = lb2
            bidirectional.targetLB = lb1
            If lb2 IsNot Nothing Then
                bidirectional.AssignHandle(lb2.Handle)
            End If
        End Sub

        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            ' The base handler runs first so the source's TopIndex is already updated: dragging
            ' the thumb until row 5 is on top gives TopIndex 4, which is then copied.
            MyBase.WndProc(m)
            If m.Msg = WM_VSCROLL AndAlso targetLB IsNot Nothing Then
                ' Only scroll bar messages are relayed. Once the normal handler has scrolled this
                ' list, the other list's first visible row is set to match this one's.
                targetLB.TopIndex = sourceLB.TopIndex
            End If
        End Sub

    End Class

End Class
