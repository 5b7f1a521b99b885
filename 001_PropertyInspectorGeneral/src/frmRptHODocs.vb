''' <summary>
''' Lets the user pick one of three homeowner handout reports, then on print stores the chosen
''' report file and Adobe output option in shared frmMain fields, titles the report viewer, and
''' calls ShowReport with this form's name.
''' </summary>
Public Class frmRptHODocs

    ' Purpose: Displays options for homeowner handout documents reporting.
    Private Sub frmRptHODocs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Choose the first options as the default option.
        Me.Cursor = Cursors.WaitCursor
        ' Starting with a button checked gives btnPrint_Click a branch to take; with none checked,
        ' g_ReportName would keep whatever value it last held.
        rdoStandards.Checked = True
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub frmRptHODocs_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Dispose of the form to release memory resources.
        Dispose()
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The output option is fixed to ADOBE whichever report is chosen.
        frmMain.g_SelectedOutputOption = frmMain.mReportOutputOption.ADOBE

        If rdoStandards.Checked = True Then
            frmMain.g_ReportName = "StandardsGoals.rpt"
            frmReportView.Text = "Print Standards and Goals"
        ElseIf rdoPriority.Checked = True Then
            frmMain.g_ReportName = "PriorityMaintenance.rpt"
            frmReportView.Text = "Print Priority Mainteanance"
        ElseIf rdoHomeSafety.Checked = True Then
            frmMain.g_ReportName = "HomeRepairSafety.rpt"
            frmReportView.Text = "Print Home Repair Safety"
        End If

        ' The shared fields and viewer title are all assigned before this call, so they are in
        ' place when the report is shown.
        ShowReport("frmRptHODocs")
    End Sub

    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose2.Click
        Me.Close()
    End Sub
End Class
