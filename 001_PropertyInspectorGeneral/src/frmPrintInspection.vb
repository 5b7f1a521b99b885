''' <summary>
''' Lists saved inspections in a grid, lets the user pick one and an output format, and prepares
''' either the inspection report or its cover page for frmReportView. Callers must use the
''' ShowDialog overload. It loads company defaults and sets ReportType and the caption before
''' MyBase.ShowDialog raises Load, and Load then uses both to build the proposed file name. That
''' name is rebuilt from the current row's Address1 on load, on each output button click and on each
''' selection change, always choosing the branch by the caption text. PrintRoutine hands its choices
''' to frmMain through shared fields, builds the selection filter, then calls ShowReport.
''' </summary>
Public Class frmPrintInspection
    ' PURPOSE: Print inspection or cover page report

    Private ReportType As String = String.Empty

    ''' <summary>
    ''' Runs inside the ShowDialog overload, after SetDefaultsFromCompanyRecord, so the output
    ''' button and g_InspectionReportPath already hold the company values when the file name is
    ''' built.
    ''' </summary>
    Private Sub frmPrintInspection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        ' InspHeader is refilled on every open so the grid shows the current saved inspections;
        ' the dataset belongs to frmMain and is shared with other forms.
        frmMain.InspHeaderTableAdapter.Fill(frmMain.PIGData1DataSet.InspHeader)

        ' Clients is loaded only when empty and otherwise reused; the two value lists filled below
        ' read Clients.DefaultView, so this must come before them.
        If frmMain.PIGData1DataSet.Clients.Rows.Count = 0 Then
            frmMain.ClientsTableAdapter.Fill(frmMain.PIGData1DataSet.Clients)
        End If

        ' The grid is bound by table name, so its column keys (Address1, ClientID, ClientID2,
        ' City, InspDate) must match the grid layout used throughout this form.
        grdEX1.SetDataBinding(frmMain.PIGData1DataSet, "InspHeader")

        grdEX1.Refetch()
        grdEX1.Refresh()

        ' Fill the ValueList in the grid ex for the ClientID column with the value for FirstName1
        FillClientFirstNameValueList()

        ' Fill the ValueList in the grid ex for the ClientID2 column with the value for LastName1
        FillClientLastNameValueList()

        ' The proposed name is the save folder, a backslash, the cleaned Address1 and an
        ' extension; with folder "C:\Reports" and a PDF cover page it becomes "C:\Reports\" &
        ' ValidFileName(address) & "_Cover.pdf". An empty folder leaves only name and extension.
        If grdEX1.RowCount > 0 Then
            If btnPDF.Checked = True Then
                ' Only the two captions set by ShowDialog match; any other caption leaves
                ' txtFileName unchanged. The same caption strings are tested in btnPDF_Click,
                ' btnMSWord_Click and grdEX1_SelectionChanged, so a caption change must be made in
                ' all of them.
                Select Case Me.Text
                    Case "Print - Inspection Report"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".pdf"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".pdf"
                        End If
                    Case "Print - Inspection Cover Page"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.pdf"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.pdf"
                        End If
                End Select
            Else
                Select Case Me.Text
                    Case "Print - Inspection Report"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".doc"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".doc"
                        End If
                    Case "Print - Inspection Cover Page"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.doc"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.doc"
                        End If
                End Select
            End If
        Else
            txtFileName.Text = String.Empty
        End If

        If Not grdEX1.RowCount = 0 Then
            grdEX1.Row = 0
        End If
        txtSearch.Text = String.Empty
        txtSearch.Select()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' txtReportType is only read. A value other than "InspectionReport" or "CoverPage" leaves
    ''' ReportType empty and the caption as designed, so PrintRoutine then matches no case and
    ''' prints nothing.
    ''' </summary>
    Public Overloads Function ShowDialog(ByRef txtReportType As String) As System.Windows.Forms.DialogResult
        ' Set defaults from company information record
        SetDefaultsFromCompanyRecord()

        ' Set variable and add which report this form will print
        ' Inspection Report or Cover page
        If txtReportType = "InspectionReport" Then
            ReportType = "InspectionReport"
            Me.Text = "Print - Inspection Report"
            gbxReportType.Enabled = True
            ' These Enabled settings run after SetDefaultsFromCompanyRecord, so they replace
            ' whatever that method set on gbxReportOptions.
            gbxReportOptions.Enabled = True
        ElseIf txtReportType = "CoverPage" Then
            ReportType = "CoverPage"
            Me.Text = "Print - Inspection Cover Page"
            ' PrintRoutine's CoverPage branch never reads rdoSummary or rdoDetail, so the report
            ' type choices are greyed out here.
            gbxReportType.Enabled = False
            gbxReportOptions.Enabled = False
        End If

        ' Load fires during this call, after all the settings above are in place.
        Return MyBase.ShowDialog()
    End Function

    Private Sub frmPrintInspection_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed on close, so each showing needs a fresh instance.
        Dispose()
    End Sub

    ''' <summary>
    ''' Reads only the first Company row, refilled on each call. With no row, the message is shown
    ''' and the controls and g_InspectionReportPath keep their previous values.
    ''' </summary>
    Private Sub SetDefaultsFromCompanyRecord()
        Dim objCompany As PIGData1DataSet.CompanyRow

        frmMain.CompanyTableAdapter.Fill(frmMain.PIGData1DataSet.Company)

        If frmMain.PIGData1DataSet.Company.Rows.Count > 0 Then
            objCompany = DirectCast(frmMain.PIGData1DataSet.Tables("Company").Rows(0), PIGData1DataSet.CompanyRow)

            ' Any value other than exactly "Detail", including an empty one, selects Summary.
            If modGlobal.GetDBValue(objCompany, "CoDefaultReportType") = "Detail" Then
                rdoDetail.Checked = True
                gbxReportOptions.Enabled = True
            Else
                rdoSummary.Checked = True
                gbxReportOptions.Enabled = False
            End If

            ' Any value other than exactly "Adobe PDF" selects Word output.
            If modGlobal.GetDBValue(objCompany, "CoDefaultOutput") = "Adobe PDF" Then
                btnPDF.Checked = True
            Else
                btnMSWord.Checked = True
            End If

            If modGlobal.GetDBValue(objCompany, "CoIncludeCover") = True Then
                chkCover.Checked = True
            Else
                chkCover.Checked = False
            End If

            If modGlobal.GetDBValue(objCompany, "CoIncludeTOC") = True Then
                chkTOC.Checked = True
            Else
                chkTOC.Checked = False
            End If

            If modGlobal.GetDBValue(objCompany, "CoIncludeIntro") = True Then
                chkIntro.Checked = True
            Else
                chkIntro.Checked = False
            End If

            If modGlobal.GetDBValue(objCompany, "CoIncludeDef") = True Then
                chkDef.Checked = True
            Else
                chkDef.Checked = False
            End If

            If modGlobal.GetDBValue(objCompany, "CoIncludeSummary") = True Then
                chkSummary.Checked = True
            Else
                chkSummary.Checked = False
            End If

            If modGlobal.GetDBValue(objCompany, "CoIncludeDisclaimer") = True Then
                chkDisclaimer.Checked = True
            Else
                chkDisclaimer.Checked = False
            End If

            ' This folder becomes the prefix of every file name this form proposes.
            frmMain.g_InspectionReportPath = modGlobal.GetDBValue(objCompany, "CoSaveToFolder")
        Else
            MsgBox("No company information has been set up.", MsgBoxStyle.Critical, "Company Information")
        End If

    End Sub

    Private Sub FillClientFirstNameValueList()
        ' PURPOSE: Populate the ValueList for the ClientID column with the FirstName1 as the text being displayed in the GridEx

        With grdEX1.RootTable.Columns("ClientID")
            .HasValueList = True
            ' The ClientID column keeps the ID as its cell value but shows FirstName1;
            ' PrintRoutine reads the Value, so it gets the ID and not the name.
            .ValueList.PopulateValueList(frmMain.PIGData1DataSet.Clients.DefaultView, "ID", "FirstName1")
        End With
    End Sub

    Private Sub FillClientLastNameValueList()
        ' PURPOSE: Populate the ValueList for the ClientID2 column with the LastName1 as the text being displayed in the GridEx

        With grdEX1.RootTable.Columns("ClientID2")
            .HasValueList = True
            ' ClientID2 uses the same ID key as ClientID, but shows LastName1.
            .ValueList.PopulateValueList(frmMain.PIGData1DataSet.Clients.DefaultView, "ID", "LastName1")
        End With
    End Sub

    Private Sub SetupReportSQL()
        frmMain.g_ReportSQL = String.Empty

        ' Builds a report selection formula rather than SQL. For client 42 and address "O'Neil Rd"
        ' it yields {InspHeader.ClientID}=42 and {InspHeader.Address1}='O''Neil Rd'. The quote is
        ' doubled so the address stays inside one string literal.
        frmMain.g_ReportSQL = "{InspHeader.ClientID}=" & frmMain.g_SelectedClientID & " and {InspHeader.Address1}='" & Replace(frmMain.g_OpenInspectionAddress, "'", "''") & "'"

        ' Debug.Print writes only in debug builds.
        Debug.Print(frmMain.g_ReportSQL)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Both checks always run, so the record message and the file name error can both appear. The
    ''' cursor is reset because btnPrint_Click left the wait cursor on before calling PrintRoutine.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ValidateForm = True
        ' A current row whose index is -1 is treated the same as having no current row.
        If grdEX1.CurrentRow Is Nothing OrElse grdEX1.CurrentRow.RowIndex = -1 Then
            MsgBox("No record selected.", MsgBoxStyle.OkOnly, "Address Selection")
            ValidateForm = False
        End If

        ErrorProvider1.Clear()

        ' Only emptiness is checked; the name is not otherwise validated here.
        If txtFileName.Text = String.Empty Then
            ErrorProvider1.SetError(txtFileName, "File Name required.")
            ValidateForm = False
        End If

        Me.Cursor = Cursors.Default
    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' An empty grid returns before the wait cursor is set, so no reset is needed.
        If grdEX1.RowCount = 0 Then
            MsgBox("No inspections exist.", MsgBoxStyle.OkOnly, "Print")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Call PrintRoutine()
    End Sub

    ''' <summary>
    ''' The output option is stored in frmMain before validation, so it changes even when validation
    ''' then fails.
    ''' </summary>
    Private Sub PrintRoutine()
        If btnPDF.Checked = True Then
            frmMain.g_SelectedOutputOption = frmMain.mReportOutputOption.ADOBE
        ElseIf btnMSWord.Checked = True Then
            frmMain.g_SelectedOutputOption = frmMain.mReportOutputOption.WORD
        End If

        If ValidateForm() Then
            ' The ID and address are stored globally because SetupReportSQL and the report viewer
            ' read them from frmMain.
            frmMain.g_SelectedClientID = CLng(grdEX1.CurrentRow.Cells("ClientID").Value.ToString)
            frmMain.g_OpenInspectionAddress = grdEX1.CurrentRow.Cells("Address1").Value.ToString


            ' frmReportView's caption and strCalledFrom are set before ShowReport, which is passed
            ' the same caller name.
            Select Case ReportType
                Case "InspectionReport"
                    ' If neither Summary nor Detail is checked, g_ReportName keeps whatever value
                    ' it held before.
                    If rdoSummary.Checked Then
                        frmMain.g_ReportName = "InspReport_Summary.rpt"
                        frmReportView.Text = "Print Inspection - Summary"
                    ElseIf rdoDetail.Checked Then
                        frmMain.g_ReportName = "InspReport_Detail.rpt"
                        frmReportView.Text = "Print Inspection - Detail"
                    End If
                    Call SetupReportSQL()
                    frmReportView.strCalledFrom = "frmPrintInspection"
                    Call ShowReport("frmPrintInspection")

                Case "CoverPage"
                    frmMain.g_ReportName = "CoverPage.rpt"
                    frmReportView.Text = "Print Cover Page"
                    Call SetupReportSQL()
                    frmReportView.strCalledFrom = "frmPrintCoverPage"
                    Call ShowReport("frmPrintCoverPage")
            End Select
            ' No inspection is open while this form prints: the address is cleared again, or later exports
            ' of the session would be named after it.
            frmMain.g_OpenInspectionAddress = String.Empty
        End If
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' PURPOSE: To enable a user to search within the grid by using Find option.
        ' As a user types in at least one or more letter or number, they will get the record if it appears in the grid
        Dim found As Boolean
        Dim sortColumn As String = ""

        ' With several sort keys, the search uses Address1. With one key, it uses that key. With
        ' none, sortColumn stays empty, no case matches and found stays False.
        If grdEX1.RootTable.SortKeys.Count > 1 Then
            sortColumn = "Address1"
        Else
            For Each sortKey As Janus.Windows.GridEX.GridEXSortKey In grdEX1.RootTable.SortKeys
                ' The keys compared below are column keys such as "ClientID2" (the last-name
                ' column), not data field names.
                sortColumn = sortKey.Column.Key  'This is the column header Name, not the DataField
                Exit For
            Next
        End If

        ' Only these five column keys are searchable. Any other sorted column gives no search, and
        ' the grid moves to its first row.
        Select Case sortColumn
            Case "Address1"
                found = grdEX1.Find(grdEX1.RootTable.Columns("Address1"), Janus.Windows.GridEX.ConditionOperator.BeginsWith, txtSearch.Text, -1, 1)
            Case "ClientID"
                found = grdEX1.Find(grdEX1.RootTable.Columns("ClientID"), Janus.Windows.GridEX.ConditionOperator.BeginsWith, txtSearch.Text, -1, 1)
            Case "ClientID2"
                found = grdEX1.Find(grdEX1.RootTable.Columns("ClientID2"), Janus.Windows.GridEX.ConditionOperator.BeginsWith, txtSearch.Text, -1, 1)
            Case "City"
                found = grdEX1.Find(grdEX1.RootTable.Columns("City"), Janus.Windows.GridEX.ConditionOperator.BeginsWith, txtSearch.Text, -1, 1)
            Case "InspDate"
                found = grdEX1.Find(grdEX1.RootTable.Columns("InspDate"), Janus.Windows.GridEX.ConditionOperator.BeginsWith, txtSearch.Text, -1, 1)
        End Select

        ' A prefix that matches nothing moves the grid back to its first row rather than keeping
        ' the old position.
        If Not found Then
            If grdEX1.RowCount > 0 Then
                grdEX1.Row = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking prints directly and skips the empty-grid check in btnPrint_Click.
    ''' ValidateForm still stops the print when there is no current row.
    ''' </summary>
    Private Sub grdEX1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdEX1.DoubleClick
        Me.Cursor = Cursors.WaitCursor

        PrintRoutine()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Detail enables all six include options. Any other choice disables Cover, Definitions, Intro
    ''' and TOC, but keeps Summary and Disclaimer enabled.
    ''' </summary>
    Private Sub rdoDetail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDetail.CheckedChanged
        If rdoDetail.Checked = True Then
            chkCover.Enabled = True
            chkDef.Enabled = True
            chkIntro.Enabled = True
            chkTOC.Enabled = True
            chkSummary.Enabled = True
            chkDisclaimer.Enabled = True
        Else
            chkCover.Enabled = False
            chkDef.Enabled = False
            chkIntro.Enabled = False
            chkTOC.Enabled = False
            chkSummary.Enabled = True
            chkDisclaimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the click leaves PDF checked. It rebuilds the name with a .pdf extension from
    ''' the current row, or clears it when the grid is empty.
    ''' </summary>
    Private Sub btnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDF.Click
        If btnPDF.Checked = True Then
            If grdEX1.RowCount > 0 Then
                Select Case Me.Text
                    Case "Print - Inspection Report"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".pdf"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".pdf"
                        End If
                    Case "Print - Inspection Cover Page"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.pdf"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.pdf"
                        End If
                End Select

                Exit Sub
            Else
                txtFileName.Text = String.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the Word counterpart of btnPDF_Click: the same naming rules with .doc extensions.
    ''' </summary>
    Private Sub btnMSWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMSWord.Click
        If btnMSWord.Checked = True Then
            If grdEX1.RowCount > 0 Then
                Select Case Me.Text
                    Case "Print - Inspection Report"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".doc"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".doc"
                        End If
                    Case "Print - Inspection Cover Page"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.doc"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.doc"
                        End If
                End Select
            Else
                txtFileName.Text = String.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each selection change overwrites txtFileName, including any name the user typed, with the
    ''' name built from the new row's Address1. The PDF or Word button picks the extension and the
    ''' caption picks the suffix, exactly as in the Load handler.
    ''' </summary>
    Private Sub grdEX1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdEX1.SelectionChanged
        If grdEX1.RowCount > 0 Then
            If btnPDF.Checked = True Then
                Select Case Me.Text
                    Case "Print - Inspection Report"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".pdf"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".pdf"
                        End If
                    Case "Print - Inspection Cover Page"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.pdf"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.pdf"
                        End If
                End Select
            Else
                Select Case Me.Text
                    Case "Print - Inspection Report"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".doc"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & ".doc"
                        End If
                    Case "Print - Inspection Cover Page"
                        If frmMain.g_InspectionReportPath <> String.Empty Then
                            txtFileName.Text = frmMain.g_InspectionReportPath & "\" & ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.doc"
                        Else
                            txtFileName.Text = ValidFileName(grdEX1.CurrentRow.Cells("Address1").Value.ToString) & "_Cover.doc"
                        End If
                End Select
            End If
        Else
            ' With no rows left, the name is cleared, so ValidateForm will then report the missing
            ' file name.
            txtFileName.Text = String.Empty
        End If
    End Sub
End Class
