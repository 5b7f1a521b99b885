Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.CrystalReports

''' <summary>
''' Fills the Crystal Reports formula fields of the report form and then shows that form.
''' SetupReportFormulaFields picks a branch by the report form's caption, so that caption must be
''' set before it runs. It reads the open inspection's picture path from the inspection database,
''' and the check boxes or date pickers of the print forms that opened the report. ShowReport hides
''' the viewer on opening for output options other than 0 and 1, and shows it modally. It then
''' resets the hidden flag and the shared report SQL so that a later report does not inherit them.
''' </summary>
Module modReports
    ''' <summary>
    ''' Each formula text is a Crystal formula expression, so strings go in single quotes with
    ''' embedded quotes doubled; a path such as C:\Bob's\a.jpg becomes 'C:\Bob''s\a.jpg'.
    ''' </summary>
    Public Sub SetupReportFormulaFields()
        'Set all formulas fields
        Dim FormulaFields As FormulaFieldDefinitions = frmReportView.boReportDocument.DataDefinition.FormulaFields

        ' A caption matching no case changes no formula fields.
        Select Case frmReportView.Text
            Case "Print Inspection - Summary"

                'Picture path of the open inspection.
                Dim strSelect As String = "SELECT PicPath1 FROM InspHeader WHERE ClientID=" & frmMain.g_SelectedClientID & " and Address1='" & Replace(frmMain.g_OpenInspectionAddress, "'", "''") & "'"
                ' The connection string is the one LoadAppConfig stored in settings.
                Dim adp As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(strSelect, My.Settings.PIGData1ConnectionString)
                Dim dt As DataTable = New DataTable
                adp.Fill(dt)
                'Sections
                If dt.Rows.Count > 0 Then
                    ' Only the first row is used if several headers share this client and address.
                    FormulaFields("PicPath1").Text = "'" & Replace(dt.Rows(0).Item("PicPath1").ToString, "'", "''") & "'"
                Else
                    FormulaFields("PicPath1").Text = String.Empty
                End If

                If frmPrintInspection.chkSummary.Checked = True Then
                    ' Flags are sent as the text 'True' or 'False', not as Crystal booleans, so
                    ' the report's formulas see strings.
                    FormulaFields("IncludeSummary").Text = "'True'"
                Else
                    FormulaFields("IncludeSummary").Text = "'False'"
                End If

                If frmPrintInspection.chkDisclaimer.Checked = True Then
                    FormulaFields("IncludeDisclaimer").Text = "'True'"
                Else
                    FormulaFields("IncludeDisclaimer").Text = "'False'"
                End If

            ' Same picture lookup as the summary, followed by six section flags from the print
            ' form.
            Case "Print Inspection - Detail"

                'Picture path of the open inspection.
                Dim strSelect As String = "SELECT PicPath1 FROM InspHeader WHERE ClientID=" & frmMain.g_SelectedClientID & " and Address1='" & Replace(frmMain.g_OpenInspectionAddress, "'", "''") & "'"
                Dim adp As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(strSelect, My.Settings.PIGData1ConnectionString)
                Dim dt As DataTable = New DataTable
                adp.Fill(dt)
                'Sections
                If dt.Rows.Count > 0 Then
                    FormulaFields("PicPath1").Text = "'" & Replace(dt.Rows(0).Item("PicPath1").ToString, "'", "''") & "'"
                Else
                    FormulaFields("PicPath1").Text = String.Empty
                End If


                If frmPrintInspection.chkCover.Checked = True Then
                    FormulaFields("IncludeCover").Text = "'True'"
                Else
                    FormulaFields("IncludeCover").Text = "'False'"
                End If

                If frmPrintInspection.chkTOC.Checked = True Then
                    FormulaFields("IncludeTOC").Text = "'True'"
                Else
                    FormulaFields("IncludeTOC").Text = "'False'"
                End If

                If frmPrintInspection.chkIntro.Checked = True Then
                    FormulaFields("IncludeIntro").Text = "'True'"
                Else
                    FormulaFields("IncludeIntro").Text = "'False'"
                End If

                If frmPrintInspection.chkDef.Checked = True Then
                    FormulaFields("IncludeDef").Text = "'True'"
                Else
                    FormulaFields("IncludeDef").Text = "'False'"
                End If

                If frmPrintInspection.chkSummary.Checked = True Then
                    FormulaFields("IncludeSummary").Text = "'True'"
                Else
                    FormulaFields("IncludeSummary").Text = "'False'"
                End If

                If frmPrintInspection.chkDisclaimer.Checked = True Then
                    FormulaFields("IncludeDisclaimer").Text = "'True'"
                Else
                    FormulaFields("IncludeDisclaimer").Text = "'False'"
                End If

            ' No formula fields are set here, so the cover page keeps the values defined in the
            ' report.
            Case "Print Cover Page"


            Case "Inspection Activity Report"
                'Company Name (in case the company name is changed, this ensures the report shows the current name).
                Dim strCmpName As String = Replace(frmMain.g_CmpName, "'", "''")
                ' The name is read at print time, so the report shows the current company name.
                FormulaFields("CmpName").Text = "'" & strCmpName & "'"

                'From and To Dates
                FormulaFields("FromDate").Text = "Date(" & Format(frmPrintActivityReport.datpkrFromDate.Value, "yyyy,MM,dd") & ")"
                ' The dates become Crystal Date(year,month,day) calls with numeric parts, so the
                ' result does not depend on the locale's date order.
                FormulaFields("ToDate").Text = "Date(" & Format(frmPrintActivityReport.datpkrToDate.Value, "yyyy,MM,dd") & ")"

            Case "Request Permanent License Code"
                'Company Name
                Dim strCmpName As String = Replace(frmMain.g_CmpName, "'", "''")
                FormulaFields("CmpName").Text = "'" & strCmpName & "'"

                'Workstation name
                FormulaFields("WSName").Text = "'" & My.Computer.Name & "'"

        End Select

    End Sub
    'PURPOSE:  Shows the report.
    Public Sub ShowReport(ByVal CalledFrom As String)

        'Hide the report view on startup unless output option 0 or 1 is selected
        Select Case frmMain.g_SelectedOutputOption
            Case 0, 1 'Do nothing
            Case Else
                ' The flag is set before ShowDialog so that it is already in place when the form
                ' opens.
                frmReportView.bIsHiddenOnStartup = True
        End Select
        ' ShowDialog blocks until the viewer closes, so the resets below run only after the report
        ' is finished.
        frmReportView.ShowDialog()
        'Clear report selection
        frmReportView.bIsHiddenOnStartup = False
        ' The shared report SQL is cleared so that the next report does not reuse this one's
        ' query.
        frmMain.g_ReportSQL = String.Empty
    End Sub

End Module
