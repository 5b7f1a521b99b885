' Handles the main window's inspection commands and saves an open inspection to an OLE DB
' database. Ribbon maintenance commands open only while no inspection is open. A panel change
' shows and maximizes the matching MDI child form, and closing tears down the children and hides
' the workspace. Saving takes the client ID and address from the general form. For the header,
' each detail tab and the summary, it looks up a row by those keys and then updates or inserts;
' unchecked tabs that have a stored row are deleted, and pictures are replaced as a set. The
' shared flags g_InspectionOpened, bInspectionSaved and bSaveError carry state between these
' handlers.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only while an inspection is open. The selected panel's Name decides which inspection
    ''' form becomes the maximized, front-most MDI child.
    ''' </summary>
    Private Sub UiPanelManager1_GroupSelectedPanelChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Dock.GroupSelectedPanelChangedEventArgs) Handles UiPanelManager1.GroupSelectedPanelChanged
        If g_InspectionOpened Then
            ' Each form is hidden before its Show: Mono un-maximizes an MDI child when another child
            ' is maximized and then ignores the next Maximized, unless the form is shown anew.
            Select Case e.SelectedPanel.Name()
                Case "uipGeneral"
                    frmInspectionGeneral.MdiParent = Me
                    frmInspectionGeneral.Hide()
                    frmInspectionGeneral.Show()
                    frmInspectionGeneral.WindowState = FormWindowState.Maximized
                    frmInspectionGeneral.BringToFront()
                Case "uipDetails"
                    ' The summary form is loaded and sent to the back before the details form is
                    ' raised, so both exist as children with details on top.
                    frmInspectionSummary.MdiParent = Me
                    frmInspectionSummary.Show()
                    frmInspectionSummary.WindowState = FormWindowState.Maximized
                    frmInspectionSummary.SendToBack()
                    frmInspectionDetails.MdiParent = Me
                    frmInspectionDetails.Hide()
                    frmInspectionDetails.Show()
                    frmInspectionDetails.WindowState = FormWindowState.Maximized
                    frmInspectionDetails.BringToFront()
                    ' Tab index 1 is selected first. Then the first tree node is chosen and its
                    ' caption is used to look up the tab page of the same name, so tree node
                    ' captions must match the details tab captions.
                    frmInspectionDetails.UiTab1.SelectedIndex = 1
                    tvwDetails.SelectedNode = tvwDetails.Nodes(0)
                    frmInspectionDetails.UiTab1.SelectedTab = frmInspectionDetails.UiTab1.TabPages(tvwDetails.SelectedNode.Text)
                    tvwDetails.Focus()

                Case "uipSummary"
                    frmInspectionSummary.MdiParent = Me
                    frmInspectionSummary.Hide()
                    frmInspectionSummary.Show()
                    frmInspectionSummary.WindowState = FormWindowState.Maximized
                    frmInspectionSummary.BringToFront()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Answering Yes to the save prompt returns at once and leaves the inspection open so the user
    ''' can save. No, or an already saved inspection, goes on to close.
    ''' </summary>
    Private Sub cmdCloseInspection_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdCloseInspection.Click
        Dim child As Form

        If g_InspectionOpened And bInspectionSaved = False Then
            If MsgBox("Inspection not saved. Do you want to save it?", MsgBoxStyle.YesNo, "Save Inspection") = MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Clearing the open flag lets the maintenance commands run again once the children are
        ' gone.
        g_InspectionOpened = False
        g_OpenInspectionAddress = String.Empty

        ' Every MDI child is closed and disposed, and the pictures form is disposed separately.
        ' The close offered after a save in SaveInspectionRoutine closes the children without
        ' disposing them.
        For Each child In Me.MdiChildren
            child.Close()
            child.Dispose()
        Next

        frmInspectionPictures.Dispose()
        uipNavigator.Closed = True
        StatusBar.Visible = False
        uipWorkspace.Visible = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The address is passed as the file name, so the shell hands it to the default browser.
    ''' </summary>
    Private Sub cmdPurchase_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdPurchase.Click
        Dim proInfo As New ProcessStartInfo
        With proInfo
            .FileName = "www.shop.vendor.example"
        End With
        Process.Start(proInfo)
    End Sub

    Private Sub cmdWebsite_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdWebsite.Click
        Dim proInfo As New ProcessStartInfo
        With proInfo
            .FileName = "www.vendor.example"
        End With
        Process.Start(proInfo)
    End Sub

    ''' <summary>
    ''' Shell execution lets the operating system open Help.pdf from the startup folder with its
    ''' associated viewer. If the start throws, the message names the full path and the cursor is
    ''' reset before leaving.
    ''' </summary>
    Private Sub cmdDocumentation_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs)
        Me.Cursor = Cursors.WaitCursor

        Dim ProcessInfo As New ProcessStartInfo
        ProcessInfo.UseShellExecute = True

        ProcessInfo.FileName = Application.StartupPath & "\Help.pdf"
        Try
            Process.Start(ProcessInfo)
        Catch ex As Exception
            MsgBox("Cannot open " & ProcessInfo.FileName & " file.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Keeps the save button centred under the tree view. The halves are Doubles, and the result is
    ''' rounded when stored in the Integer Left. For example, width 201 and button 80 give 100.5 -
    ''' 40 = 60.5, which VB's round-half-to-even stores as 60.
    ''' </summary>
    Private Sub tvwGeneral_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvwGeneral.Resize
        btnSave.Left = (tvwGeneral.Width / 2) - ((btnSave.Width / 2))
    End Sub

    ''' <summary>
    ''' Same centring for the second save button, under the summary tree.
    ''' </summary>
    Private Sub tvwSummary_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvwSummary.Resize
        btnSave2.Left = (tvwSummary.Width / 2) - ((btnSave2.Width / 2))
    End Sub

    ''' <summary>
    ''' The template editor is modal, so the cursor returns to default only after the dialog closes.
    ''' </summary>
    Private Sub cmdReportTemplate_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdReportTemplate.Click

        If g_InspectionOpened Then
            MsgBox("Please close the current inspection before updating the Report Template.", MsgBoxStyle.OkOnly, "Inspection Open")
        Else
            Me.Cursor = Cursors.WaitCursor
            frmInspReportTemplate.ShowDialog()
            Me.Cursor = Cursors.Default
        End If


    End Sub

    ''' <summary>
    ''' Uses the clicked node's caption as the tab page key, so node captions and tab captions must
    ''' stay in step.
    ''' </summary>
    Private Sub tvwDetails_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwDetails.NodeMouseClick
        frmInspectionDetails.UiTab1.SelectedTab = frmInspectionDetails.UiTab1.TabPages(e.Node.Text)
    End Sub

    ''' <summary>
    ''' Clients open as a non-modal MDI child, so the wait cursor lasts only until Show returns, not
    ''' while the user edits.
    ''' </summary>
    Private Sub cmdMaintainClients_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdMaintainClients.Click
        If g_InspectionOpened Then
            MsgBox("Please close the current inspection before updating Client Information.", MsgBoxStyle.OkOnly, "Inspection Open")
        Else
            Me.Cursor = Cursors.WaitCursor
            frmClients.MdiParent = Me
            frmClients.Show()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Conditions also open as a non-modal MDI child, blocked while an inspection is open.
    ''' </summary>
    Private Sub cmdDefineConditions_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdDefineConditions.Click
        If g_InspectionOpened Then
            MsgBox("Please close the current inspection before updating Conditions.", MsgBoxStyle.OkOnly, "Inspection Open")
        Else
            Me.Cursor = Cursors.WaitCursor
            frmConditions.MdiParent = Me
            frmConditions.Show()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Company information is modal, like the report template.
    ''' </summary>
    Private Sub cmdCompanyInfo_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdCompanyInfo.Click
        If g_InspectionOpened Then
            MsgBox("Please close the current inspection before updating Company Information.", MsgBoxStyle.OkOnly, "Inspection Open")
        Else
            Me.Cursor = Cursors.WaitCursor
            frmCompanyInfo.ShowDialog()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Opens a modal test dialog without checking whether an inspection is open.
    ''' </summary>
    Private Sub ButtonCommand1_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs)

        frmTempTest.ShowDialog()

    End Sub

    ''' <summary>
    ''' btnSave and btnSave2 do the same work from the general and summary panels. bSaveError is
    ''' cleared first so the routine's final check reflects only this run's failures.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Me.Cursor = Cursors.WaitCursor
        bSaveError = False
        If Not g_InspectionOpened Then
            MsgBox("No inspection is currently opened.", MsgBoxStyle.Information, "Save")
        Else
            SaveInspectionRoutine()
        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave2.Click

        Me.Cursor = Cursors.WaitCursor
        bSaveError = False
        If Not g_InspectionOpened Then
            MsgBox("No inspection is currently opened.", MsgBoxStyle.Information, "Save")
        Else
            SaveInspectionRoutine()

        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes the open inspection in four stages, in order: header, one pass over the detail tabs,
    ''' pictures, then summary. OLE DB binds the ? placeholders by position, so the order of the
    ''' AddWithValue calls must match the SQL; the parameter names are ignored.
    ''' </summary>
    Private Sub SaveInspectionRoutine()

        Dim strInspectionHeaderSQL As String = "SELECT * FROM InspHeader WHERE ClientID=? and Address1=?"
        Dim InspHeaderDataAdapter As New OleDbDataAdapter(strInspectionHeaderSQL, My.Settings.PIGData1ConnectionString)
        ' txtClientID.Value goes through CInt, so it must hold a number. This ID and the Address1
        ' text key every query here except the picture inserts.
        InspHeaderDataAdapter.SelectCommand.Parameters.AddWithValue("@ClientID", CInt(frmInspectionGeneral.txtClientID.Value))
        InspHeaderDataAdapter.SelectCommand.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)
        Dim tblInspHeaderDataTable As New DataTable
        InspHeaderDataAdapter.Fill(tblInspHeaderDataTable)

        ' A matching header row means the inspection was saved before, so it is updated; otherwise
        ' a new header row is added.
        If tblInspHeaderDataTable.Rows.Count > 0 Then
            UpdateInspectionHeaderRecord()
        Else
            AddInspectionHeaderRecord()
        End If

        prgbarFrmMain1.Visible = True
        prgbarFrmMain1.Focus()
        prgbarFrmMain1.Minimum = 0
        ' Both bars run from 0 to iCount - 1 and advance once per tab. With 3 tabs the maximum is
        ' 2: the first two passes raise the value to 1 and 2, and the cap below keeps the third
        ' pass from going past it.
        prgbarFrmMain1.Maximum = frmInspectionDetails.iCount - 1
        prgbarFrmMain1.Value = 0

        prgbarFrmMain2.Visible = True
        prgbarFrmMain2.Focus()
        prgbarFrmMain2.Minimum = 0
        prgbarFrmMain2.Maximum = frmInspectionDetails.iCount - 1
        prgbarFrmMain2.Value = 0

        Dim i As Integer
        For i = 0 To frmInspectionDetails.iCount - 1

            ' Selecting the tab is what moves the pass along, because the query, the checkbox
            ' lookup and the delete all read SelectedTab.Text.
            frmInspectionDetails.UiTab1.SelectedTab = frmInspectionDetails.UiTab1.TabPages(i)

            Dim strInspectionDetailSQL As String = "SELECT * FROM InspDetail WHERE ClientID=? and Address1=? and TabName=?"
            Dim InspDetailDataAdapter As New OleDbDataAdapter(strInspectionDetailSQL, My.Settings.PIGData1ConnectionString)
            InspDetailDataAdapter.SelectCommand.Parameters.AddWithValue("@ClientID", CInt(frmInspectionGeneral.txtClientID.Value))
            InspDetailDataAdapter.SelectCommand.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)
            InspDetailDataAdapter.SelectCommand.Parameters.AddWithValue("@TabName", frmInspectionDetails.UiTab1.SelectedTab.Text)
            Dim tblInspDetailDataTable As New DataTable
            InspDetailDataAdapter.Fill(tblInspDetailDataTable)

            ' Each tab must hold a CheckBox named chk plus its caption, for example chkRoof on a
            ' tab captioned Roof. Its state decides whether the tab's detail row is kept.
            Dim chkInspItem As CheckBox = CType(frmInspectionDetails.UiTab1.SelectedTab.Controls("chk" & frmInspectionDetails.UiTab1.SelectedTab.Text), CheckBox)

            ' Checked with a stored row updates it, and checked without one adds it. Unchecked
            ' with a stored row deletes it, and unchecked without one does nothing.
            If chkInspItem.Checked Then
                If tblInspDetailDataTable.Rows.Count > 0 Then
                    ' Update the record
                    UpdateInspectionDetailRecord()
                Else
                    ' Insert into the record
                    AddInspectionDetailRecord()
                End If
            Else
                If tblInspDetailDataTable.Rows.Count > 0 Then
                    ' Remove the record
                    Try
                        ' A failed delete sets bSaveError and shows a message, but the loop
                        ' carries on with the remaining tabs.
                        Using DelDetailConnection As New OleDbConnection(My.Settings.PIGData1ConnectionString)
                            Dim DelDetailCommand As OleDbCommand = New OleDbCommand("DELETE * FROM InspDetail Where ClientID=? AND Address1=? and TabName=?", DelDetailConnection)
                            DelDetailCommand.Parameters.AddWithValue("@ClientID", CInt(frmInspectionGeneral.txtClientID.Value))
                            DelDetailCommand.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)
                            DelDetailCommand.Parameters.AddWithValue("@TabName", frmInspectionDetails.UiTab1.SelectedTab.Text)

                            DelDetailConnection.Open()
                            DelDetailCommand.CommandType = CommandType.Text
                            DelDetailCommand.ExecuteNonQuery()
                            DelDetailCommand.Dispose()
                            DelDetailCommand = Nothing

                            DelDetailConnection.Close()
                            DelDetailConnection.Dispose()
                        End Using
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        bSaveError = True
                        MsgBox("Delete of detail record ended in error.", MsgBoxStyle.Critical, "Remove Detail Record")
                    End Try
                End If
            End If

            If prgbarFrmMain1.Value < prgbarFrmMain1.Maximum Then
                prgbarFrmMain1.Value += 1
            End If

            If prgbarFrmMain2.Value < prgbarFrmMain2.Maximum Then
                prgbarFrmMain2.Value += 1
            End If

        Next

        ' Need to remove and pictures not selected to be saved.
        If frmInspectionDetails.bPicturesLoaded Then
            ' Pictures are replaced as a whole set: every row for this client and address is
            ' deleted, then the current table is re-inserted. When the pictures were never loaded
            ' this block is skipped, so stored pictures stay as they were.
            Try
                Using DelPicturesConnection As New OleDbConnection(My.Settings.PIGData1ConnectionString)
                    ' InspPictures names its address column Address, not Address1 as the other
                    ' tables do.
                    Dim DelPicturesCommand As OleDbCommand = New OleDbCommand("DELETE * FROM InspPictures WHERE ClientID=? and Address=?", DelPicturesConnection)
                    DelPicturesCommand.Parameters.AddWithValue("@ClientID", CInt(frmInspectionGeneral.txtClientID.Value))
                    DelPicturesCommand.Parameters.AddWithValue("@Address", frmInspectionGeneral.txtAddr1.Text)

                    DelPicturesConnection.Open()
                    DelPicturesCommand.CommandType = CommandType.Text
                    DelPicturesCommand.ExecuteNonQuery()
                    DelPicturesCommand.Dispose()
                    DelPicturesCommand = Nothing

                    DelPicturesConnection.Close()
                    DelPicturesConnection.Dispose()
                End Using
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                bSaveError = True
                MsgBox("Delete of picture records ended in error.", MsgBoxStyle.Critical, "Remove Picture Records")
            End Try

            ' Rows come from the details form's in-memory picture table. Each row is inserted on
            ' its own connection, and a failed insert sets bSaveError and moves on to the next
            ' row.
            If frmInspectionDetails.tblPicturesDataTable.Rows.Count > 0 Then
                For i = 0 To frmInspectionDetails.tblPicturesDataTable.Rows.Count - 1
                    Try
                        Using ADOPicConnection As New OleDbConnection(My.Settings.PIGData1ConnectionString)
                            Dim ADOPicCommand As New OleDbCommand("INSERT INTO [InspPictures]([ClientID],[Address],[Section],[PictureID],[PicturePath],[PictureCaption])" & _
                                                                  "VALUES (?,?,?,?,?,?)", ADOPicConnection)
                            ' The insert keys come from g_SelectedClientID and
                            ' g_OpenInspectionAddress, not the general form fields the delete
                            ' used. Both must name the same inspection for the new set to land
                            ' under the deleted keys, and a Nothing address is replaced by
                            ' String.Empty.
                            ADOPicCommand.Parameters.AddWithValue("@ClientID", CInt(g_SelectedClientID))
                            ADOPicCommand.Parameters.AddWithValue("@Address", If(g_OpenInspectionAddress, String.Empty))
                            ADOPicCommand.Parameters.AddWithValue("@Section", frmInspectionDetails.tblPicturesDataTable.Rows(i).Item("Section").ToString)
                            ' PicID is read as text and converted with CInt, so a non-numeric
                            ' value throws and is handled as a failed insert.
                            ADOPicCommand.Parameters.AddWithValue("@PictureID", CInt((frmInspectionDetails.tblPicturesDataTable.Rows(i).Item("PicID").ToString)))
                            ADOPicCommand.Parameters.AddWithValue("@PicturePath", frmInspectionDetails.tblPicturesDataTable.Rows(i).Item("PicPath").ToString)
                            ADOPicCommand.Parameters.AddWithValue("@PictureCaption", frmInspectionDetails.tblPicturesDataTable.Rows(i).Item("PicCaption").ToString)
                            ADOPicConnection.Open()
                            ADOPicCommand.CommandType = CommandType.Text

                            ADOPicCommand.ExecuteNonQuery()
                            ADOPicCommand.Dispose()
                            ADOPicCommand = Nothing

                            ADOPicConnection.Close()
                            ADOPicConnection.Dispose()
                        End Using
                    Catch ex As Exception
                        bSaveError = True
                        MsgBox("Insert picture data failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Save Inspection Report")
                    End Try
                Next
            End If
        End If

        ' The summary is written last, with the same lookup-then-update-or-add pattern as the
        ' header.
        Dim sSummarySQL As String = "SELECT * FROM InspSummary WHERE ClientID=? and Address1=?"
        Dim InspSummaryAdapter As New OleDbDataAdapter(sSummarySQL, My.Settings.PIGData1ConnectionString)
        InspSummaryAdapter.SelectCommand.Parameters.AddWithValue("@ClientID", CInt(frmInspectionGeneral.txtClientID.Value))
        InspSummaryAdapter.SelectCommand.Parameters.AddWithValue("@Address1", frmInspectionGeneral.txtAddr1.Text)
        Dim tblSummaryDataTable As New DataTable
        InspSummaryAdapter.Fill(tblSummaryDataTable)

        If tblSummaryDataTable.Rows.Count > 0 Then
            ' Update existing record
            UpdateInspectionSummaryRecord()
        Else
            ' Add new record
            AddInspectionSummaryRecord()
        End If

        sSummarySQL = Nothing
        InspSummaryAdapter.Dispose()
        tblSummaryDataTable.Dispose()

        Me.Cursor = Cursors.Default
        ' bSaveError is set here only by the delete and insert failures above, so reaching this
        ' branch means none of those failed.
        If bSaveError = False Then
            bInspectionSaved = True
            MsgBox("Inspection saved successfully.", MsgBoxStyle.Information, "Save Inspection")
            ' Closing after a save clears the same flags as the Close command, but it closes the
            ' children without disposing them or the pictures form.
            If MsgBox("Do you want to close this inspection?", MsgBoxStyle.YesNo, "Close Inspection") = MsgBoxResult.Yes Then

                Me.Cursor = Cursors.WaitCursor

                Dim child As Form

                g_InspectionOpened = False
                g_OpenInspectionAddress = String.Empty

                For Each child In Me.MdiChildren
                    child.Close()
                Next

                uipNavigator.Closed = True
                StatusBar.Visible = False
                uipWorkspace.Visible = False
                Me.Cursor = Cursors.Default
            End If
        Else
            ' A failed run leaves bInspectionSaved False, so the Close command will prompt to save
            ' again.
            bInspectionSaved = False
            MsgBox("Inspection not saved successfully.", MsgBoxStyle.Critical, "Save Inspection")
        End If

        ' The progress bars are hidden on either outcome.
        prgbarFrmMain1.Visible = False
        prgbarFrmMain2.Visible = False

    End Sub

End Class
