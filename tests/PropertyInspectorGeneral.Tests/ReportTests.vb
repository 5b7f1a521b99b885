Imports System.ComponentModel
Imports System.Reflection
Imports Property_Inspector_General

' The report jobs: each from its ribbon command, through the report stand-in, to the file or viewer
' text it leaves. Mono fixes My Documents at start (HOME), so files exported there are found by
' name and deleted.
Public Class ReportTests
    Inherits BehindTheLicence

    ''' <summary>
    ''' Resolved once for each test instance. TakeFromMyDocs compares this folder with a listing
    ''' taken before the job, so only files the job made are read and deleted.
    ''' </summary>
    Private ReadOnly myDocs As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    Private saveTo As String

    <SetUp>
    Public Sub Seed()
        ' Reports are saved to a subfolder created anew for each test. SeedCompany writes this
        ' path into CoSaveToFolder, so every saved report lands here and can be read back by name.
        saveTo = Path.Combine(DataFolder.Folder, "Out")
        Directory.CreateDirectory(saveTo)
        ' Two clients, each with one inspection. Client 2's address holds an apostrophe, doubled
        ' for SQL, which the tests later find doubled again inside the report's selection formula.
        ' Only client 1 has a picture path. Both dates fall in March 2024, inside the Activity
        ' Report range.
        DataFolder.Query("PIGData1.accdb", "INSERT INTO Clients (ID, FirstName1, LastName1) VALUES (1, 'Ann', 'Baker'), (2, 'Carl', 'Dunn');" &
            "INSERT INTO InspHeader (ClientID, Address1, City, InspDate, PicPath1) VALUES (1, '12 Main St', 'Springfield', '2024-03-05 09:30:00', '/pics/main.jpg'), (2, '7 O''Neil Rd', 'Shelbyville', '2024-03-20 14:00:00', '');")
    End Sub

    ''' <summary>
    ''' flags is inserted as written, as the six values of the CoInclude columns in their listed
    ''' order: Cover, TOC, Intro, Def, Summary, Disclaimer. For example, "1, 0, 1, 0, 1, 0" turns on
    ''' Cover, Intro and Summary. GetCompanyName is called only once the row exists.
    ''' </summary>
    Private Sub SeedCompany(reportType As String, output As String, flags As String)
        DataFolder.Query("PIGData1.accdb", "INSERT INTO Company (CoName, CoDefaultReportType, CoDefaultOutput, CoIncludeCover, CoIncludeTOC, CoIncludeIntro, CoIncludeDef, CoIncludeSummary, CoIncludeDisclaimer, CoSaveToFolder) " &
            $"VALUES ('O''Hara Homes', '{reportType}', '{output}', {flags}, '{saveTo}')")
        GetCompanyName()
    End Sub

    ' The next program form is handed to work (fill it, click Print), then closed. Posted, so the
    ' dialog timer is free to answer what the print opens.
    Private Sub OnPrintForm(Of T As Form)(work As Action(Of T))
        OnForm(Of T)(Sub(f)
                         work(f)
                         f.Close()
                     End Sub)
    End Sub

    ' The text of the one file matching pattern in My Documents made by the job, which is then deleted.
    Private Function TakeFromMyDocs(pattern As String, before As String()) As String
        ' Paths already in the listing taken before the job are dropped. A job that leaves no
        ' matching file, or more than one, fails here, with the pattern as the message.
        Dim made = Directory.GetFiles(myDocs, pattern).Except(before).ToList()
        Assert.That(made, Has.Count.EqualTo(1), pattern)
        Dim text = File.ReadAllText(made(0))
        ' My Documents is a real folder, so the file is removed to keep later runs' listings from
        ' matching it.
        File.Delete(made(0))
        Return text
    End Function

    <Test>
    Public Sub InspectionReport_ExportsTheChosenInspectionWithTheIncludeOptions()
        ' With these flags, the Detail and PDF options are expected to load checked, followed by
        ' True,False,True,False,True,False for the six include boxes, in the same order as the
        ' flags.
        SeedCompany("Detail", "Adobe PDF", "1, 0, 1, 0, 1, 0")
        Dim defaults As String = Nothing
        Dim fileName As String = Nothing
        OnPrintForm(Sub(p As frmPrintInspection)
                        defaults = String.Join(",", p.rdoDetail.Checked, p.btnPDF.Checked, p.chkCover.Checked, p.chkTOC.Checked, p.chkIntro.Checked, p.chkDef.Checked, p.chkSummary.Checked, p.chkDisclaimer.Checked)
                        ' The search text moves the current row to client Dunn, who has ID 2. The
                        ' suggested file name follows that row's address, as the saveTo path plus
                        ' "\7 O'Neil Rd.pdf".
                        p.grdEX1.Sort(p.grdEX1.Columns("ClientID2"), ListSortDirection.Ascending)
                        p.txtSearch.Text = "du"
                        fileName = p.txtFileName.Text
                        ' TOC is turned on after the defaults were read. The report therefore
                        ' carries IncludeTOC 'True', even though the company default is 0.
                        p.chkTOC.Checked = True
                        p.btnPrint.PerformClick()
                    End Sub)
        Click(Main.cmdInspectionReport)

        Assert.That(defaults, [Is].EqualTo("True,True,True,False,True,False,True,False"))
        Assert.That(fileName, [Is].EqualTo(saveTo & "\7 O'Neil Rd.pdf"))
        Dim text = File.ReadAllText(Path.Combine(saveTo, "7 O'Neil Rd.pdf"))
        Assert.That(text, Does.Contain("InspReport_Detail.rpt").And.Contain("Record selection formula: {InspHeader.ClientID}=2 and {InspHeader.Address1}='7 O''Neil Rd'") _
            .And.Contain("IncludeCover: 'True'").And.Contain("IncludeTOC: 'True'").And.Contain("IncludeIntro: 'True'").And.Contain("IncludeDef: 'False'") _
            .And.Contain("IncludeSummary: 'True'").And.Contain("IncludeDisclaimer: 'False'").And.Contain("PortableDocFormat"))
        ' The export completes first. Opening the saved file afterwards fails here, and the
        ' program reports that failure.
        Assert.That(Dialogs.Said("Error opening Adobe Acrobat Reader"))
    End Sub

    <Test>
    Public Sub InspectionReport_SummaryAsWord()
        ' Only the Disclaimer flag is set. The form is left untouched, so the first inspection,
        ' client 1 at 12 Main St, is exported. The Summary report is given no IncludeCover value
        ' at all.
        SeedCompany("Summary", "MS Word", "0, 0, 0, 0, 0, 1")
        OnPrintForm(Sub(p As frmPrintInspection)
                        p.btnPrint.PerformClick()
                    End Sub)
        Click(Main.cmdInspectionReport)

        Dim text = File.ReadAllText(Path.Combine(saveTo, "12 Main St.doc"))
        Assert.That(text, Does.Contain("InspReport_Summary.rpt").And.Contain("{InspHeader.ClientID}=1 and {InspHeader.Address1}='12 Main St'") _
            .And.Contain("PicPath1: '/pics/main.jpg'").And.Contain("IncludeSummary: 'False'").And.Contain("IncludeDisclaimer: 'True'") _
            .And.Not.Contain("IncludeCover").And.Contain("WordForWindows"))
        Assert.That(Dialogs.Said("Error opening Microsoft Word"))
    End Sub

    <Test>
    Public Sub CoverPage_ExportsTheCoverOfTheChosenInspection()
        ' a slash of the address is no folder of the file's name
        DataFolder.Query("PIGData1.accdb", "UPDATE InspHeader SET Address1 = '12 1/2 Main St' WHERE ClientID = 1")
        SeedCompany("Detail", "Adobe PDF", "1, 1, 1, 1, 1, 1")
        Dim optionsEnabled As Boolean = True
        OnPrintForm(Sub(p As frmPrintInspection)
                        ' Or makes this True if either group stays enabled. The cover page expects
                        ' both to be disabled.
                        optionsEnabled = p.gbxReportType.Enabled Or p.gbxReportOptions.Enabled
                        p.btnPrint.PerformClick()
                    End Sub)
        Click(Main.cmdCoverPage)

        Assert.That(optionsEnabled, [Is].False)
        ' The slash in the address becomes a hyphen in the file name, while the selection formula
        ' keeps it unchanged.
        Dim text = File.ReadAllText(Path.Combine(saveTo, "12 1-2 Main St_Cover.pdf"))
        Assert.That(text, Does.Contain("CoverPage.rpt").And.Contain("{InspHeader.ClientID}=1 and {InspHeader.Address1}='12 1/2 Main St'").And.Not.Contain("Formula field"))
    End Sub

    <Test>
    Public Sub InspectionReport_RefusesWithoutAFileNameOrAnInspection()
        SeedCompany("Detail", "Adobe PDF", "1, 1, 1, 1, 1, 1")
        Dim fileError As String = Nothing
        OnPrintForm(Sub(p As frmPrintInspection)
                        ' With a blank name, Print sets an error on the field instead of showing a
                        ' message. The error is read before OnPrintForm closes the form.
                        p.txtFileName.Text = ""
                        p.btnPrint.PerformClick()
                        fileError = p.ErrorProvider1.GetError(p.txtFileName)
                    End Sub)
        Click(Main.cmdInspectionReport)
        Assert.That(fileError, [Is].EqualTo("File Name required."))

        ' With no inspections, the same form is opened again. OnDoubleClick is protected, so it is
        ' invoked through reflection to imitate a double-click on the empty grid.
        DataFolder.Query("PIGData1.accdb", "DELETE FROM InspHeader")
        OnPrintForm(Sub(p As frmPrintInspection)
                        p.btnPrint.PerformClick()
                        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(p.grdEX1, {EventArgs.Empty})
                    End Sub)
        Click(Main.cmdInspectionReport)
        ' Exactly two messages are expected. The blank file name earlier raised none.
        Assert.That(Dialogs.Messages, [Is].EqualTo({"Print: No inspections exist.", "Address Selection: No record selected."}))
        Assert.That(Directory.GetFiles(saveTo), [Is].Empty)
    End Sub

    <Test>
    Public Sub HomeOwnerDocuments_ExportsEachHandoutToMyDocuments()
        Dim before = Directory.GetFiles(myDocs)
        OnPrintForm(Sub(p As frmRptHODocs)
                        ' All three handouts are printed from one showing of the form, each by
                        ' switching the option and pressing Print again.
                        For Each choice In {p.rdoStandards, p.rdoPriority, p.rdoHomeSafety}
                            choice.Checked = True
                            p.btnPrint.PerformClick()
                        Next
                    End Sub)
        Click(Main.cmdHODocs)

        For Each report In {"StandardsGoals", "PriorityMaintenance", "HomeRepairSafety"}
            ' Each file name starts with the report name and an underscore. TakeFromMyDocs deletes
            ' each file after reading it.
            Assert.That(TakeFromMyDocs(report & "_*.pdf", before), Does.Contain(report & ".rpt").And.Contain("PortableDocFormat"))
        Next
        ' One viewer error is expected per export, three in all.
        Assert.That(Dialogs.Messages.Where(Function(m) m.Contains("Error opening Adobe")).Count, [Is].EqualTo(3))
    End Sub

    <Test>
    Public Sub ActivityReport_ShowsTheDateRangeAndCompanyInTheViewer()
        SeedCompany("Detail", "Adobe PDF", "1, 1, 1, 1, 1, 1")
        Dim shown As String = Nothing
        OnPrintForm(Sub(p As frmPrintActivityReport)
                        p.datpkrFromDate.Value = #3/1/2024#
                        p.datpkrToDate.Value = #3/31/2024#
                        p.cboDetailSummary.Text = "Summary"
                        p.btnPrint.PerformClick()
                    End Sub)
        ' The activity report opens a viewer form instead of a file, so the next form is caught
        ' separately to read its title and viewer text.
        Dialogs.OnForm(Sub(f)
                           shown = f.Text & vbLf & CType(f, frmReportView).CrystalReportViewer1.Text
                           f.Close()
                       End Sub)
        Click(Main.cmdActivityReport)

        ' The record selection writes Date(2024, 03, 01) with spaces, while the FromDate and
        ' ToDate values have none. The company name's apostrophe is doubled.
        Assert.That(shown, Does.StartWith("Inspection Activity Report").And.Contain("ActivityReport_Summary.rpt") _
            .And.Contain("Record selection formula: {InspHeader.InspDate} in Date(2024, 03, 01) to Date(2024, 03, 31)") _
            .And.Contain("CmpName: 'O''Hara Homes'").And.Contain("FromDate: Date(2024,03,01)").And.Contain("ToDate: Date(2024,03,31)"))
    End Sub

    ' The company is saved in this session, and an inspection report comes first: the request
    ' carries the saved name and is not named after the printed address.
    <Test>
    Public Sub RequestPermanentLicenseCode_ExportsCompanyAndComputerName()
        Dim before = Directory.GetFiles(myDocs)
        OnForm(Of frmCompanyInfo)(Sub(c)
                                      c.CoNameTextBox.Text = "O'Hara Homes"
                                      c.txtSaveToFolder.Text = saveTo
                                      c.cboReportType.Text = "Summary"
                                      ' The company row comes only from this form. SeedCompany is
                                      ' not called, and the output is chosen as "Microsoft Word"
                                      ' rather than "MS Word".
                                      c.cboReportOutput.Text = "Microsoft Word"
                                      c.btnSave.PerformClick()
                                  End Sub)
        Click(Main.cmdCompanyInfo)
        OnPrintForm(Sub(p As frmPrintInspection) p.btnPrint.PerformClick())
        Click(Main.cmdInspectionReport)
        ' This confirms that the inspection report ran before the licence request.
        Assert.That(File.Exists(Path.Combine(saveTo, "12 Main St.doc")))
        Click(Main.cmdReqPermLicenseCode)

        Assert.That(TakeFromMyDocs("RequestPermLicenseCode_*.pdf", before), Does.Contain("RequestPermLicenseCode.rpt") _
            .And.Contain("CmpName: 'O''Hara Homes'").And.Contain("WSName: '" & Environment.MachineName & "'"))
        Assert.That(Dialogs.Said("Error opening Adobe Acrobat Reader"))
    End Sub

    <Test>
    Public Sub ReportCommands_RefuseWhileAnInspectionIsOpen()
        ' The flag is set directly on the main window. Each command then shows one refusal message
        ' and opens no form.
        Main.g_InspectionOpened = True
        Click(Main.cmdInspectionReport)
        Click(Main.cmdCoverPage)
        Click(Main.cmdActivityReport)
        Assert.That(Dialogs.Messages, [Is].EqualTo({
            "Inspection Open: Please close the current inspection before generating an Inspection Report.",
            "Inspection Open: Please close the current inspection before printing an Inspection Cover Page.",
            "Inspection Open: Please close the current inspection before running the Activity Report."}))
    End Sub
End Class
