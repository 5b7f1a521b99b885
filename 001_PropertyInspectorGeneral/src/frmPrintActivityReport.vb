''' <summary>
''' Lets the user choose a date range and a Detail or Summary layout for an inspection activity
''' report, then passes the work to shared report code held on frmMain. Load seeds both date pickers
''' with today and the layout with Detail. Print sets frmMain's output option to VIEW, sets the
''' report file name and builds a selection formula on InspHeader.InspDate in SetupReportSQL. It
''' then calls GetCompanyName and passes this form's name to ShowReport.
''' </summary>
Public Class frmPrintActivityReport

    Private Sub frmPrintActivityReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        'set default report values for To\From dates, report type
        datpkrFromDate.Value = Today.Date
        datpkrToDate.Value = Today.Date
        cboDetailSummary.Text = "Detail"

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Me.Cursor = Cursors.WaitCursor

        frmMain.g_SelectedOutputOption = frmMain.mReportOutputOption.VIEW

        GetCompanyName()

        ' Any combo text other than exactly "Detail" or "Summary" matches no case, so no report is
        ' set up or shown and only the cursor is reset.
        Select Case cboDetailSummary.Text

            Case "Detail"

                frmMain.g_ReportName = "ActivityReport_Detail.rpt"
                frmReportView.Text = "Inspection Activity Report"

                SetupReportSQL()

                ShowReport("frmPrintActivityReport")

            Case "Summary"

                frmMain.g_ReportName = "ActivityReport_Summary.rpt"
                frmReportView.Text = "Inspection Activity Report"

                SetupReportSQL()

                ShowReport("frmPrintActivityReport")

        End Select

        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Writes frmMain.g_ReportSQL as an inclusive range check of the report's date field, which
    ''' ShowReport presumably reads after this returns.
    ''' </summary>
    Private Sub SetupReportSQL()
        frmMain.g_ReportSQL = String.Empty

        Dim sFromDateMonth, sFromDateDay, sFromDateYear As String

        Dim sToDateMonth, sToDateDay, sToDateYear As String


        'there is a posibility that the To/From dates may be empty.
        'here we check whether the values are empty or not before gurgling the month/year from them
        sFromDateMonth = String.Empty
        sFromDateDay = String.Empty
        sFromDateYear = String.Empty

        If datpkrFromDate.Text <> String.Empty Then
            sFromDateMonth = CStr(datpkrFromDate.Value.Month)
            sFromDateDay = CStr(datpkrFromDate.Value.Day)
            sFromDateYear = CStr(datpkrFromDate.Value.Year)
        End If

        sToDateMonth = String.Empty
        sToDateDay = String.Empty
        sToDateYear = String.Empty

        If datpkrToDate.Text <> String.Empty Then
            sToDateMonth = CStr(datpkrToDate.Value.Month)
            sToDateDay = CStr(datpkrToDate.Value.Day)
            sToDateYear = CStr(datpkrToDate.Value.Year)
        End If

        ' Month and day are zero-padded to two digits, so month 3 and day 7 become "03" and "07",
        ' giving, for example, "Date(yyyy, 03, 07)".
        frmMain.g_ReportSQL = "{InspHeader.InspDate} in Date(" & sFromDateYear & ", " & sFromDateMonth.PadLeft(2, "0") & ", " & sFromDateDay.PadLeft(2, "0") & ") to Date(" & sToDateYear & ", " & sToDateMonth.PadLeft(2, "0") & ", " & sToDateDay.PadLeft(2, "0") & ")"
        Debug.Print(frmMain.g_ReportSQL)

    End Sub

End Class
