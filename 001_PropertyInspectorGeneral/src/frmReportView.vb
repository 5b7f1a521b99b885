Public Class frmReportView
    Public WithEvents boReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public bIsHiddenOnStartup As Boolean
    Public MyFNameExt As String
    Public strCalledFrom As String
    Dim rptDataSource As String
    Public Sub New()
        boReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        InitializeComponent()
    End Sub
    Private Sub frmReportView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'If the report has not been assigned a name then get it from the main form
        If MyFNameExt = String.Empty Then
            MyFNameExt = frmMain.g_ReportName
        End If
        'Initially hide the form and send the viewer to the back
        Me.Visible = False
        ' The viewer is docked to fill the form. Sending it back keeps the loading label visible
        ' on top of it.
        Me.CrystalReportViewer1.SendToBack()
    End Sub

    Private Sub frmReportView_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires on every activation, so the form stays hidden for as long as
        ' bIsHiddenOnStartup is True.
        Me.Visible = Not bIsHiddenOnStartup
    End Sub

    Private Sub frmReportView_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Cursor = Cursors.Default
        Me.Dispose()
    End Sub

    Private Sub frmReportView_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the Me.Close calls after export, so the next report does
        ' not inherit this selection formula.
        frmMain.g_ReportSQL = String.Empty ' Clear out any record selection formula after report has completed
        If Not Me.boReportDocument Is Nothing Then
            Me.boReportDocument.Close()
        End If

    End Sub

    ''' <summary>
    ''' Does nothing when the report has no parameters. The value is added to the existing
    ''' CurrentValues, so repeated calls add values instead of replacing them.
    ''' </summary>
    Public Sub SetParameter(ByVal paramDef As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinitions, ByVal paramName As String, ByVal paramValue As String)
        If paramDef.Count > 0 Then
            Dim paramField As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition
            Dim paramValues As CrystalDecisions.Shared.ParameterValues
            Dim discreteVal As CrystalDecisions.Shared.ParameterDiscreteValue

            paramField = paramDef(paramName)
            paramValues = paramField.CurrentValues

            discreteVal = New CrystalDecisions.Shared.ParameterDiscreteValue()
            discreteVal.Value = paramValue
            paramValues.Add(discreteVal)

            paramField.ApplyCurrentValues(paramValues)
        End If
    End Sub

    ''' <summary>
    ''' Width / 2 is a Double and is rounded when stored in Left. Width 693 with label 172 gives
    ''' 260.5, which is stored as 260.
    ''' </summary>
    Private Sub frmReportView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'Center the load label
        Me.lblLoading.Left = Me.Width / 2 - Me.lblLoading.Width / 2
    End Sub

    ' Mono raises Shown inside ShowDialog before the dialog's message loop runs (.NET raises it
    ' from the loop), and the export paths below close and dispose the form from Shown. Posting
    ' the event once keeps the .NET order.
    Private bShownPosted As Boolean
    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        If bShownPosted Then
            MyBase.OnShown(e)
        Else
            bShownPosted = True
            BeginInvoke(New Action(Of EventArgs)(AddressOf OnShown), e)
        End If
    End Sub

    Private Sub frmReportView_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim ReportRef As Integer
        Try
            ReportRef = 0
            'on any run assign a random id.  Add to extension of PDF and DOC file, so the user can open more than once.
            Randomize()
            ' Rnd is in [0, 1), so this gives a number from 1 to 100000. Two runs can still get
            ' the same number.
            ReportRef = Int((100000 * Rnd()) + 1)
            'Extract the datasource connection string from the app.config file
            rptDataSource = Replace(Split((My.Settings.PIGData1ConnectionString), ";")(1), "Data Source=", "")
            ' A bare file name or a |DataDirectory| path is rebuilt under the startup folder, with
            ' the file name that follows the last "\".
            If Not rptDataSource.Contains("\") Or rptDataSource.Contains("|DataDirectory|") Then
                rptDataSource = Application.StartupPath & "\" & Mid(rptDataSource, InStrRev(rptDataSource, "\") + 1)
            End If
            Debug.Print(frmMain.g_ReportPath & MyFNameExt)
            Debug.Print(rptDataSource)
            ' Must run after rptDataSource is set, because ChangeConnectionInfo reads it for
            ' every table.
            ChangeConnectionInfo(frmMain.g_ReportPath & MyFNameExt)
            SetupReportFormulaFields()
            Dim app As New System.Diagnostics.Process
            app.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            'Depending on the output option then set the CrystalReportViewer control

            CrystalReportViewer1.ShowRefreshButton = False
            CrystalReportViewer1.ShowGroupTreeButton = False

            ' Set after the report is loaded so the formula applies to the loaded document. When
            ' g_ReportSQL is empty, the formula saved in the report stays.
            If frmMain.g_ReportSQL <> String.Empty Then
                Me.boReportDocument.RecordSelectionFormula = frmMain.g_ReportSQL
            End If

            Select Case frmMain.g_SelectedOutputOption
                Case frmMain.mReportOutputOption.VIEW
                    CrystalReportViewer1.EnableDrillDown = True
                    CrystalReportViewer1.ReportSource = boReportDocument
                    Me.CrystalReportViewer1.RefreshReport()
                    WindowState = FormWindowState.Maximized
                    Me.Visible = True
                    BringToFront()
                Case frmMain.mReportOutputOption.ADOBE
                    If frmMain.g_OpenInspectionAddress <> String.Empty Then
                        ' Apostrophes are removed from the address used as the file name, and
                        ' characters a file name cannot hold are turned into "-". Every export of
                        ' the same address reuses this name, and the random number is used only
                        ' when there is no address.
                        MyFNameExt = ValidFileName(Replace(frmMain.g_OpenInspectionAddress, "'", "")) & ".pdf"
                    Else
                        ' For example, "Survey.rpt" becomes "Survey_4821.pdf".
                        MyFNameExt = Replace(MyFNameExt, ".rpt", "_" & ReportRef & ".pdf")
                    End If

                    Me.Visible = False
                    Me.boReportDocument.Refresh()
                    Me.boReportDocument.VerifyDatabase()

                    Me.CrystalReportViewer1.ReportSource = boReportDocument
                    Me.CrystalReportViewer1.RefreshReport()
                    ' These two callers export to the path typed on frmPrintInspection, and
                    ' MyFNameExt is not used.
                    If strCalledFrom = "frmPrintInspection" Or strCalledFrom = "frmPrintCoverPage" Then
                        Me.boReportDocument.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, frmPrintInspection.txtFileName.Text)
                    Else
                        Me.boReportDocument.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & MyFNameExt)
                    End If
                    'Check if Adobe is working properly
                    Try
                        If strCalledFrom = "frmPrintInspection" Or strCalledFrom = "frmPrintCoverPage" Then
                            app.StartInfo.FileName = frmPrintInspection.txtFileName.Text
                        Else
                            app.StartInfo.FileName = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & MyFNameExt
                        End If

                        ' Starts the file's associated program. Close frees only this Process
                        ' object, and the started program keeps running.
                        app.Start()
                        app.Close()
                    Catch
                        MsgBox("Error opening Adobe Acrobat Reader. Make sure the proper software is " & vbCrLf & _
                            "installed and working properly.", MsgBoxStyle.Exclamation)
                        ' Exit Sub skips the Me.Close below, so Close is not called twice.
                        Me.Close()
                        Exit Sub
                    End Try
                    Me.Close()

                Case frmMain.mReportOutputOption.WORD
                    If frmMain.g_OpenInspectionAddress <> String.Empty Then
                        MyFNameExt = ValidFileName(Replace(frmMain.g_OpenInspectionAddress, "'", "")) & ".doc"
                    Else
                        MyFNameExt = Replace(MyFNameExt, ".rpt", "_" & ReportRef & ".doc")
                    End If

                    Me.Visible = False

                    If strCalledFrom = "frmPrintInspection" Or strCalledFrom = "frmPrintCoverPage" Then
                        Me.boReportDocument.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.WordForWindows, frmPrintInspection.txtFileName.Text)
                        app.StartInfo.FileName = frmPrintInspection.txtFileName.Text
                    Else
                        Me.boReportDocument.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.WordForWindows, My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & MyFNameExt)
                        app.StartInfo.FileName = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & MyFNameExt
                    End If

                    Try
                        app.Start()
                        app.Close()
                    Catch
                        MsgBox("Error opening Microsoft Word. Make sure the proper software is installed" & vbCrLf & _
                            "and working properly.", MsgBoxStyle.Exclamation)
                        Me.Close()
                        Exit Sub
                    End Try
                    Me.Close()
            End Select
        Catch ex As Exception
            ' Any failure while loading or exporting ends the whole application.
            MsgBox(ex.Message, , "Report Error")
            MsgBox("The application must be restarted.", , "Report Generation Error")
            Application.Exit()
        End Try
    End Sub
    ''' <summary>
    ''' Loads Report into boReportDocument, points every table at rptDataSource, and then
    ''' returns the same document.
    ''' </summary>
    Public Function ChangeConnectionInfo(ByVal Report As String) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        'This function will change the connection IF needed.  Eg Can not guarantee the copies of the database are in the same location

        'Open the report
        boReportDocument.Load(Report, CrystalDecisions.Shared.OpenReportMethod.OpenReportByDefault)

        Dim newDataSource As New CrystalDecisions.ReportAppServer.DataDefModel.Table
        Dim properties As New CrystalDecisions.ReportAppServer.DataDefModel.PropertyBag
        Dim logonProps As New CrystalDecisions.ReportAppServer.DataDefModel.PropertyBag

        logonProps.Add("Data Source", rptDataSource)
        logonProps.Add("Locale Identifier", "1033")
        logonProps.Add("Office Database Type", "Access")
        logonProps.Add("OLE DB Services", "-6")
        logonProps.Add("Provider", "Microsoft.ACE.OLEDB.12.0")
        logonProps.Add("Use DSN Default Properties", "False")

        properties.Add("Database DLL", "crdb_ado.dll")
        properties.Add("QE_DatabaseName", "")
        properties.Add("QE_DatabaseType", "OLE DB (ADO)")
        properties.Add("QE_LogonProperties", logonProps)
        properties.Add("QE_ServerDescription", rptDataSource)
        properties.Add("QE_SQLDB", "True")
        properties.Add("SSO Enabled", "False")

        Dim newConnection As New CrystalDecisions.ReportAppServer.DataDefModel.ConnectionInfo
        newConnection.Attributes = properties
        newConnection.Kind = CrystalDecisions.ReportAppServer.DataDefModel.CrConnectionInfoKindEnum.crConnectionInfoKindCRQE
        newConnection.UserName = "Admin"
        newConnection.Password = ""
        newDataSource.ConnectionInfo = newConnection

        'Set the new database properties.
        Dim Tables As CrystalDecisions.ReportAppServer.DataDefModel.Tables = boReportDocument.ReportClientDocument.DatabaseController.Database.Tables
        Dim i As Integer = 0
        ' Tables(i) is matched to each engine table by position, so both collections must list the
        ' tables in the same order. The same newDataSource object is reused, and only its names
        ' change on each pass.
        For Each table As CrystalDecisions.CrystalReports.Engine.Table In boReportDocument.Database.Tables
            newDataSource.Name = table.Name
            newDataSource.QualifiedName = table.Name
            newDataSource.Alias = table.Name
            boReportDocument.ReportClientDocument.DatabaseController.SetTableLocation(Tables(i), newDataSource)
            i += 1
        Next
        'Need to change connection for the tables on the main report and on any subreports 
        Dim reportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim subReports As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Dim myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo

        myConnectionInfo = New CrystalDecisions.Shared.ConnectionInfo
        myConnectionInfo = New CrystalDecisions.Shared.ConnectionInfo
        reportDoc = boReportDocument
        'Loop through each section on the report then each object in the section to pick up 
        'the subreports.
        For Each section As CrystalDecisions.CrystalReports.Engine.Section In reportDoc.ReportDefinition.Sections
            Dim reportObjects As CrystalDecisions.CrystalReports.Engine.ReportObjects = section.ReportObjects

            For Each reportObject As Object In reportObjects

                ' Tables inside subreports are not covered by SetTableLocation above, so each one
                ' gets its logon info here.
                If reportObject.Kind = CrystalDecisions.Shared.ReportObjectKind.SubreportObject Then
                    ' Search and load each table in the report can open the subreport.  
                    Dim subreportObject As CrystalDecisions.CrystalReports.Engine.SubreportObject = DirectCast(reportObject, CrystalDecisions.CrystalReports.Engine.SubreportObject)
                    subReports = subreportObject.OpenSubreport(subreportObject.SubreportName)
                    For Each crTable1 As CrystalDecisions.CrystalReports.Engine.Table In subReports.Database.Tables
                        With myConnectionInfo
                            .ServerName = rptDataSource
                            ' ServerName and DatabaseName are both set to the database file path.
                            .DatabaseName = rptDataSource
                            .UserID = "Admin"
                            .Password = ""
                        End With
                        Dim logonInfo As CrystalDecisions.Shared.TableLogOnInfo = crTable1.LogOnInfo
                        logonInfo.ConnectionInfo = myConnectionInfo
                        crTable1.ApplyLogOnInfo(logonInfo)
                    Next
                End If
            Next
        Next
        ' Checks the retargeted tables before the report is refreshed and shown or exported.
        boReportDocument.VerifyDatabase()
        boReportDocument.Refresh()
        Return boReportDocument
    End Function

End Class
