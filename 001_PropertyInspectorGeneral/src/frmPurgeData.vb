' Deletes stored inspections whose date falls within a chosen range. On Purge, the form checks
' both date pickers, reads the matching InspHeader rows, then, for each row, opens its own
' connection and deletes the header, detail, summary and picture records that share that row's
' ClientID and address. Each row produces its own success or error message box. The form closes
' after the loop whatever the outcome.
Imports System.Data.OleDb

Public Class frmPurgeData

    '-------------------------------------------------------------------------------
    'Methods
    '-------------------------------------------------------------------------------
    'Form_Load
    'btnPurge_Click
    '-------------------------------------------------------------------------------

    Private Sub frmPurgeData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Initialize Dates
        datpkrFromDate.Value = Today
        datpkrToDate.Value = Today

        datpkrFromDate.Select()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub frmPurgeData_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Once disposed, this instance cannot be shown again, so each purge needs a new form.
        Me.Dispose()
    End Sub

    Private Sub btnPurge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurge.Click
        'Validate Form Details
        'Purge Data

        If ValidateForm() Then
            Me.Cursor = Cursors.WaitCursor

            Dim strSqlDelete As String
            Dim oleDbAdapterDelete As OleDbDataAdapter
            Dim dtbDelete As DataTable

            ' Both ends are inclusive: the To date counts up to its last second, as InspDate holds the
            ' time too. A From date after the To date matches nothing and gives the no-inspections
            ' message.
            strSqlDelete = "SELECT * FROM InspHeader WHERE InspDate>=? and InspDate<=?"
            oleDbAdapterDelete = New OleDbDataAdapter(strSqlDelete, My.Settings.PIGData1ConnectionString)
            oleDbAdapterDelete.SelectCommand.Parameters.Add("@FromDate", OleDbType.Date).Value = datpkrFromDate.Value
            ' The To value is moved to the last second of its day. For example, a picked day D at
            ' 14:30 becomes D 00:00 plus one day minus one second, which is D 23:59:59.
            oleDbAdapterDelete.SelectCommand.Parameters.Add("@ToDate", OleDbType.Date).Value = datpkrToDate.Value.Date.AddDays(1).AddSeconds(-1)
            dtbDelete = New DataTable()
            oleDbAdapterDelete.Fill(dtbDelete)

            If dtbDelete.Rows.Count > 0 Then
                Dim lngLoop As Integer
                ' Rows are handled one at a time. A failure on one row is caught, reported and
                ' skipped, and the loop goes on to the next row.
                For lngLoop = 0 To dtbDelete.Rows.Count - 1
                    Try
                        'Delete all from the target database
                        Using oleDbCon As New OleDb.OleDbConnection(My.Settings.PIGData1ConnectionString)
                            oleDbCon.Open()

                            ' ClientID goes through CLng, so a non-numeric value throws into the
                            ' Catch. OleDb parameters are positional, so the single ? takes the
                            ' address. The delete matches on ClientID and address only, so any
                            ' header sharing both is removed, even if its date is outside the
                            ' range.
                            Dim oleDbCmdDel1 As New OleDb.OleDbCommand("DELETE * FROM InspHeader Where ClientID=" & CLng(dtbDelete.Rows(lngLoop).Item("ClientID").ToString) & _
                            " AND Address1=?", oleDbCon)
                            oleDbCmdDel1.Parameters.AddWithValue("@Address1", dtbDelete.Rows(lngLoop).Item("Address1").ToString)
                            oleDbCmdDel1.CommandType = CommandType.Text
                            oleDbCmdDel1.ExecuteNonQuery()

                            Dim oleDbCmdDel2 As New OleDb.OleDbCommand("DELETE * FROM InspDetail Where ClientID=" & CLng(dtbDelete.Rows(lngLoop).Item("ClientID").ToString) & _
                            " AND Address1=?", oleDbCon)
                            oleDbCmdDel2.Parameters.AddWithValue("@Address1", dtbDelete.Rows(lngLoop).Item("Address1").ToString)
                            oleDbCmdDel2.CommandType = CommandType.Text
                            oleDbCmdDel2.ExecuteNonQuery()

                            Dim oleDbCmdDel3 As New OleDb.OleDbCommand("DELETE * FROM InspSummary Where ClientID=" & CLng(dtbDelete.Rows(lngLoop).Item("ClientID").ToString) & _
                            " AND Address1=?", oleDbCon)
                            oleDbCmdDel3.Parameters.AddWithValue("@Address1", dtbDelete.Rows(lngLoop).Item("Address1").ToString)
                            oleDbCmdDel3.CommandType = CommandType.Text
                            oleDbCmdDel3.ExecuteNonQuery()

                            ' In InspPictures the address column is named Address, but it is still
                            ' filled from the header row's Address1.
                            Dim oleDbCmdDel4 As New OleDb.OleDbCommand("DELETE * FROM InspPictures Where ClientID=" & CLng(dtbDelete.Rows(lngLoop).Item("ClientID").ToString) & _
                            " AND Address=?", oleDbCon)
                            oleDbCmdDel4.Parameters.AddWithValue("@Address", dtbDelete.Rows(lngLoop).Item("Address1").ToString)
                            oleDbCmdDel4.CommandType = CommandType.Text
                            oleDbCmdDel4.ExecuteNonQuery()
                            oleDbCon.Close()
                            oleDbCon.Dispose()
                        End Using

                        ' This shows once per header row, so a range with three inspections shows
                        ' three boxes.
                        MsgBox("Inspection data successfully purged.", MsgBoxStyle.Information, "Purge Data")
                    Catch ex As Exception
                        MsgBox("Error purging data records. Message=" & ex.Message, MsgBoxStyle.Critical, "Purge Data")
                    End Try
                Next
            Else
                MsgBox("No inspections found within the date range selected.", MsgBoxStyle.Information, "Purge Data")
            End If

            Me.Cursor = Cursors.Default
            ' The form closes whether or not anything was deleted.
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Close Form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True unless a picker's text is empty. It stops at the first empty picker and flags
    ''' it through ErrorProvider1, which also keeps the purge from running.
    ''' </summary>
    Private Function ValidateForm()
        ValidateForm = True
        If datpkrFromDate.Text = String.Empty Then
            ErrorProvider1.SetError(datpkrFromDate, "From Date is required.")
            ValidateForm = False
            Exit Function
        ElseIf datpkrToDate.Text = String.Empty Then
            ErrorProvider1.SetError(datpkrToDate, "To Date is required.")
            ValidateForm = False
            Exit Function
        End If
    End Function

End Class
