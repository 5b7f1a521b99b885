''' <summary>
''' Edits the report template for each property section. Every section from PropertySections is
''' paired with a Template row matched by TabName, and the Include box, the comments box and up to
''' 30 predefined items show the selected section's row. tmpRows and lstboxSections share indexes,
''' and iSection records which row the controls reflect, so switching sections stores the controls
''' into the old row before showing the new one. Items are added, edited or removed through a prompt
''' dialog and reordered by dragging. Saving stores the visible section, then for each section
''' deletes its Template rows and inserts one built from its row.
''' </summary>
Public Class frmInspReportTemplate
    ' Template rows as read, one per entry of lstboxSections (a new row for a section without one).
    Dim tblTemplate As DataTable
    ''' <summary>
    ''' Filled in section order by LoadTemplates, and btnSave_Click reads it by the same index as
    ''' lstboxSections, so the two lists must keep the same length and order.
    ''' </summary>
    Dim tmpRows As New List(Of DataRow)
    ''' <summary>
    ''' Index of the section whose values the controls hold. At -1, StoreSection, ShowSection and
    ''' EditListBoxItems do nothing.
    ''' </summary>
    Dim iSection As Integer = -1
    ''' <summary>
    ''' List index under the pointer when the left button went down, or -1 when it was pressed below
    ''' the last item, which turns dragging off until the next press.
    ''' </summary>
    Dim startIndex As Integer

    ''' <summary>
    ''' The caller shows this form again without disposing it, so every showing reloads the
    ''' sections and their templates and drops what was left unsaved.
    ''' </summary>
    Private Sub frmInspReportTemplate_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires when the form hides, so the reload runs only on becoming
        ' visible.
        If Me.Visible Then
            Me.Cursor = Cursors.WaitCursor
            Call LoadTemplates()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub LoadTemplates()
        Dim SQLAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM Template", My.Settings.PIGData1ConnectionString)
        Dim SectionAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT SectionName FROM PropertySections ORDER BY SectionNumber", My.Settings.PIGData1ConnectionString)
        Dim tblSections As New DataTable
        Dim oRow As DataRow

        ' A new table each load, so blank rows added for sections in an earlier showing are not
        ' kept.
        tblTemplate = New DataTable
        SQLAdapter.Fill(tblTemplate)
        SectionAdapter.Fill(tblSections)
        SQLAdapter.Dispose()
        SectionAdapter.Dispose()

        ' Reset before the list is cleared, so any SelectedIndexChanged raised during the reload
        ' finds -1 and stores nothing into the old rows.
        iSection = -1
        tmpRows.Clear()
        lstboxSections.Items.Clear()

        ' For each section in SectionNumber order, the first Template row whose TabName matches
        ' ignoring case is used. A row with TabName "roof" serves a section named "Roof". Rows
        ' that match no section are loaded but never shown or written.
        For Each sectionRow As DataRow In tblSections.Rows
            oRow = Nothing
            For Each templateRow As DataRow In tblTemplate.Rows
                If StrComp(templateRow("TabName").ToString, sectionRow("SectionName").ToString, CompareMethod.Text) = 0 Then
                    oRow = templateRow
                    Exit For
                End If
            Next
            ' A section with no template gets a blank row in tblTemplate, so every list entry has
            ' a row. It reaches the database only through btnSave.
            If oRow Is Nothing Then
                oRow = tblTemplate.NewRow
                tblTemplate.Rows.Add(oRow)
            End If
            ' ShowSection passes Include to CBool, which fails on a null, so a missing value is
            ' read as unchecked.
            If IsDBNull(oRow("Include")) Then oRow("Include") = False

            tmpRows.Add(oRow)
            lstboxSections.Items.Add(sectionRow("SectionName").ToString)
        Next
        tblSections.Dispose()

        ' Setting SelectedIndex from -1 to 0 raises SelectedIndexChanged, which shows the first
        ' section. With no sections, ShowSection is called directly and only blanks the controls.
        If lstboxSections.Items.Count > 0 Then
            lstboxSections.SelectedIndex = 0
        Else
            Call ShowSection()
        End If
    End Sub

    Private Sub lstboxSections_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstboxSections.SelectedIndexChanged
        ' Must run before iSection changes, so the controls' values go into the section being left
        ' and not the one being entered.
        Call StoreSection()
        iSection = lstboxSections.SelectedIndex
        Call ShowSection()
    End Sub

    ''' <summary>
    ''' Blanks the controls first, so -1 leaves them empty. Empty LstBoxItem columns are skipped, so
    ''' gaps close up: text in columns 1 and 3 shows as two list lines.
    ''' </summary>
    Private Sub ShowSection()
        Dim cnt As Integer

        chkInclude.Checked = False
        txtComments.Text = String.Empty
        lstboxItems.Items.Clear()
        If iSection = -1 Then Exit Sub

        chkInclude.Checked = CBool(tmpRows(iSection)("Include"))
        txtComments.Text = GetDBValue(tmpRows(iSection), "Comments")
        For cnt = 1 To 30
            If GetDBValue(tmpRows(iSection), "LstBoxItem" & cnt) <> String.Empty Then
                lstboxItems.Items.Add(GetDBValue(tmpRows(iSection), "LstBoxItem" & cnt))
            End If
        Next
    End Sub

    ''' <summary>
    ''' List line n goes into LstBoxItem n, and the remaining columns up to 30 are blanked so
    ''' removed items do not linger. With 2 lines, columns 1 and 2 get text and 3 to 30 get empty
    ''' strings.
    ''' </summary>
    Private Sub StoreSection()
        Dim cnt As Integer

        If iSection = -1 Then Exit Sub

        tmpRows(iSection)("Include") = chkInclude.Checked
        tmpRows(iSection)("Comments") = txtComments.Text
        For cnt = 1 To 30
            If cnt <= lstboxItems.Items.Count Then
                tmpRows(iSection)("LstBoxItem" & cnt) = lstboxItems.Items(cnt - 1).ToString
            Else
                tmpRows(iSection)("LstBoxItem" & cnt) = String.Empty
            End If
        Next
    End Sub

    ''' <summary>
    ''' strAction is "Add", "Edit" or "Delete"; the text is asked for with frmPromptEditListBoxItem.
    ''' </summary>
    Private Sub EditListBoxItems(ByVal strAction As String)
        Dim idx As Integer = lstboxItems.SelectedIndex

        If iSection = -1 Then Exit Sub

        Select Case strAction
            Case "Add"
                ' The Template table holds 30 items per section.
                If lstboxItems.Items.Count >= 30 Then
                    MsgBox("A section holds at most 30 pre-defined items.", MsgBoxStyle.Exclamation, "Add")
                    Exit Sub
                End If
                frmPromptEditListBoxItem.txtListBoxItem.MaxLength = 255
                If frmPromptEditListBoxItem.ShowDialog("Add", String.Empty) = DialogResult.OK Then
                    lstboxItems.Items.Add(frmPromptEditListBoxItem.txtListBoxItem.Text)
                End If
                ' Disposing the default instance means the next use creates a fresh prompt form.
                frmPromptEditListBoxItem.Dispose()

            Case "Edit"
                If idx = -1 Then
                    MsgBox("Please select an item to edit.", MsgBoxStyle.Exclamation, "Edit")
                    Exit Sub
                End If
                frmPromptEditListBoxItem.txtListBoxItem.MaxLength = 255
                If frmPromptEditListBoxItem.ShowDialog("Edit", lstboxItems.Items(idx).ToString) = DialogResult.OK Then
                    lstboxItems.Items(idx) = frmPromptEditListBoxItem.txtListBoxItem.Text
                End If
                frmPromptEditListBoxItem.Dispose()

            Case "Delete"
                If idx = -1 Then
                    MsgBox("Please select an item to delete.", MsgBoxStyle.Exclamation, "Delete")
                    Exit Sub
                End If
                ' Removal happens only in the list. The row changes when StoreSection runs on a
                ' section switch or on save.
                lstboxItems.Items.RemoveAt(idx)
        End Select
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Call EditListBoxItems("Add")
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Call EditListBoxItems("Edit")
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Call EditListBoxItems("Delete")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Nothing is written. The in-memory edits are dropped, because the next showing reloads
        ' from the database.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes one Template row per section: the section's old rows are deleted and one is inserted,
    ''' so the readers' TabName lookup finds exactly one.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Built once with 34 positional markers: four for Include, TabName, TabKey and Comments,
        ' and one for each LstBoxItem column.
        Dim SQL As String = "INSERT INTO [Template]([Include],[TabName],[TabKey],[Comments]"
        Dim strValues As String = "?, ?, ?, ?"
        Dim cnt As Integer
        Dim i As Integer

        Me.Cursor = Cursors.WaitCursor

        ' Puts the visible section's edits into its row before any row is written.
        Call StoreSection()

        For i = 1 To 30
            SQL = SQL & ",[LstBoxItem" & i & "]"
            strValues = strValues & ", ?"
        Next
        SQL = SQL & ") VALUES (" & strValues & ")"

        Try
            Using cnn As New OleDb.OleDbConnection(My.Settings.PIGData1ConnectionString)
                cnn.Open()
                ' tmpRows(cnt) is the row for section item cnt. TabName and TabKey both take the
                ' section name, whatever TabName the loaded row held.
                For cnt = 0 To lstboxSections.Items.Count - 1
                    Dim comDelete As New OleDb.OleDbCommand("DELETE FROM [Template] WHERE [TabName]=?", cnn)
                    comDelete.Parameters.AddWithValue("@TabName", lstboxSections.Items(cnt).ToString)
                    comDelete.ExecuteNonQuery()

                    Dim com As New OleDb.OleDbCommand(SQL, cnn)
                    ' OleDb binds by position, so these must be added in the marker order of the
                    ' statement.
                    com.Parameters.AddWithValue("@Include", CBool(tmpRows(cnt)("Include")))
                    com.Parameters.AddWithValue("@TabName", lstboxSections.Items(cnt).ToString)
                    com.Parameters.AddWithValue("@TabKey", lstboxSections.Items(cnt).ToString)
                    com.Parameters.AddWithValue("@Comments", GetDBValue(tmpRows(cnt), "Comments"))
                    For i = 1 To 30
                        com.Parameters.AddWithValue("@LstBoxItem" & i, GetDBValue(tmpRows(cnt), "LstBoxItem" & i))
                    Next
                    com.ExecuteNonQuery()
                Next
            End Using
        Catch ex As Exception
            ' The form stays open and the rows keep their edits, so saving can be tried again.
            Me.Cursor = Cursors.Default
            MsgBox("Save of the Report Template ended with error: " & ex.Message, MsgBoxStyle.Critical, "Save Template")
            Exit Sub
        End Try

        Me.Cursor = Cursors.Default
        MsgBox("Report Template saved successfully.", MsgBoxStyle.Information, "Save Template")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub lstboxItems_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstboxItems.MouseDown
        If e.Button = MouseButtons.Left Then
            Me.startIndex = Me.lstboxItems.IndexFromPoint(e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' Dragging swaps the held item with the one under the pointer, then follows it.
    ''' </summary>
    Private Sub lstboxItems_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstboxItems.MouseMove
        ' Each move onto a different item swaps the two strings and follows the held one. Dragging
        ' item 0 down over items 1 and 2 turns A,B,C into B,A,C and then B,C,A.
        If e.Button = MouseButtons.Left Then
            Dim newIndex As Integer = Me.lstboxItems.IndexFromPoint(e.X, e.Y)
            If Me.startIndex <> -1 And newIndex <> -1 And newIndex <> Me.startIndex Then
                Dim tmpstr As String = Me.lstboxItems.Items(newIndex).ToString
                Me.lstboxItems.Items(newIndex) = Me.lstboxItems.Items(Me.startIndex).ToString
                Me.lstboxItems.Items(Me.startIndex) = tmpstr
                Me.startIndex = newIndex
            End If
        End If
    End Sub

End Class
