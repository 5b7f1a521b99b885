''' <summary>
''' Two list boxes are kept filled from one text box. The Add, Edit and Delete buttons all go
''' through EditListBoxItems, which applies the same index-based change to lstboxItems and ListBox2.
''' Holding the left button down and moving over a list reorders items within that list only. A
''' mouse-down records the pressed index in startIndex, which both lists share. Each mouse-move then
''' swaps the item under the pointer with that index and advances startIndex, so the pressed item
''' travels along with the pointer.
''' </summary>
Public Class frmTempTest
    ''' <summary>
    ''' Index of the item being dragged; it is -1 when the press missed every item, because
    ''' IndexFromPoint returns -1 there.
    ''' </summary>
    Dim startIndex As Long

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        EditListBoxItems("Add")
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        EditListBoxItems("Edit")
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        EditListBoxItems("Delete")
    End Sub


    ''' <summary>
    ''' The function never assigns a result, so it returns Nothing. An action string other than the
    ''' three cases leaves both lists unchanged.
    ''' </summary>
    Public Function EditListBoxItems(ByVal strAction As String) As Object
        Dim idx As Integer = Nothing
        If strAction <> "Delete" Then
            If txtListBoxText.Text.Length = 0 Then
                MessageBox.Show("Please enter Section Text")
                Exit Function
            End If
        End If
        Select Case strAction
            Case "Add"
                ' Inserting puts the new text before the selection. With nothing selected it goes
                ' to the top; with item 2 selected it lands at 2 and the old item moves to 3.
                If lstboxItems.SelectedIndex = -1 Then
                    lstboxItems.Items.Insert(0, txtListBoxText.Text)
                    ListBox2.Items.Insert(0, txtListBoxText.Text)
                Else
                    idx = lstboxItems.SelectedIndex
                    lstboxItems.Items.Insert(idx, txtListBoxText.Text)
                    ListBox2.Items.Insert(idx, txtListBoxText.Text)
                End If
            Case "Edit"
                If Not IsNothing(lstboxItems.SelectedItem) Then
                    idx = lstboxItems.SelectedIndex
                    ' Edit overwrites by lstboxItems' index in both lists, so ListBox2 must hold
                    ' at least as many items.
                    lstboxItems.Items.Item(idx) = txtListBoxText.Text
                    ListBox2.Items.Item(idx) = txtListBoxText.Text
                End If
            Case "Delete"
                If Not IsNothing(lstboxItems.SelectedItem) Then
                    ' Removal is by value, each list using its own selected item.
                    lstboxItems.Items.Remove(lstboxItems.SelectedItem)
                    ListBox2.Items.Remove(ListBox2.SelectedItem)
                End If
        End Select
    End Function

    Private Sub lstboxItems_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstboxItems.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.startIndex = Me.lstboxItems.IndexFromPoint(New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub lstboxItems_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstboxItems.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim index As Integer = Me.lstboxItems.IndexFromPoint(New Point(e.X, e.Y))

            ' Trace: pressing item 1 sets startIndex 1; entering item 2 swaps items 1 and 2 and
            ' sets startIndex 2; entering item 3 swaps again.
            If Me.startIndex <> -1 And index <> -1 And index <> Me.startIndex Then
                Dim item As String = Me.lstboxItems.Items.Item(index).ToString()
                Me.lstboxItems.Items(index) = Me.lstboxItems.Items.Item(CInt(Me.startIndex)).ToString()
                Me.lstboxItems.Items(CInt(Me.startIndex)) = item
                Me.startIndex = index
            End If
        End If
    End Sub

    Private Sub ListBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.startIndex = Me.ListBox2.IndexFromPoint(New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub ListBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox2.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim index As Integer = Me.ListBox2.IndexFromPoint(New Point(e.X, e.Y))

            ' This swaps within ListBox2 only, leaving lstboxItems' order untouched.
            If Me.startIndex <> -1 And index <> -1 And index <> Me.startIndex Then
                Dim item As String = Me.ListBox2.Items.Item(index).ToString()
                Me.ListBox2.Items(index) = Me.ListBox2.Items.Item(CInt(Me.startIndex)).ToString()
                Me.ListBox2.Items(CInt(Me.startIndex)) = item
                Me.startIndex = index
            End If
        End If
    End Sub

    ''' <summary>
    ''' The handler is empty, so clicking btnPic1 does nothing.
    ''' </summary>
    Private Sub btnPic1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPic1.Click
    End Sub
End Class
