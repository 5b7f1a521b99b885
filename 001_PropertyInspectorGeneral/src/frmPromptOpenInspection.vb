' Shows the inspection headers from frmMain's shared dataset in a grid, so the user can pick one
' to open or check several to delete. ShowDialog(FormMode) sets up the Delete or Open layout
' before the form appears. Load then refills the headers and binds the grid. Opening writes the
' chosen client ID and address into frmMain's globals and sets frmInspectionGeneral.FormMode to
' "Existing" before closing with OK. Deleting removes detail, summary and picture rows straight
' through OleDb, then deletes the header rows in the dataset and saves them with the table
' adapter.
Imports System.Data.OleDb

Public Class frmPromptOpenInspection

    Private Sub frmPromptOpenInspection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor


        ' InspHeader is refilled on every load, so the list picks up headers added or deleted
        ' since the last showing. Clients is filled only while it is empty, so cached client rows
        ' are reused.
        frmMain.InspHeaderTableAdapter.Fill(frmMain.PIGData1DataSet.InspHeader)

        If frmMain.PIGData1DataSet.Clients.Rows.Count = 0 Then
            frmMain.ClientsTableAdapter.Fill(frmMain.PIGData1DataSet.Clients)
        End If

        ' Binding has to come before the value-list calls, because those look up grid columns by
        ' key in RootTable.
        grdEX1.SetDataBinding(frmMain.PIGData1DataSet, "InspHeader")

        ' Both value lists take Clients.DefaultView with ID as the stored value, so the grid shows
        ' a client's first name in ClientID and last name in ClientID2.
        FillClientFirstNameValueList()
        FillClientLastNameValueList()

        ' Selects the first row so Open works without a click. An empty grid is skipped because
        ' there is no row 0.
        If Not grdEX1.RowCount = 0 Then
            grdEX1.Row = 0
        End If

        txtSearch.Text = String.Empty
        txtSearch.Select()


        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Any FormMode other than the exact string "Delete" gives the Open layout. The Selector column
    ''' is shown only in Delete mode, next to the Delete button.
    ''' </summary>
    Public Overloads Function ShowDialog(ByRef FormMode As String) As DialogResult

        If FormMode = "Delete" Then
            grdEX1.RootTable.Columns("Selector").Visible = True
            Me.Text = "Delete Inspection"
            btnDelete.Visible = True
            btnOpen.Visible = False
        Else
            grdEX1.RootTable.Columns("Selector").Visible = False
            Me.Text = "Open Inspection"
            btnDelete.Visible = False
            btnOpen.Visible = True

        End If

        Return MyBase.ShowDialog()

    End Function

    Private Sub FillClientFirstNameValueList()

        Dim Column As Janus.Windows.GridEX.GridEXColumn
        Column = Me.grdEX1.RootTable.Columns("ClientID")
        Column.HasValueList = True
        Column.ValueList.PopulateValueList(frmMain.PIGData1DataSet.Clients.DefaultView, "ID", "FirstName1")

    End Sub

    Private Sub FillClientLastNameValueList()

        Dim Column As Janus.Windows.GridEX.GridEXColumn
        Column = Me.grdEX1.RootTable.Columns("ClientID2")
        Column.HasValueList = True
        Column.ValueList.PopulateValueList(frmMain.PIGData1DataSet.Clients.DefaultView, "ID", "LastName1")

    End Sub

    Private Sub ProcessDelete()

        Me.Cursor = Cursors.WaitCursor
        ' The checked rows are gathered once, before any row is deleted.
        Dim CheckedRows() As Janus.Windows.GridEX.GridEXRow = grdEX1.GetCheckedRows

        If CheckedRows.Length = 0 Then
            MessageBox.Show("No records selected.", "Delete Inspection", MessageBoxButtons.OK)
        Else
            Dim AreYouSureMsg As String = String.Format("You are about to delete {0} inspection record(s)." & vbNewLine & "Are you sure you want to continue?", CheckedRows.Length)

            If MessageBox.Show(AreYouSureMsg, "Delete Inspection", MessageBoxButtons.YesNo) = DialogResult.Yes Then


                ' For each row, the child records are deleted in the database at once, while the
                ' header deletion is only marked in the dataset. If the later Update fails, the
                ' children are gone but the headers remain in the database.
                For Each Row As Janus.Windows.GridEX.GridEXRow In CheckedRows
                    'delete inspection header, detail, summary, pictures
                    DeleteInspectionDetail(CLng(Row.Cells("ClientID").Value.ToString), Row.Cells("Address1").Value.ToString)

                    ' delete from dataset
                    CType(Row.DataRow, DataRowView).Delete()
                Next
                '****
                ' database updates
                '****
                Try
                    ' Update sends the pending header deletes, and AcceptChanges then clears the
                    ' row states. When Update throws, AcceptChanges is skipped and the rows stay
                    ' marked Deleted.
                    frmMain.InspHeaderTableAdapter.Update(frmMain.PIGData1DataSet.InspHeader)
                    frmMain.PIGData1DataSet.InspHeader.AcceptChanges()

                Catch Ex As Exception
                    MsgBox("Database update failed with error: " & Ex.Message, MsgBoxStyle.OkOnly, "Delete Inspection")
                End Try

            End If

        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' All three deletes run in order on one open connection. ClientID is written into the SQL as a
    ''' number, while the address is sent as a positional parameter, with Nothing sent as an empty
    ''' string. For example, 42 and "12 Oak St" give "...Where ClientID=42 AND Address1=?" bound to
    ''' "12 Oak St". InspPictures matches on its Address column.
    ''' </summary>
    Public Sub DeleteInspectionDetail(ByVal ClientID As Long, ByVal Address1 As String)

        Using dbConn As New OleDbConnection(My.Settings.PIGData1ConnectionString)
            Dim cmdDeleteInspDetail As New OleDbCommand("DELETE * FROM InspDetail Where ClientID=" & ClientID & " AND Address1=?", dbConn)
            cmdDeleteInspDetail.Parameters.AddWithValue("Address1", If(Address1, String.Empty))
            dbConn.Open()
            cmdDeleteInspDetail.CommandType = CommandType.Text
            cmdDeleteInspDetail.ExecuteNonQuery()

            Dim cmdDeleteInspSummary As New OleDbCommand("DELETE * FROM InspSummary Where ClientID=" & ClientID & " AND Address1=?", dbConn)
            cmdDeleteInspSummary.Parameters.AddWithValue("Address1", If(Address1, String.Empty))
            cmdDeleteInspSummary.CommandType = CommandType.Text
            cmdDeleteInspSummary.ExecuteNonQuery()

            Dim cmdDeleteFromPictures As New OleDbCommand("DELETE * FROM InspPictures Where ClientID=" & ClientID & " AND Address=?", dbConn)
            cmdDeleteFromPictures.Parameters.AddWithValue("Address", If(Address1, String.Empty))
            cmdDeleteFromPictures.CommandType = CommandType.Text
            cmdDeleteFromPictures.ExecuteNonQuery()

            dbConn.Close()
            dbConn.Dispose()
        End Using

    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        ' An empty grid is rejected here, before ValidateForm runs.
        If grdEX1.RowCount = 0 Then
            MsgBox("No inspections exist.", MsgBoxStyle.OkOnly, "Print")
            Return
        End If

        Me.Cursor = Cursors.WaitCursor

        If CBool(ValidateForm()) Then

            ' The ClientID cell must hold a numeric value, because it is converted to Long through
            ' its string form.
            frmMain.g_SelectedClientID = CType(Me.grdEX1.CurrentRow.Cells("ClientID").Value.ToString, Long)
            frmMain.g_OpenInspectionAddress = Me.grdEX1.CurrentRow.Cells("Address1").Value.ToString

            ' Sets the mode on the frmInspectionGeneral default instance, so that form loads the
            ' selected inspection rather than a new one.
            frmInspectionGeneral.FormMode = "Existing"
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' No return type is declared, so the Boolean comes back as Object, and callers wrap the call
    ''' in CBool.
    ''' </summary>
    Private Function ValidateForm()

        Dim Valid As Boolean = True

        ' No current row, or a RowIndex of -1, means no data row is current.
        If Me.grdEX1.CurrentRow Is Nothing OrElse Me.grdEX1.CurrentRow.RowIndex = -1 Then
            MsgBox("No record selected.", MsgBoxStyle.OkOnly, "Address Lookup")
            Valid = False
        Else
            ' everything ok
        End If

        Return Valid

    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Each keystroke searches the sorted column. With several sort keys it searches Address1. With
    ''' no sort key, sField stays empty, no case matches, and the grid falls back to row 0. For
    ''' example, with the grid sorted by City, typing "Spr" moves to the first row whose City
    ''' contains "Spr".
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged

        Dim bFound As Boolean
        Dim sField As String = ""

        If Me.grdEX1.RootTable.SortKeys.Count > 1 Then
            sField = "Address1"
        Else
            For Each sk As Janus.Windows.GridEX.GridEXSortKey In Me.grdEX1.RootTable.SortKeys
                sField = sk.Column.Key
                Exit For
            Next
        End If

        Select Case sField
            Case "Address1"
                bFound = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("Address1"), Janus.Windows.GridEX.ConditionOperator.Contains, Me.txtSearch.Text, -1, 1)
            Case "ClientID"
                bFound = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("ClientID"), Janus.Windows.GridEX.ConditionOperator.Contains, Me.txtSearch.Text, -1, 1)
            Case "ClientID2"
                bFound = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("ClientID2"), Janus.Windows.GridEX.ConditionOperator.Contains, Me.txtSearch.Text, -1, 1)
            Case "City"
                bFound = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("City"), Janus.Windows.GridEX.ConditionOperator.Contains, Me.txtSearch.Text, -1, 1)
            Case "InspDate"
                bFound = Me.grdEX1.Find(Me.grdEX1.RootTable.Columns("InspDate"), Janus.Windows.GridEX.ConditionOperator.Contains, Me.txtSearch.Text, -1, 1)

        End Select

        ' When nothing matches, the selection returns to the first row instead of staying on the
        ' previous match.
        If Not bFound Then
            If grdEX1.RowCount > 0 Then
                Me.grdEX1.Row = 0
            End If
        End If

    End Sub


    ''' <summary>
    ''' Same open path as btnOpen, but without the empty-grid check. ValidateForm still stops the
    ''' open when no row is current.
    ''' </summary>
    Private Sub grdEX1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdEX1.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        If CBool(ValidateForm()) Then

            frmMain.g_SelectedClientID = CType(Me.grdEX1.CurrentRow.Cells("ClientID").Value.ToString, Long)
            frmMain.g_OpenInspectionAddress = Me.grdEX1.CurrentRow.Cells("Address1").Value.ToString

            frmInspectionGeneral.FormMode = "Existing"
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' This button is visible only when ShowDialog was called with "Delete".
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ProcessDelete()

    End Sub

End Class
