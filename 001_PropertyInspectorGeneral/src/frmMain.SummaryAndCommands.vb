' Handles the main form's ribbon commands and saves the rich-text inspection summary to the
' InspSummary table. The two summary routines read the client ID and address from
' frmInspectionGeneral and the RTF from frmInspectionSummary, so those forms must hold the current
' inspection when either routine runs. On a database error they set bSaveError and show a message
' instead of throwing. g_InspectionOpened is the state the commands share: cmdOpenInspection sets
' it to True once the open prompt returns OK, and several maintenance and reporting commands
' refuse to run while it is True.
Imports Property_Inspector_General.modGlobal
Imports Janus.Windows.Ribbon

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one new InspSummary row keyed by the client ID and first address line, holding the
    ''' summary as RTF markup rather than plain text.
    ''' </summary>
    Private Sub AddInspectionSummaryRecord()
        Try
            Using Connection As New OleDb.OleDbConnection(My.Settings.PIGData1ConnectionString)
                Dim Command As OleDb.OleDbCommand
                ' OleDb binds the ? placeholders by position and ignores the parameter names, so
                ' the Add calls below must follow the column order ClientID, Address1, Summary.
                Command = New OleDb.OleDbCommand("INSERT INTO [InspSummary]([ClientID],[Address1],[Summary]) VALUES (?,?,?)", Connection)
                Command.Parameters.AddWithValue("@ClientID", frmInspectionGeneral.txtClientID.Value)
                Command.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)
                ' The summary parameter is typed as LongVarWChar instead of being inferred by
                ' AddWithValue, so the RTF is sent as a long Unicode text value.
                Command.Parameters.Add("@Summary", OleDb.OleDbType.LongVarWChar).Value = frmInspectionSummary.txtEditText.Rtf
                Connection.Open()

                Command.CommandType = CommandType.Text
                Command.ExecuteNonQuery()

                Command.Dispose()
                Command = Nothing
                Connection.Close()
                Connection.Dispose()
            End Using

        Catch ex As Exception
            ' The exception is not rethrown, so the caller carries on and can only learn of the
            ' failure through bSaveError.
            bSaveError = True
            MsgBox("Insert failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Add Inspection Summary Record")
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites only the summary of the row whose ClientID and Address1 match, as the lookup in
    ''' SaveInspectionRoutine and the insert do.
    ''' </summary>
    Private Sub UpdateInspectionSummaryRecord()
        Try
            Using Connection As New OleDb.OleDbConnection(My.Settings.PIGData1ConnectionString)
                Dim Command As OleDb.OleDbCommand
                ' Summary is added first, then ClientID and Address1, to match the order of the ?
                ' placeholders.
                Command = New OleDb.OleDbCommand("UPDATE [InspSummary] SET Summary=? WHERE [ClientID]=? and [Address1]=?", Connection)
                ' Uses the same column type as the insert, so both routines store the summary in
                ' the same form.
                Command.Parameters.Add("@Summary", OleDb.OleDbType.LongVarWChar).Value = frmInspectionSummary.txtEditText.Rtf
                Command.Parameters.AddWithValue("@ClientID", frmInspectionGeneral.txtClientID.Value)
                Command.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)
                Connection.Open()

                Command.CommandType = CommandType.Text
                ' If no row has this ClientID and address, zero rows change and no error is raised, so
                ' bSaveError stays False.
                Command.ExecuteNonQuery()

                Command.Dispose()
                Command = Nothing
                Connection.Close()
                Connection.Dispose()
            End Using
        Catch ex As Exception
            ' Same failure handling as the insert: the flag is set, a message is shown, and
            ' nothing propagates.
            bSaveError = True
            MsgBox("Update failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Update Inspection Summary Record")
        End Try
    End Sub

    Private Sub cmdDocuments_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdDocuments.Click
        ' Documents are only managed while no inspection is open; the handler returns before the
        ' cursor changes, so nothing needs restoring.
        If g_InspectionOpened = True Then
            MsgBox("Please close the current inspection before updating Documents.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        ' The wait cursor stays on while the modal dialog is open and is reset only after
        ' ShowDialog returns.
        Cursor = Cursors.WaitCursor
        frmDocumentControl.ShowDialog()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdInspectionReport_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdInspectionReport.Click
        If g_InspectionOpened = True Then
            MsgBox("Please close the current inspection before generating an Inspection Report.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' The string picks what the shared print form produces; cmdCoverPage_Click opens the same
        ' form with "CoverPage".
        frmPrintInspection.ShowDialog("InspectionReport")
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdOpenInspection_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdOpenInspection.Click
        Dim strSQL As String
        Dim daClient As OleDb.OleDbDataAdapter
        Dim dtClient As DataTable

        If g_InspectionOpened Then
            MsgBox("Please close the current inspection before opening another one.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' The prompt is opened in "Open" mode. Its DialogResult is read after it closes, so it is
        ' disposed only at the end of this handler, whatever the result was.
        frmPromptOpenInspection.ShowDialog("Open")

        If frmPromptOpenInspection.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' The cursor is set again because the prompt may have changed it while it was shown.
            Cursor = Cursors.WaitCursor

            LoadTreeViewNodes(tvwDetails)

            uipNavigator.Closed = False
            uipWorkspace.Show()

            ' The details, summary and save controls are disabled while the workspace is loaded.
            ' Only the three panels are re-enabled further down, so both save buttons are still
            ' disabled when this handler ends.
            uipDetails.Enabled = False
            uipSummary.Enabled = False
            btnSave.Enabled = False
            btnSave2.Enabled = False

            '   Fill in additional info in the Status Bar
            strSQL = "SELECT FirstName1,LastName1 FROM Clients WHERE ID=?"
            ' g_SelectedClientID and g_OpenInspectionAddress are read only after the prompt
            ' returns OK, so they must hold the chosen inspection's client and address by then.
            daClient = New OleDb.OleDbDataAdapter(strSQL, My.Settings.PIGData1ConnectionString)
            daClient.SelectCommand.Parameters.AddWithValue("@ID", g_SelectedClientID)
            dtClient = New DataTable
            daClient.Fill(dtClient)
            If dtClient.Rows.Count > 0 Then
                ' For a client whose first name is X and last name is Y, the panel shows " Client:
                ' X Y  ". A null name column becomes an empty string through DBNull.ToString.
                StatusBar.Panels("Client").Text = " Client: " & dtClient.Rows(0).Item("FirstName1").ToString & " " & dtClient.Rows(0).Item("LastName1").ToString & "  "
            Else
                ' A missing client does not stop the open; the inspection still loads and the
                ' status bar shows the warning instead.
                StatusBar.Panels("Client").Text = " Client record not found!"
            End If
            daClient.Dispose()
            dtClient.Dispose()

            StatusBar.Panels("Address").Text = " Address: " & g_OpenInspectionAddress
            StatusBar.Visible = True
            uipGeneral.Enabled = True
            uipDetails.Enabled = True
            uipSummary.Enabled = True
            uipNavigator.SelectedPanel = uiGenInfo

            ' From here on, the guarded commands in this file refuse to run until
            ' g_InspectionOpened is cleared elsewhere. g_NewInspection set to False marks this
            ' inspection as an existing record, not a new one.
            g_InspectionOpened = True
            g_NewInspection = False
            bInspectionSaved = False

            ' The general-information form opens as an MDI child of this form, not as a modal
            ' dialog, so the handler returns while it stays open.
            frmInspectionGeneral.MdiParent = Me
            frmInspectionGeneral.Show()
        End If
        frmPromptOpenInspection.Dispose()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdSystemAdmin_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdSystemAdmin.Click
        If g_InspectionOpened Then
            MsgBox("Please close the current inspection before running System Administration.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        frmSystemAdminLogIn.ShowDialog()
        ' The admin form is shown only when the login dialog returns OK. Both forms are disposed
        ' either way, so the next run starts from fresh instances.
        If frmSystemAdminLogIn.DialogResult = System.Windows.Forms.DialogResult.OK Then
            frmSystemAdmin.ShowDialog()
        End If

        frmSystemAdminLogIn.Dispose()
        frmSystemAdmin.Dispose()
        ' BringToFront returns this window to the top after the modal forms close.
        Me.BringToFront()

        Cursor = Cursors.Default
    End Sub

    Private Sub cmdCompactRepair_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdCompactRepair.Click
        If g_InspectionOpened = True Then
            MsgBox("Please close the current inspection before running Compact/Repair.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        frmCompactRepair.ShowDialog()
        ' Disposing the form after it closes means each Compact/Repair run starts from a fresh
        ' form.
        frmCompactRepair.Dispose()
        Me.BringToFront()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdCoverPage_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdCoverPage.Click
        If g_InspectionOpened = True Then
            MsgBox("Please close the current inspection before printing an Inspection Cover Page.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        frmPrintInspection.ShowDialog("CoverPage")
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdBackupRestore_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdBackupRestore.Click
        If g_InspectionOpened = True Then
            MsgBox("Please close the current inspection before running Backup/Restore.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' Runs only while no inspection is open, like Compact/Repair, with the same dispose and
        ' bring-to-front steps afterwards.
        frmBackupRestore.ShowDialog()
        frmBackupRestore.Dispose()
        Me.BringToFront()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdDeleteInspection_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdDeleteInspection.Click
        If g_InspectionOpened Then
            MsgBox("Please close the current inspection before deleting another one.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' The same prompt form runs in "Delete" mode. This handler does not check the result, so
        ' the dialog does any deleting itself.
        frmPromptOpenInspection.ShowDialog("Delete")
        frmPromptOpenInspection.Dispose()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdActivityReport_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdActivityReport.Click
        If g_InspectionOpened = True Then
            MsgBox("Please close the current inspection before running the Activity Report.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' The activity report form is disposed after it closes, so each run starts from a new
        ' instance.
        frmPrintActivityReport.ShowDialog()
        frmPrintActivityReport.Dispose()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdSectionEditor_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdSectionEditor.Click
        ' Unlike the maintenance commands, this one has no open-inspection check and no cursor
        ' change, so it can run while an inspection is open.
        frmSectionEditor.ShowDialog()
    End Sub

    Private Sub cmdHODocs_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdHODocs.Click
        Cursor = Cursors.WaitCursor
        ' Also runs without the open-inspection check, then brings the main form back to the
        ' front.
        frmRptHODocs.ShowDialog()
        frmRptHODocs.Dispose()
        Me.BringToFront()
        Cursor = Cursors.Default
    End Sub

    Private Sub ButtonCommand3_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs)
        Cursor = Cursors.WaitCursor
        ' The cast reaches Form.ShowDialog, which the form's own ShowDialog(section, table) hides.
        CType(frmInspectionPictures, Form).ShowDialog()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdPurgeData_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdPurgeData.Click
        Cursor = Cursors.WaitCursor
        ' No open-inspection check here, and the purge form is not disposed afterwards.
        frmPurgeData.ShowDialog()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdGettingStarted_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdGettingStarted.Click
        '   Open PDF document using default app
        Dim myProcess As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo()
        ' With UseShellExecute set to True, the shell opens the PDF in the program associated with
        ' the file type, so no viewer path is needed.
        myProcess.UseShellExecute = True
        ' The guide is expected in the application's startup folder under this exact file name.
        myProcess.FileName = Application.StartupPath & "\Property Inspector General - Getting Started.pdf"
        Try
            System.Diagnostics.Process.Start(myProcess)
        Catch Ex As Exception
            ' Any failure to start the viewer, such as a missing file or no associated program,
            ' ends with this message and no exception.
            MsgBox("Cannot open " & myProcess.FileName & " file.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdLicensedWorkstations_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdLicensedWorkstations.Click
        Cursor = Cursors.WaitCursor
        frmWorkstations.ShowDialog()
        ' Focus goes back to the main form once the modal workstation form closes.
        Me.Focus()
        Cursor = Cursors.Default
    End Sub


    Private Sub cmdReqPermLicenseCode_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdReqPermLicenseCode.Click
        ' The field is a String, so ADOBE is stored as the text "2".
        g_SelectedOutputOption = mReportOutputOption.ADOBE
        ' The report file name and output option are set before ShowReport is called, and the
        ' viewer's caption is set here rather than by ShowReport.
        g_ReportName = "RequestPermLicenseCode.rpt"

        frmReportView.Text = "Request Permanent License Code"
        ' "frmMain" is passed as the name of the calling form.
        ShowReport("frmMain")
    End Sub

End Class
