''' <summary>
''' Lets the user maintain the list of property section names. The list box is filled from the
''' PropertySections table on load, then changed in memory by the Add, Edit and Delete buttons and
''' by dragging items, and the table is written back only when Save is clicked. Save empties the
''' table and reinserts every list entry with its list position as SectionNumber, so the order shown
''' becomes the stored order. Until Save, all changes exist only in lstboxSections, and Cancel
''' closes without writing them.
''' </summary>
Public Class frmSectionEditor
    ''' <summary>
    ''' Set by any failed insert during the current save; reset at the start of each save and read
    ''' afterwards to decide whether the form closes.
    ''' </summary>
    Dim bSaveError As Boolean = False

    Private Sub frmSectionEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Call gfn_EnterTab(Me)
        Call GetSections()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub frmSectionEditor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GetSections()
        ' The query has no ORDER BY, so the list follows the row order the provider returns rather
        ' than SectionNumber.
        Dim strSQL As String = "SELECT * FROM PropertySections"
        Dim SQLAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, My.Settings.PIGData1ConnectionString)
        Dim tblSQL As New DataTable
        Dim counter As Integer

        SQLAdapter.Fill(tblSQL)

        If tblSQL.Rows.Count > 0 Then
            For counter = 0 To tblSQL.Rows.Count - 1
                lstboxSections.Items.Add(tblSQL.Rows(counter).Item("SectionName").ToString)
            Next
        End If

        SQLAdapter.Dispose()
        tblSQL.Dispose()

    End Sub

    ''' <summary>
    ''' strAction must be "Add", "Edit" or "Delete". Any other value changes nothing.
    ''' </summary>
    Public Function EditListBoxItems(ByVal strAction As String)
        Dim i As Integer
        i = lstboxSections.SelectedIndex
        Select Case strAction
            Case "Add"
                If frmSectionEditorDetail.ShowDialog("Add") = DialogResult.OK Then

                    ' Inserting at Items.Count appends the new name at the end, so it will be
                    ' saved with the highest SectionNumber.
                    lstboxSections.Items.Insert(lstboxSections.Items.Count, frmSectionEditorDetail.txtSection.Text)

                End If
                Call frmSectionEditorDetail.Dispose()

            Case "Edit"
                ' The selection is checked before the detail dialog opens, so an edit never starts
                ' without a target item.
                If lstboxSections.SelectedIndex = -1 Then
                    MsgBox("Please select a Section Name to edit.", vbExclamation, "Edit")
                    Exit Function
                End If

                If frmSectionEditorDetail.ShowDialog("Edit") = DialogResult.OK Then
                    ' The selected item's text is replaced in place, so its position and therefore
                    ' its saved SectionNumber stay the same.
                    i = lstboxSections.SelectedIndex
                    lstboxSections.Items(i) = frmSectionEditorDetail.txtSection.Text
                End If

                Call frmSectionEditorDetail.Dispose()

            Case "Delete"
                If lstboxSections.SelectedIndex = -1 Then
                    MsgBox("Please select a Section to delete.", vbExclamation, "Delete")
                    Exit Function
                End If

                If Not IsNothing(lstboxSections.SelectedItem) Then
                    lstboxSections.Items.Remove(lstboxSections.SelectedItem)
                End If

        End Select


    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Call EditListBoxItems("Add")

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Call EditListBoxItems("Edit")


    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Call EditListBoxItems("Delete")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim cnt As Integer

        Me.Cursor = Cursors.WaitCursor
        bSaveError = False

        'Clear lookup table first to remove and old values
        Try
            Using cnn As New OleDb.OleDbConnection((My.Settings.PIGData1ConnectionString()))
                ' The delete runs and commits on its own connection before any insert; if it fails
                ' the method exits and the table keeps its old rows.
                Dim com As New OleDb.OleDbCommand("DELETE * FROM PropertySections", cnn)
                cnn.Open()
                com.CommandType = CommandType.Text
                com.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Delete of Property Section Records ended in error.", MsgBoxStyle.Critical, "Remove Section Records")
            Exit Sub
        End Try

        ' Each row uses its own connection and Try block, so a failed insert is reported and the
        ' loop continues with the next item.
        For cnt = 0 To lstboxSections.Items.Count - 1

            Try
                Using cnn As New OleDb.OleDbConnection((My.Settings.PIGData1ConnectionString()))
                    Dim com As New OleDb.OleDbCommand("INSERT INTO [PropertySections]([SectionName],[SectionNumber])" _
                    & "VALUES (?, ?)", cnn)
                    ' OleDb binds the ? placeholders by position, not by name, so these two
                    ' AddWithValue calls must stay in the same order as the column list.
                    com.Parameters.AddWithValue("@SectionName", lstboxSections.Items(cnt).ToString)
                    ' SectionNumber is the zero-based list index; for example, the third item in
                    ' the list is stored with 2.
                    com.Parameters.AddWithValue("@SectionNumber", cnt)
                    cnn.Open()
                    com.CommandType = CommandType.Text
                    com.ExecuteNonQuery()
                    cnn.Close()
                End Using
            Catch ex As Exception
                bSaveError = True
                MsgBox("Insert failed with error: " & ex.Message, MsgBoxStyle.Critical, "Save Template")
            End Try

        Next

        ' The dialog closes only when no insert of this save has set bSaveError.
        Me.Cursor = Cursors.Default
        If bSaveError = False Then
            MsgBox("Property Sections List saved successfully.", MsgBoxStyle.Information, "Save Sections")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Index of the item under the pointer when the left button went down; IndexFromPoint gives -1
    ''' over empty space, which disables dragging.
    ''' </summary>
    Private startIndex As Long
    Private Sub lstboxSections_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstboxSections.MouseDown
        If e.Button = MouseButtons.Left Then
            Me.startIndex = Me.lstboxSections.IndexFromPoint(e.X, e.Y)
        End If
    End Sub

    Private Sub lstboxSections_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstboxSections.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim newIndex As Integer = Me.lstboxSections.IndexFromPoint(e.X, e.Y)
            ' Each time the pointer enters a different item, the two entries swap and startIndex
            ' follows the pointer. Dragging item 0 down to 2 swaps 0 with 1, then 1 with 2,
            ' leaving the dragged name at 2 and moving the others up one place.
            If Me.startIndex <> -1 And newIndex <> -1 And newIndex <> Me.startIndex Then
                Dim tmpstr As String = Me.lstboxSections.Items(newIndex).ToString
                Me.lstboxSections.Items(newIndex) = Me.lstboxSections.Items(Me.startIndex).ToString
                Me.lstboxSections.Items(Me.startIndex) = tmpstr
                Me.startIndex = newIndex
            End If
        End If
    End Sub

End Class
