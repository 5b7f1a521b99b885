''' <summary>
''' Lists client records from the Clients table of a dataset owned by frmMain in a GridEX grid, with
''' type-ahead search and add, edit and delete buttons. The grid is bound to that shared dataset, so
''' rows filled or deleted here are the same rows other forms see through frmMain. Add and edit open
''' frmClientsDetail as a modal dialog with a mode string, saving the current ID in tmpClientID
''' first so the grid can return to that client afterwards. Deletes are written to the database
''' through frmMain's shared table adapter.
''' </summary>
Public Class frmClients
    ''' <summary>
    ''' Holds the ID of the row selected before a dialog opens; Add leaves it unchanged when the
    ''' grid is empty, so it then keeps its earlier value (0 on first use).
    ''' </summary>
    Public tmpClientID As Long

    Private Sub frmClients_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized

        ' Fills only when the cached table is empty, so reopening the form reuses rows already
        ' loaded rather than querying the database again.
        If frmMain.PIGData1DataSet.Clients.Rows.Count = 0 Then
            frmMain.ClientsTableAdapter.Fill(frmMain.PIGData1DataSet.Clients)
        End If

        Me.grdEX1.SetDataBinding(frmMain.PIGData1DataSet, "Clients")

        ' Selects the first row only when one exists, so Row is never set on an empty grid.
        If Me.grdEX1.RowCount <> 0 Then
            Me.grdEX1.Row = 0
        End If

        Me.txtSearch.Focus()
        Me.txtSearch.SelectAll()

        Cursor = Cursors.Default
    End Sub

    Private Sub frmClients_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means the default instance is created afresh the next time frmClients
        ' is referenced.
        Me.Dispose()
    End Sub

    Private Sub frmClients_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Keeps the grid just below the search box and sizes it from the form's current dimensions
        ' on every resize, including the maximize done on load.
        grdEX1.Top = txtSearch.Bottom + 13
        grdEX1.Height = Me.Height - 135
        grdEX1.Width = Me.Width - 35
    End Sub


    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        Dim rowFound As Boolean
        Dim columnSort As String

        columnSort = ""

        ' Searches the column the grid is sorted by: several sort keys fall back to Last Name, one
        ' key uses its own column, and no keys leave columnSort empty so no Case matches.
        If grdEX1.RootTable.SortKeys.Count > 1 Then
            columnSort = "Last Name"
        Else
            For Each gridEXSortKey As Janus.Windows.GridEX.GridEXSortKey In grdEX1.RootTable.SortKeys
                columnSort = gridEXSortKey.Column.Key
                Exit For
            Next
        End If

        Select Case columnSort
            Case "ID"
                rowFound = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("ID"), CType(10, Janus.Windows.GridEX.ConditionOperator), Me.txtSearch.Text, -1, 1)
            Case "First Name"
                rowFound = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("First Name"), CType(10, Janus.Windows.GridEX.ConditionOperator), Me.txtSearch.Text, -1, 1)
            Case "Last Name"
                rowFound = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("Last Name"), CType(10, Janus.Windows.GridEX.ConditionOperator), Me.txtSearch.Text, -1, 1)
        End Select

        ' A failed search, or a sort on any column other than the three handled, leaves rowFound
        ' False and moves to the first row.
        If Not rowFound Then
            If Me.grdEX1.RowCount > 0 Then
                Me.grdEX1.Row = 0
            End If
        End If

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim SQL As String
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim isRowFound As Boolean

        Cursor = Cursors.WaitCursor

        ' Find if there are any clients in the grid
        If grdEX1.RowCount > 0 Then
            ' Store the current Client ID, in case we cancel changes
            tmpClientID = CLng(grdEX1.GetValue("ID").ToString)
        End If

        ' On OK, MAX(ID) read directly from the database is taken as the new client's ID, so the
        ' new record must already be in the database and hold the largest ID.
        If frmClientsDetail.ShowDialog("Add") = DialogResult.OK Then
            SQL = "SELECT MAX(ID) as NewClientID FROM Clients"

            da = New OleDb.OleDbDataAdapter(SQL, My.Settings.PIGData1ConnectionString)
            dt = New DataTable

            da.Fill(dt)

            ' The ID is written into whatever row is current, then the whole table is refilled and
            ' Find moves to the row with that ID.
            grdEX1.CurrentRow.BeginEdit()
            grdEX1.CurrentRow.Cells("ID").Value = dt.Rows(0).Item("NewClientID").ToString
            grdEX1.CurrentRow.EndEdit()

            ' Need to refresh the grid as the above just adds the row
            '  but doesn't fill in the fields from a database query
            frmMain.ClientsTableAdapter.Fill(frmMain.PIGData1DataSet.Clients)

            grdEX1.Find(grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, dt.Rows(0).Item("NewClientID"), -1, 1)

        Else
            ' On cancel, the selection goes back to the client remembered in tmpClientID.
            isRowFound = grdEX1.Find(grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, tmpClientID, -1, 1)
        End If

        ' Disposing the dialog after each use means the next ShowDialog works on a fresh default
        ' instance.
        frmClientsDetail.Dispose()

        Cursor = Cursors.Default
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Setting OK lets a caller that opened this form with ShowDialog see it was closed by the
        ' button.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Dim isRowFound As Boolean

        Cursor = Cursors.WaitCursor

        If grdEX1.RowCount = 0 Then
            MsgBox("There are no Clients currently set up.", vbOKOnly, "Edit Client")
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Store the current Client ID, in case we cancel changes
        tmpClientID = CLng(grdEX1.GetValue("ID").ToString)

        ' Edit only reselects the edited client by its stored ID; the double-click handler also
        ' calls Refetch first.
        If frmClientsDetail.ShowDialog("Edit") = DialogResult.OK Then
            isRowFound = grdEX1.Find(grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, tmpClientID, -1, 1)
        End If

        frmClientsDetail.Dispose()

        Cursor = Cursors.Default
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Warning - can't undo the Delete

        Dim MsgText As String
        Dim deleteRowPosition As Integer

        Cursor = Cursors.WaitCursor

        Dim actRow() As Janus.Windows.GridEX.GridEXRow = grdEX1.GetCheckedRows()
        Dim row As Janus.Windows.GridEX.GridEXRow

        If actRow.Length = 0 Then
            MessageBox.Show("No records selected.", "Delete Client", MessageBoxButtons.OK)
            Cursor = Cursors.Default
            Exit Sub
        End If

        MsgText = String.Format("You are about to delete {0} client record(s)." & vbCrLf &
                                "Are you sure you want to continue?", actRow.Length)

        If MessageBox.Show(MsgText, "Delete Client", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' Remembers the cursor row so selection stays near it; for example, position 3 with 3
            ' of 6 rows deleted leaves RowCount 3, which is at least 3, so Row becomes 2.
            deleteRowPosition = grdEX1.CurrentRow.Position

            For Each row In actRow
                ' Deleting through the DataRowView marks each checked row deleted in frmMain's
                ' shared table; nothing reaches the database until Update below.
                DirectCast(row.DataRow, DataRowView).Delete()
            Next

            If grdEX1.RowCount <> 0 Then
                ' Position 0 becomes 1 so the first branch selects row 0 rather than -1.
                If deleteRowPosition = 0 Then deleteRowPosition = 1
                Try
                    If grdEX1.RowCount >= deleteRowPosition Then
                        grdEX1.Row = deleteRowPosition - 1
                    Else
                        ' If Row cannot be set here, the Catch falls back to the last remaining
                        ' row.
                        grdEX1.Row = deleteRowPosition
                    End If
                Catch
                    ' Was the last row we deleted so just go to the previous row
                    grdEX1.Row = grdEX1.RowCount - 1
                End Try
            End If

            Try
                ' AcceptChanges runs only if Update succeeds, so on failure the message is shown
                ' and the deletions stay pending in the table.
                frmMain.ClientsTableAdapter.Update(frmMain.PIGData1DataSet.Clients)
                ' Accept any rows changed in the memory table, so the Table Adapter
                ' doesn't just assume the two are in synch
                frmMain.PIGData1DataSet.Clients.AcceptChanges()

            Catch ex As Exception
                MsgBox("Database update failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Delete Client")
            End Try
        End If

        Cursor = Cursors.Default
    End Sub

    Private Sub grdEX1_DoubleClick(sender As Object, e As EventArgs) Handles grdEX1.DoubleClick
        Dim isRowFound As Boolean

        Cursor = Cursors.WaitCursor

        If grdEX1.RowCount = 0 Then
            MsgBox("There are no Clients currently set up.", vbOKOnly, "Edit Client")
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Store the current Client ID, in case we cancel changes
        tmpClientID = CLng(grdEX1.GetValue("ID").ToString)

        ' Same flow as the Edit button, but Refetch makes the grid reread its bound data before
        ' the edited client is found again.
        If frmClientsDetail.ShowDialog("Edit") = DialogResult.OK Then
            ' Tell the grid to update itself
            grdEX1.Refetch()

            isRowFound = grdEX1.Find(grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, tmpClientID, -1, 1)
        End If

        frmClientsDetail.Dispose()

        Cursor = Cursors.Default
    End Sub
End Class
