''' <summary>
''' Shows condition records in a grid bound to the dataset and table adapter owned by frmMain, and
''' fills that table from the database only when it holds no rows. Typing in the search box moves
''' the grid to a row whose sorted column begins with the text. Add and edit open
''' frmConditionsDetail modally, then move the grid to a row by ID: either the detail form's ID or
''' the ID saved in tmpConditionID before the dialog opened. Delete removes the checked rows from
''' the dataset and writes them back through the adapter.
''' </summary>
Public Class frmConditions
    ''' <summary>
    ''' Holds the ID of the current row, saved just before a detail dialog opens so the grid can
    ''' return to that row. It stays empty if Add is used on an empty grid.
    ''' </summary>
    Public tmpConditionID As String = String.Empty

    Private Sub frmConditions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor

        Me.WindowState = FormWindowState.Maximized

        ' Rows already loaded by frmMain or by an earlier opening of this form are reused. A
        ' database table with no rows is queried again on every load.
        If frmMain.PIGData1DataSet.Conditions.Rows.Count = 0 Then
            frmMain.ConditionsTableAdapter.Fill(frmMain.PIGData1DataSet.Conditions)
        End If

        Me.grdEX1.SetDataBinding(frmMain.PIGData1DataSet, "Conditions")
        ' Sets a current row so the later GetValue("ID") calls in add and edit have a row to read.
        If Me.grdEX1.RowCount <> 0 Then Me.grdEX1.Row = 0

        Me.txtSearch.Focus()
        Me.txtSearch.SelectAll()
        Cursor = Cursors.Default
    End Sub

    Private Sub frmConditions_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The grid is kept 13 pixels below the search box, and its height and width follow the
        ' form with fixed margins.
        Me.grdEX1.Top = Me.txtSearch.Bottom + 13
        Me.grdEX1.Height = Me.Height - 135
        Me.grdEX1.Width = Me.Width - 35
    End Sub

    Private Sub frmConditions_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Dim Found As Boolean
        Dim SortKeyColumn As String = ""
        ' Only the first sort key counts. With no sort key, or a sort on a column other than ID or
        ' Description, no search runs and Found stays False.
        For Each sk As Janus.Windows.GridEX.GridEXSortKey In Me.grdEX1.RootTable.SortKeys
            SortKeyColumn = sk.Column.Key
            Exit For
        Next
        Select Case SortKeyColumn
            Case "ID"
                Found = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.BeginsWith, Me.txtSearch.Text, -1, 1)
            Case "Description"
                Found = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("Description"), Janus.Windows.GridEX.ConditionOperator.BeginsWith, Me.txtSearch.Text, -1, 1)
        End Select
        If Not Found Then
            If Me.grdEX1.RowCount > 0 Then Me.grdEX1.Row = 0
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Cursor = Cursors.WaitCursor
        ' The limit is checked against the grid's row count, so exactly 20 rows blocks the add.
        If Me.grdEX1.RowCount = 20 Then
            Cursor = Cursors.Default
            MsgBox("You have reached the maximum limit of 20 conditions. No more can be added.", MsgBoxStyle.Critical, "Conditions")
            Exit Sub
        End If
        ' Saved so that a cancelled dialog can put the grid back on the row that was current
        ' before.
        If Me.grdEX1.RowCount > 0 Then tmpConditionID = Me.grdEX1.GetValue("ID").ToString

        If frmConditionsDetail.ShowDialog("Add") = Windows.Forms.DialogResult.OK Then
            Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, frmConditionsDetail.txtID.Text, -1, 1)
        Else
            Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, tmpConditionID, -1, 1)
        End If
        ' After Dispose, the next use of the default instance frmConditionsDetail creates a new
        ' form, so no state is carried over from the last dialog.
        frmConditionsDetail.Dispose()
        Cursor = Cursors.Default
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim checkedList As Janus.Windows.GridEX.GridEXRow()
        Dim msg As String
        Dim msgResult As DialogResult
        Dim selRow As Janus.Windows.GridEX.GridEXRow

        Cursor = Cursors.WaitCursor

        checkedList = Me.grdEX1.GetCheckedRows()
        If checkedList.Length = 0 Then
            MessageBox.Show("No records selected.", "Delete Condition", MessageBoxButtons.OK)
            Cursor = Cursors.Default
            Exit Sub
        End If

        msg = String.Format("You are about to delete {0} condition record(s)." + ControlChars.CrLf + _
                "Are you sure you want to continue?", checkedList.Length)
        msgResult = MessageBox.Show(msg, "Delete Condition", MessageBoxButtons.YesNo)
        If msgResult = DialogResult.Yes Then
            For Each selRow In checkedList
                ' This only marks the rows as deleted in the dataset. Nothing reaches the database
                ' until Update runs. If Update throws, AcceptChanges is skipped and the rows stay
                ' marked as deleted.
                DirectCast(selRow.DataRow, DataRowView).Delete()
            Next

            Try
                frmMain.ConditionsTableAdapter.Update(frmMain.PIGData1DataSet.Conditions)
                frmMain.PIGData1DataSet.Conditions.AcceptChanges()
            Catch ex As System.Exception
                MsgBox("Database update failed with error: " + ex.Message, MsgBoxStyle.OkOnly, "Delete Condition")
            End Try
        End If

        Cursor = Cursors.Default
    End Sub

    Private Sub grdEX1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdEX1.DoubleClick
        Cursor = Cursors.WaitCursor
        If Me.grdEX1.RowCount = 0 Then
            MsgBox("There are no Conditions currently set up.", MsgBoxStyle.OkOnly, "Edit Condition")
            Cursor = Cursors.Default
            Exit Sub
        Else
            tmpConditionID = Me.grdEX1.GetValue("ID").ToString
        End If
        If frmConditionsDetail.ShowDialog("Edit") = Windows.Forms.DialogResult.OK Then
            ' The edited row is found by the ID saved before the dialog opened. btnEdit instead
            ' searches by the ID shown in the detail form.
            Me.grdEX1.Refetch()
            Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, Me.tmpConditionID, -1, 1)
        End If
        frmConditionsDetail.Dispose()
        Cursor = Cursors.Default
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Cursor = Cursors.WaitCursor
        If Me.grdEX1.RowCount = 0 Then
            MsgBox("There are no Conditions currently set up.", MsgBoxStyle.OkOnly, "Edit Conditions")
            Cursor = Cursors.Default
            Exit Sub
        Else
            tmpConditionID = Me.grdEX1.GetValue("ID").ToString
        End If
        If frmConditionsDetail.ShowDialog("Edit") = Windows.Forms.DialogResult.OK Then
            Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, frmConditionsDetail.txtID.Text, -1, 1)
        End If
        frmConditionsDetail.Dispose()
        Cursor = Cursors.Default
    End Sub

End Class
