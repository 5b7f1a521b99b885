Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim UIStatusBarPanel1 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        Dim UIStatusBarPanel2 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        Me.Ribbon1 = New Janus.Windows.Ribbon.Ribbon
        Me.cmdHelpMenu = New Janus.Windows.Ribbon.DropDownCommand
        Me.cmdGettingStarted = New Janus.Windows.Ribbon.DropDownCommand
        Me.cmdWebsite = New Janus.Windows.Ribbon.DropDownCommand
        Me.cmdPurchase = New Janus.Windows.Ribbon.DropDownCommand
        Me.cmdAbout = New Janus.Windows.Ribbon.DropDownCommand
        Me.cmdExit = New Janus.Windows.Ribbon.DropDownCommand
        Me.rbnInspections = New Janus.Windows.Ribbon.RibbonTab
        Me.rbgClients = New Janus.Windows.Ribbon.RibbonGroup
        Me.cmdCompanyInfo = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdMaintainClients = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonGroup1 = New Janus.Windows.Ribbon.RibbonGroup
        Me.cmdNewInspection = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdOpenInspection = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdCloseInspection = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdDeleteInspection = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonGroup2 = New Janus.Windows.Ribbon.RibbonGroup
        Me.cmdInspectionReport = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdCoverPage = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdHODocs = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonGroup4 = New Janus.Windows.Ribbon.RibbonGroup
        Me.cmdActivityReport = New Janus.Windows.Ribbon.ButtonCommand
        Me.rbnDocumentControl = New Janus.Windows.Ribbon.RibbonTab
        Me.RibbonGroup3 = New Janus.Windows.Ribbon.RibbonGroup
        Me.cmdSectionEditor = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdReportTemplate = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdDefineConditions = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdDocuments = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonTab1 = New Janus.Windows.Ribbon.RibbonTab
        Me.rbgUtilities = New Janus.Windows.Ribbon.RibbonGroup
        Me.cmdLicensedWorkstations = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdBackupRestore = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdPurgeData = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdCompactRepair = New Janus.Windows.Ribbon.ButtonCommand
        Me.cmdSystemAdmin = New Janus.Windows.Ribbon.ButtonCommand
        Me.StatusBar = New Janus.Windows.UI.StatusBar.UIStatusBar
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.uipNavigator = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipGeneral = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uiGenInfo = New Janus.Windows.UI.Dock.UIPanel
        Me.uiGenInfoContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.prgbarFrmMain1 = New Janus.Windows.EditControls.UIProgressBar
        Me.btnSave = New System.Windows.Forms.Button
        Me.tvwGeneral = New System.Windows.Forms.TreeView
        Me.uipDetails = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uiDetails = New Janus.Windows.UI.Dock.UIPanel
        Me.uiDetailsContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.tvwDetails = New System.Windows.Forms.TreeView
        Me.uipSummary = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uiSummary = New Janus.Windows.UI.Dock.UIPanel
        Me.uiSummaryContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.prgbarFrmMain2 = New Janus.Windows.EditControls.UIProgressBar
        Me.btnSave2 = New System.Windows.Forms.Button
        Me.tvwSummary = New System.Windows.Forms.TreeView
        Me.uipWorkspace = New Janus.Windows.UI.Dock.UIPanel
        Me.uipWorkspaceContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.txtRichTextBox = New System.Windows.Forms.RichTextBox
        Me.PIGData1DataSet = New Property_Inspector_General.PIGData1DataSet
        Me.ClientsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientsTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.ClientsTableAdapter
        Me.TableAdapterManager = New Property_Inspector_General.PIGData1DataSetTableAdapters.TableAdapterManager
        Me.ConditionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ConditionsTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.ConditionsTableAdapter
        Me.CompanyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CompanyTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.CompanyTableAdapter
        Me.InspHeaderBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InspHeaderTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.InspHeaderTableAdapter
        Me._000DBVersionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me._000DBVersionTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters._000DBVersionTableAdapter
        Me.DocCoverPageBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocCoverPageTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.DocCoverPageTableAdapter
        Me.DocDefinitionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocDefinitionsTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.DocDefinitionsTableAdapter
        Me.DocDisclaimerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocDisclaimerTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.DocDisclaimerTableAdapter
        Me.DocSummaryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocSummaryTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.DocSummaryTableAdapter
        Me.DocTOCBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocTOCTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.DocTOCTableAdapter
        Me.InspDetailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InspDetailTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.InspDetailTableAdapter
        Me.InspSummaryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InspSummaryTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.InspSummaryTableAdapter
        Me.TemplateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TemplateTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.TemplateTableAdapter
        Me.InspPicturesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InspPicturesTableAdapter = New Property_Inspector_General.PIGData1DataSetTableAdapters.InspPicturesTableAdapter
        Me.cmdReqPermLicenseCode = New Janus.Windows.Ribbon.DropDownCommand
        CType(Me.Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipNavigator.SuspendLayout()
        CType(Me.uipGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipGeneral.SuspendLayout()
        CType(Me.uiGenInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiGenInfo.SuspendLayout()
        Me.uiGenInfoContainer.SuspendLayout()
        CType(Me.uipDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipDetails.SuspendLayout()
        CType(Me.uiDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiDetails.SuspendLayout()
        Me.uiDetailsContainer.SuspendLayout()
        CType(Me.uipSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipSummary.SuspendLayout()
        CType(Me.uiSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiSummary.SuspendLayout()
        Me.uiSummaryContainer.SuspendLayout()
        CType(Me.uipWorkspace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipWorkspace.SuspendLayout()
        Me.uipWorkspaceContainer.SuspendLayout()
        CType(Me.PIGData1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConditionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InspHeaderBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._000DBVersionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocCoverPageBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocDefinitionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocDisclaimerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocSummaryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocTOCBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InspDetailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InspSummaryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InspPicturesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ribbon1
        '
        Me.Ribbon1.ControlBoxMenu.LeftCommands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.cmdHelpMenu, Me.cmdAbout, Me.cmdExit})
        Me.Ribbon1.ControlBoxMenu.SuperTipSettings.ImageListProvider = Me.Ribbon1.ControlBoxMenu
        Me.Ribbon1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.Name = "Ribbon1"
        Me.Ribbon1.Size = New System.Drawing.Size(964, 155)
        Me.Ribbon1.SuperTipComponent.AutoPopDelay = 2000
        Me.Ribbon1.SuperTipComponent.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon1.SuperTipComponent.ImageList = Nothing
        Me.Ribbon1.TabIndex = 0
        Me.Ribbon1.Tabs.AddRange(New Janus.Windows.Ribbon.RibbonTab() {Me.rbnInspections, Me.rbnDocumentControl, Me.RibbonTab1})
        '
        'cmdHelpMenu
        '
        Me.cmdHelpMenu.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.cmdGettingStarted, Me.cmdWebsite, Me.cmdPurchase, Me.cmdReqPermLicenseCode})
        Me.cmdHelpMenu.Key = "DropDownCommand1"
        Me.cmdHelpMenu.LargeImage = CType(resources.GetObject("cmdHelpMenu.LargeImage"), System.Drawing.Image)
        Me.cmdHelpMenu.Name = "cmdHelpMenu"
        Me.cmdHelpMenu.SuperTipSettings.ImageListProvider = Me.cmdHelpMenu
        Me.cmdHelpMenu.Text = "Help"
        '
        'cmdGettingStarted
        '
        Me.cmdGettingStarted.Image = CType(resources.GetObject("cmdGettingStarted.Image"), System.Drawing.Image)
        Me.cmdGettingStarted.Key = "DropDownCommand4"
        Me.cmdGettingStarted.Name = "cmdGettingStarted"
        Me.cmdGettingStarted.SuperTipSettings.ImageListProvider = Me.cmdGettingStarted
        Me.cmdGettingStarted.Text = "Getting Started"
        '
        'cmdWebsite
        '
        Me.cmdWebsite.Image = CType(resources.GetObject("cmdWebsite.Image"), System.Drawing.Image)
        Me.cmdWebsite.Key = "DropDownCommand6"
        Me.cmdWebsite.Name = "cmdWebsite"
        Me.cmdWebsite.SuperTipSettings.ImageListProvider = Me.cmdWebsite
        Me.cmdWebsite.Text = "Website"
        '
        'cmdPurchase
        '
        Me.cmdPurchase.Image = CType(resources.GetObject("cmdPurchase.Image"), System.Drawing.Image)
        Me.cmdPurchase.Key = "DropDownCommand7"
        Me.cmdPurchase.Name = "cmdPurchase"
        Me.cmdPurchase.SuperTipSettings.ImageListProvider = Me.cmdPurchase
        Me.cmdPurchase.Text = "Online Store"
        '
        'cmdAbout
        '
        Me.cmdAbout.Key = "DropDownCommand2"
        Me.cmdAbout.LargeImage = CType(resources.GetObject("cmdAbout.LargeImage"), System.Drawing.Image)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.SuperTipSettings.ImageListProvider = Me.cmdAbout
        Me.cmdAbout.Text = "About Property Inspector General"
        '
        'cmdExit
        '
        Me.cmdExit.Key = "DropDownCommand3"
        Me.cmdExit.LargeImage = CType(resources.GetObject("cmdExit.LargeImage"), System.Drawing.Image)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.SuperTipSettings.ImageListProvider = Me.cmdExit
        Me.cmdExit.Text = "Exit"
        '
        'rbnInspections
        '
        Me.rbnInspections.ForegroundStyle.FontBold = True
        Me.rbnInspections.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.rbgClients, Me.RibbonGroup1, Me.RibbonGroup2, Me.RibbonGroup4})
        Me.rbnInspections.Key = "RibbonTab1"
        Me.rbnInspections.Name = "rbnInspections"
        Me.rbnInspections.Text = "Inspections"
        '
        'rbgClients
        '
        Me.rbgClients.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.cmdCompanyInfo, Me.cmdMaintainClients})
        Me.rbgClients.DialogButtonSuperTipSettings.ImageListProvider = Me.rbgClients
        Me.rbgClients.Key = "RibbonGroup4"
        Me.rbgClients.Name = "rbgClients"
        Me.rbgClients.SuperTipSettings.ImageListProvider = Me.rbgClients
        Me.rbgClients.Text = "Setup"
        '
        'cmdCompanyInfo
        '
        Me.cmdCompanyInfo.Key = "ButtonCommand3"
        Me.cmdCompanyInfo.LargeImage = CType(resources.GetObject("cmdCompanyInfo.LargeImage"), System.Drawing.Image)
        Me.cmdCompanyInfo.Name = "cmdCompanyInfo"
        Me.cmdCompanyInfo.SuperTipSettings.ImageListProvider = Me.cmdCompanyInfo
        Me.cmdCompanyInfo.Text = "Company Information"
        '
        'cmdMaintainClients
        '
        Me.cmdMaintainClients.Key = "ButtonCommand3"
        Me.cmdMaintainClients.LargeImage = CType(resources.GetObject("cmdMaintainClients.LargeImage"), System.Drawing.Image)
        Me.cmdMaintainClients.Name = "cmdMaintainClients"
        Me.cmdMaintainClients.SuperTipSettings.ImageListProvider = Me.cmdMaintainClients
        Me.cmdMaintainClients.Text = "Maintain Clients"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.cmdNewInspection, Me.cmdOpenInspection, Me.cmdCloseInspection, Me.cmdDeleteInspection})
        Me.RibbonGroup1.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup1
        Me.RibbonGroup1.Key = "RibbonGroup1"
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.SuperTipSettings.ImageListProvider = Me.RibbonGroup1
        Me.RibbonGroup1.Text = "Maintain Inspections"
        '
        'cmdNewInspection
        '
        Me.cmdNewInspection.Icon = CType(resources.GetObject("cmdNewInspection.Icon"), System.Drawing.Icon)
        Me.cmdNewInspection.Key = "ButtonCommand1"
        Me.cmdNewInspection.Name = "cmdNewInspection"
        Me.cmdNewInspection.SuperTipSettings.ImageListProvider = Me.cmdNewInspection
        Me.cmdNewInspection.Text = "New Inspection"
        '
        'cmdOpenInspection
        '
        Me.cmdOpenInspection.Key = "ButtonCommand2"
        Me.cmdOpenInspection.LargeImage = CType(resources.GetObject("cmdOpenInspection.LargeImage"), System.Drawing.Image)
        Me.cmdOpenInspection.Name = "cmdOpenInspection"
        Me.cmdOpenInspection.SuperTipSettings.ImageListProvider = Me.cmdOpenInspection
        Me.cmdOpenInspection.Text = "Open Inspection"
        '
        'cmdCloseInspection
        '
        Me.cmdCloseInspection.Icon = CType(resources.GetObject("cmdCloseInspection.Icon"), System.Drawing.Icon)
        Me.cmdCloseInspection.Key = "ButtonCommand3"
        Me.cmdCloseInspection.Name = "cmdCloseInspection"
        Me.cmdCloseInspection.SuperTipSettings.ImageListProvider = Me.cmdCloseInspection
        Me.cmdCloseInspection.Text = "Close Inspection"
        '
        'cmdDeleteInspection
        '
        Me.cmdDeleteInspection.Key = "ButtonCommand3"
        Me.cmdDeleteInspection.LargeImage = CType(resources.GetObject("cmdDeleteInspection.LargeImage"), System.Drawing.Image)
        Me.cmdDeleteInspection.Name = "cmdDeleteInspection"
        Me.cmdDeleteInspection.SuperTipSettings.ImageListProvider = Me.cmdDeleteInspection
        Me.cmdDeleteInspection.Text = "Delete Inspection"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.cmdInspectionReport, Me.cmdCoverPage, Me.cmdHODocs})
        Me.RibbonGroup2.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup2
        Me.RibbonGroup2.Key = "RibbonGroup2"
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.SuperTipSettings.ImageListProvider = Me.RibbonGroup2
        Me.RibbonGroup2.Text = "Print Documents"
        '
        'cmdInspectionReport
        '
        Me.cmdInspectionReport.Key = "ButtonCommand4"
        Me.cmdInspectionReport.LargeImage = CType(resources.GetObject("cmdInspectionReport.LargeImage"), System.Drawing.Image)
        Me.cmdInspectionReport.Name = "cmdInspectionReport"
        Me.cmdInspectionReport.SuperTipSettings.ImageListProvider = Me.cmdInspectionReport
        Me.cmdInspectionReport.Text = "Inspection Report"
        '
        'cmdCoverPage
        '
        Me.cmdCoverPage.Key = "ButtonCommand3"
        Me.cmdCoverPage.LargeImage = CType(resources.GetObject("cmdCoverPage.LargeImage"), System.Drawing.Image)
        Me.cmdCoverPage.Name = "cmdCoverPage"
        Me.cmdCoverPage.SuperTipSettings.ImageListProvider = Me.cmdCoverPage
        Me.cmdCoverPage.Text = "Inspection Cover Page"
        '
        'cmdHODocs
        '
        Me.cmdHODocs.Key = "ButtonCommand3"
        Me.cmdHODocs.LargeImage = CType(resources.GetObject("cmdHODocs.LargeImage"), System.Drawing.Image)
        Me.cmdHODocs.Name = "cmdHODocs"
        Me.cmdHODocs.SuperTipSettings.ImageListProvider = Me.cmdHODocs
        Me.cmdHODocs.Text = "Home Owner Documents"
        '
        'RibbonGroup4
        '
        Me.RibbonGroup4.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.cmdActivityReport})
        Me.RibbonGroup4.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup4
        Me.RibbonGroup4.Key = "RibbonGroup4"
        Me.RibbonGroup4.Name = "RibbonGroup4"
        Me.RibbonGroup4.SuperTipSettings.ImageListProvider = Me.RibbonGroup4
        Me.RibbonGroup4.Text = "Reports"
        '
        'cmdActivityReport
        '
        Me.cmdActivityReport.Key = "ButtonCommand3"
        Me.cmdActivityReport.LargeImage = CType(resources.GetObject("cmdActivityReport.LargeImage"), System.Drawing.Image)
        Me.cmdActivityReport.Name = "cmdActivityReport"
        Me.cmdActivityReport.SuperTipSettings.ImageListProvider = Me.cmdActivityReport
        Me.cmdActivityReport.Text = "Inspection Activity Report"
        '
        'rbnDocumentControl
        '
        Me.rbnDocumentControl.ForegroundStyle.FontBold = True
        Me.rbnDocumentControl.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RibbonGroup3})
        Me.rbnDocumentControl.Key = "RibbonTab2"
        Me.rbnDocumentControl.Name = "rbnDocumentControl"
        Me.rbnDocumentControl.Text = "Document Control"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.cmdSectionEditor, Me.cmdReportTemplate, Me.cmdDefineConditions, Me.cmdDocuments})
        Me.RibbonGroup3.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup3
        Me.RibbonGroup3.Key = "RibbonGroup3"
        Me.RibbonGroup3.Name = "RibbonGroup3"
        Me.RibbonGroup3.SuperTipSettings.ImageListProvider = Me.RibbonGroup3
        Me.RibbonGroup3.Text = "Document Control"
        '
        'cmdSectionEditor
        '
        Me.cmdSectionEditor.Key = "ButtonCommand3"
        Me.cmdSectionEditor.LargeImage = CType(resources.GetObject("cmdSectionEditor.LargeImage"), System.Drawing.Image)
        Me.cmdSectionEditor.Name = "cmdSectionEditor"
        Me.cmdSectionEditor.SuperTipSettings.ImageListProvider = Me.cmdSectionEditor
        Me.cmdSectionEditor.Text = "Property Section Editor"
        '
        'cmdReportTemplate
        '
        Me.cmdReportTemplate.Key = "ButtonCommand2"
        Me.cmdReportTemplate.LargeImage = CType(resources.GetObject("cmdReportTemplate.LargeImage"), System.Drawing.Image)
        Me.cmdReportTemplate.Name = "cmdReportTemplate"
        Me.cmdReportTemplate.SuperTipSettings.ImageListProvider = Me.cmdReportTemplate
        Me.cmdReportTemplate.Text = "Inspection Report Template"
        '
        'cmdDefineConditions
        '
        Me.cmdDefineConditions.Key = "ButtonCommand3"
        Me.cmdDefineConditions.LargeImage = CType(resources.GetObject("cmdDefineConditions.LargeImage"), System.Drawing.Image)
        Me.cmdDefineConditions.Name = "cmdDefineConditions"
        Me.cmdDefineConditions.SuperTipSettings.ImageListProvider = Me.cmdDefineConditions
        Me.cmdDefineConditions.Text = "Define Conditions"
        '
        'cmdDocuments
        '
        Me.cmdDocuments.Key = "ButtonCommand3"
        Me.cmdDocuments.LargeImage = CType(resources.GetObject("cmdDocuments.LargeImage"), System.Drawing.Image)
        Me.cmdDocuments.Name = "cmdDocuments"
        Me.cmdDocuments.SuperTipSettings.ImageListProvider = Me.cmdDocuments
        Me.cmdDocuments.Text = "Inspection Report Setup"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.ForegroundStyle.FontBold = True
        Me.RibbonTab1.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.rbgUtilities})
        Me.RibbonTab1.Key = "RibbonTab1"
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "Utilities"
        '
        'rbgUtilities
        '
        Me.rbgUtilities.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.cmdLicensedWorkstations, Me.cmdBackupRestore, Me.cmdPurgeData, Me.cmdCompactRepair, Me.cmdSystemAdmin})
        Me.rbgUtilities.DialogButtonSuperTipSettings.ImageListProvider = Me.rbgUtilities
        Me.rbgUtilities.Key = "RibbonGroup4"
        Me.rbgUtilities.Name = "rbgUtilities"
        Me.rbgUtilities.SuperTipSettings.ImageListProvider = Me.rbgUtilities
        Me.rbgUtilities.Text = "Software Utilities"
        '
        'cmdLicensedWorkstations
        '
        Me.cmdLicensedWorkstations.Key = "LicensedWorkstations"
        Me.cmdLicensedWorkstations.LargeImage = CType(resources.GetObject("cmdLicensedWorkstations.LargeImage"), System.Drawing.Image)
        Me.cmdLicensedWorkstations.Name = "cmdLicensedWorkstations"
        Me.cmdLicensedWorkstations.SuperTipSettings.ImageListProvider = Me.cmdLicensedWorkstations
        Me.cmdLicensedWorkstations.Text = "Licensed Workstations"
        '
        'cmdBackupRestore
        '
        Me.cmdBackupRestore.Key = "ButtonCommand3"
        Me.cmdBackupRestore.LargeImage = CType(resources.GetObject("cmdBackupRestore.LargeImage"), System.Drawing.Image)
        Me.cmdBackupRestore.Name = "cmdBackupRestore"
        Me.cmdBackupRestore.SuperTipSettings.ImageListProvider = Me.cmdBackupRestore
        Me.cmdBackupRestore.Text = "Backup or Restore Data"
        '
        'cmdPurgeData
        '
        Me.cmdPurgeData.Key = "ButtonCommand1"
        Me.cmdPurgeData.LargeImage = CType(resources.GetObject("cmdPurgeData.LargeImage"), System.Drawing.Image)
        Me.cmdPurgeData.Name = "cmdPurgeData"
        Me.cmdPurgeData.SuperTipSettings.ImageListProvider = Me.cmdPurgeData
        Me.cmdPurgeData.Text = "Purge Old Inspection Reports"
        '
        'cmdCompactRepair
        '
        Me.cmdCompactRepair.Key = "DataDiagnostics"
        Me.cmdCompactRepair.LargeImage = CType(resources.GetObject("cmdCompactRepair.LargeImage"), System.Drawing.Image)
        Me.cmdCompactRepair.Name = "cmdCompactRepair"
        Me.cmdCompactRepair.SuperTipSettings.ImageListProvider = Me.cmdCompactRepair
        Me.cmdCompactRepair.Text = "Compact and Repair Database"
        '
        'cmdSystemAdmin
        '
        Me.cmdSystemAdmin.Key = "SystemAdmin"
        Me.cmdSystemAdmin.LargeImage = CType(resources.GetObject("cmdSystemAdmin.LargeImage"), System.Drawing.Image)
        Me.cmdSystemAdmin.Name = "cmdSystemAdmin"
        Me.cmdSystemAdmin.SuperTipSettings.ImageListProvider = Me.cmdSystemAdmin
        Me.cmdSystemAdmin.Text = "System Administration"
        '
        'StatusBar
        '
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusBar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar.Location = New System.Drawing.Point(0, 155)
        Me.StatusBar.Name = "StatusBar"
        UIStatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel1.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel1.Key = "Client"
        UIStatusBarPanel1.ProgressBarValue = 0
        UIStatusBarPanel1.Width = 10
        UIStatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel2.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel2.Key = "Address"
        UIStatusBarPanel2.ProgressBarValue = 0
        UIStatusBarPanel2.Width = 10
        Me.StatusBar.Panels.AddRange(New Janus.Windows.UI.StatusBar.UIStatusBarPanel() {UIStatusBarPanel1, UIStatusBarPanel2})
        Me.StatusBar.Size = New System.Drawing.Size(964, 23)
        Me.StatusBar.TabIndex = 1
        Me.StatusBar.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.CaptionFormatStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.uipNavigator.Id = New System.Guid("e23ad9c1-2609-4349-a9de-b3eb32bf8fb0")
        Me.uipNavigator.StaticGroup = True
        Me.uipGeneral.Id = New System.Guid("c9ceaa07-9cd2-4c8c-b843-b41b3c5afa59")
        Me.uipGeneral.StaticGroup = True
        Me.uiGenInfo.Id = New System.Guid("f3385a8a-7624-443f-86ec-46d4b90d003d")
        Me.uipGeneral.Panels.Add(Me.uiGenInfo)
        Me.uipNavigator.Panels.Add(Me.uipGeneral)
        Me.uipDetails.Id = New System.Guid("1e46cbe6-dc77-4c74-a41c-dd02ddc28a52")
        Me.uipDetails.StaticGroup = True
        Me.uiDetails.Id = New System.Guid("d1a71bcd-73f4-40ab-88e1-fdc72c031c07")
        Me.uipDetails.Panels.Add(Me.uiDetails)
        Me.uipNavigator.Panels.Add(Me.uipDetails)
        Me.uipSummary.Id = New System.Guid("fb09b497-2763-46e5-9807-5b829297fe46")
        Me.uipSummary.StaticGroup = True
        Me.uiSummary.Id = New System.Guid("cbfcb922-3a26-4794-9c63-c23390d05a17")
        Me.uipSummary.Panels.Add(Me.uiSummary)
        Me.uipNavigator.Panels.Add(Me.uipSummary)
        Me.UiPanelManager1.Panels.Add(Me.uipNavigator)
        Me.uipWorkspace.Id = New System.Guid("7ab97076-c7a8-4f2b-9922-6c2f1b1bf31c")
        Me.UiPanelManager1.Panels.Add(Me.uipWorkspace)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("e23ad9c1-2609-4349-a9de-b3eb32bf8fb0"), Janus.Windows.UI.Dock.PanelGroupStyle.OutlookNavigator, Janus.Windows.UI.Dock.PanelDockStyle.Left, True, New System.Drawing.Size(200, 566), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("c9ceaa07-9cd2-4c8c-b843-b41b3c5afa59"), New System.Guid("e23ad9c1-2609-4349-a9de-b3eb32bf8fb0"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("f3385a8a-7624-443f-86ec-46d4b90d003d"), New System.Guid("c9ceaa07-9cd2-4c8c-b843-b41b3c5afa59"), 188, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("1e46cbe6-dc77-4c74-a41c-dd02ddc28a52"), New System.Guid("e23ad9c1-2609-4349-a9de-b3eb32bf8fb0"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("d1a71bcd-73f4-40ab-88e1-fdc72c031c07"), New System.Guid("1e46cbe6-dc77-4c74-a41c-dd02ddc28a52"), 210, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("fb09b497-2763-46e5-9807-5b829297fe46"), New System.Guid("e23ad9c1-2609-4349-a9de-b3eb32bf8fb0"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("cbfcb922-3a26-4794-9c63-c23390d05a17"), New System.Guid("fb09b497-2763-46e5-9807-5b829297fe46"), 210, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("7ab97076-c7a8-4f2b-9922-6c2f1b1bf31c"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(758, 566), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("e23ad9c1-2609-4349-a9de-b3eb32bf8fb0"), Janus.Windows.UI.Dock.PanelGroupStyle.OutlookNavigator, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("c9ceaa07-9cd2-4c8c-b843-b41b3c5afa59"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("f3385a8a-7624-443f-86ec-46d4b90d003d"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("1e46cbe6-dc77-4c74-a41c-dd02ddc28a52"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("d1a71bcd-73f4-40ab-88e1-fdc72c031c07"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("fb09b497-2763-46e5-9807-5b829297fe46"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("cbfcb922-3a26-4794-9c63-c23390d05a17"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("7ab97076-c7a8-4f2b-9922-6c2f1b1bf31c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uipNavigator
        '
        Me.uipNavigator.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.AlwaysActive
        Me.uipNavigator.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.OutlookNavigator
        Me.uipNavigator.Location = New System.Drawing.Point(3, 181)
        Me.uipNavigator.Name = "uipNavigator"
        Me.uipNavigator.SelectedPanel = Me.uipGeneral
        Me.uipNavigator.Size = New System.Drawing.Size(200, 566)
        Me.uipNavigator.TabIndex = 4
        Me.uipNavigator.Text = "Navigator"
        '
        'uipGeneral
        '
        Me.uipGeneral.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipGeneral.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uipGeneral.LargeImage = CType(resources.GetObject("uipGeneral.LargeImage"), System.Drawing.Image)
        Me.uipGeneral.Location = New System.Drawing.Point(0, 0)
        Me.uipGeneral.Name = "uipGeneral"
        Me.uipGeneral.Size = New System.Drawing.Size(196, 430)
        Me.uipGeneral.TabIndex = 4
        Me.uipGeneral.TabStateStyles.FormatStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uipGeneral.Text = "General Information"
        '
        'uiGenInfo
        '
        Me.uiGenInfo.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.AlwaysActive
        Me.uiGenInfo.InnerContainer = Me.uiGenInfoContainer
        Me.uiGenInfo.LargeImage = CType(resources.GetObject("uiGenInfo.LargeImage"), System.Drawing.Image)
        Me.uiGenInfo.Location = New System.Drawing.Point(0, 0)
        Me.uiGenInfo.Name = "uiGenInfo"
        Me.uiGenInfo.Size = New System.Drawing.Size(196, 430)
        Me.uiGenInfo.TabIndex = 4
        Me.uiGenInfo.Text = "General Information"
        '
        'uiGenInfoContainer
        '
        Me.uiGenInfoContainer.Controls.Add(Me.prgbarFrmMain1)
        Me.uiGenInfoContainer.Controls.Add(Me.btnSave)
        Me.uiGenInfoContainer.Controls.Add(Me.tvwGeneral)
        Me.uiGenInfoContainer.Location = New System.Drawing.Point(1, 23)
        Me.uiGenInfoContainer.Name = "uiGenInfoContainer"
        Me.uiGenInfoContainer.Size = New System.Drawing.Size(194, 406)
        Me.uiGenInfoContainer.TabIndex = 0
        '
        'prgbarFrmMain1
        '
        Me.prgbarFrmMain1.Location = New System.Drawing.Point(56, 48)
        Me.prgbarFrmMain1.Name = "prgbarFrmMain1"
        Me.prgbarFrmMain1.ShowPercentage = True
        Me.prgbarFrmMain1.Size = New System.Drawing.Size(84, 23)
        Me.prgbarFrmMain1.TabIndex = 0
        Me.prgbarFrmMain1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(56, 15)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 27)
        Me.btnSave.TabIndex = 151
        Me.btnSave.Text = "  Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'tvwGeneral
        '
        Me.tvwGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwGeneral.Location = New System.Drawing.Point(0, 0)
        Me.tvwGeneral.Name = "tvwGeneral"
        Me.tvwGeneral.Size = New System.Drawing.Size(194, 406)
        Me.tvwGeneral.TabIndex = 0
        '
        'uipDetails
        '
        Me.uipDetails.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipDetails.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uipDetails.LargeImage = CType(resources.GetObject("uipDetails.LargeImage"), System.Drawing.Image)
        Me.uipDetails.Location = New System.Drawing.Point(0, 0)
        Me.uipDetails.Name = "uipDetails"
        Me.uipDetails.Size = New System.Drawing.Size(196, 430)
        Me.uipDetails.TabIndex = 4
        Me.uipDetails.TabStateStyles.FormatStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uipDetails.Text = "Inspection Details"
        '
        'uiDetails
        '
        Me.uiDetails.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.AlwaysActive
        Me.uiDetails.InnerContainer = Me.uiDetailsContainer
        Me.uiDetails.Location = New System.Drawing.Point(0, 0)
        Me.uiDetails.Name = "uiDetails"
        Me.uiDetails.Size = New System.Drawing.Size(196, 430)
        Me.uiDetails.TabIndex = 4
        Me.uiDetails.Text = "Inspection Details"
        '
        'uiDetailsContainer
        '
        Me.uiDetailsContainer.Controls.Add(Me.tvwDetails)
        Me.uiDetailsContainer.Location = New System.Drawing.Point(1, 23)
        Me.uiDetailsContainer.Name = "uiDetailsContainer"
        Me.uiDetailsContainer.Size = New System.Drawing.Size(194, 406)
        Me.uiDetailsContainer.TabIndex = 0
        '
        'tvwDetails
        '
        Me.tvwDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwDetails.Location = New System.Drawing.Point(0, 0)
        Me.tvwDetails.Name = "tvwDetails"
        Me.tvwDetails.Size = New System.Drawing.Size(194, 406)
        Me.tvwDetails.TabIndex = 6
        '
        'uipSummary
        '
        Me.uipSummary.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipSummary.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uipSummary.LargeImage = CType(resources.GetObject("uipSummary.LargeImage"), System.Drawing.Image)
        Me.uipSummary.Location = New System.Drawing.Point(0, 0)
        Me.uipSummary.Name = "uipSummary"
        Me.uipSummary.Size = New System.Drawing.Size(196, 430)
        Me.uipSummary.TabIndex = 4
        Me.uipSummary.TabStateStyles.FormatStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uipSummary.Text = "Summary"
        '
        'uiSummary
        '
        Me.uiSummary.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.AlwaysActive
        Me.uiSummary.InnerContainer = Me.uiSummaryContainer
        Me.uiSummary.Location = New System.Drawing.Point(0, 0)
        Me.uiSummary.Name = "uiSummary"
        Me.uiSummary.Size = New System.Drawing.Size(196, 430)
        Me.uiSummary.TabIndex = 4
        Me.uiSummary.Text = "Summary"
        '
        'uiSummaryContainer
        '
        Me.uiSummaryContainer.Controls.Add(Me.prgbarFrmMain2)
        Me.uiSummaryContainer.Controls.Add(Me.btnSave2)
        Me.uiSummaryContainer.Controls.Add(Me.tvwSummary)
        Me.uiSummaryContainer.Location = New System.Drawing.Point(1, 23)
        Me.uiSummaryContainer.Name = "uiSummaryContainer"
        Me.uiSummaryContainer.Size = New System.Drawing.Size(194, 406)
        Me.uiSummaryContainer.TabIndex = 0
        '
        'prgbarFrmMain2
        '
        Me.prgbarFrmMain2.Location = New System.Drawing.Point(56, 48)
        Me.prgbarFrmMain2.Name = "prgbarFrmMain2"
        Me.prgbarFrmMain2.ShowPercentage = True
        Me.prgbarFrmMain2.Size = New System.Drawing.Size(84, 23)
        Me.prgbarFrmMain2.TabIndex = 154
        Me.prgbarFrmMain2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnSave2
        '
        Me.btnSave2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave2.Image = CType(resources.GetObject("btnSave2.Image"), System.Drawing.Image)
        Me.btnSave2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave2.Location = New System.Drawing.Point(56, 15)
        Me.btnSave2.Name = "btnSave2"
        Me.btnSave2.Size = New System.Drawing.Size(84, 27)
        Me.btnSave2.TabIndex = 153
        Me.btnSave2.Text = "  Save"
        Me.btnSave2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave2.UseVisualStyleBackColor = True
        '
        'tvwSummary
        '
        Me.tvwSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwSummary.Location = New System.Drawing.Point(0, 0)
        Me.tvwSummary.Name = "tvwSummary"
        Me.tvwSummary.Size = New System.Drawing.Size(194, 406)
        Me.tvwSummary.TabIndex = 7
        '
        'uipWorkspace
        '
        Me.uipWorkspace.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.AlwaysActive
        Me.uipWorkspace.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipWorkspace.InnerContainer = Me.uipWorkspaceContainer
        Me.uipWorkspace.Location = New System.Drawing.Point(203, 181)
        Me.uipWorkspace.Name = "uipWorkspace"
        Me.uipWorkspace.Size = New System.Drawing.Size(758, 566)
        Me.uipWorkspace.TabIndex = 4
        Me.uipWorkspace.Text = "Workspace"
        '
        'uipWorkspaceContainer
        '
        Me.uipWorkspaceContainer.Controls.Add(Me.txtRichTextBox)
        Me.uipWorkspaceContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipWorkspaceContainer.Name = "uipWorkspaceContainer"
        Me.uipWorkspaceContainer.Size = New System.Drawing.Size(756, 542)
        Me.uipWorkspaceContainer.TabIndex = 0
        '
        'txtRichTextBox
        '
        Me.txtRichTextBox.Location = New System.Drawing.Point(327, 108)
        Me.txtRichTextBox.Name = "txtRichTextBox"
        Me.txtRichTextBox.Size = New System.Drawing.Size(100, 96)
        Me.txtRichTextBox.TabIndex = 0
        Me.txtRichTextBox.Text = ""
        Me.txtRichTextBox.Visible = False
        '
        'PIGData1DataSet
        '
        Me.PIGData1DataSet.DataSetName = "PIGData1DataSet"
        Me.PIGData1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClientsBindingSource
        '
        Me.ClientsBindingSource.DataMember = "Clients"
        Me.ClientsBindingSource.DataSource = Me.PIGData1DataSet
        '
        'ClientsTableAdapter
        '
        Me.ClientsTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager._000DBVersionTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.ClientsTableAdapter = Me.ClientsTableAdapter
        Me.TableAdapterManager.CompanyTableAdapter = Nothing
        Me.TableAdapterManager.ConditionsTableAdapter = Nothing
        Me.TableAdapterManager.DocCoverPageTableAdapter = Nothing
        Me.TableAdapterManager.DocDefinitionsTableAdapter = Nothing
        Me.TableAdapterManager.DocDisclaimerTableAdapter = Nothing
        Me.TableAdapterManager.DocIntroductionTableAdapter = Nothing
        Me.TableAdapterManager.DocSummaryTableAdapter = Nothing
        Me.TableAdapterManager.DocTOCTableAdapter = Nothing
        Me.TableAdapterManager.InspDetailTableAdapter = Nothing
        Me.TableAdapterManager.InspHeaderTableAdapter = Nothing
        Me.TableAdapterManager.InspPicturesTableAdapter = Nothing
        Me.TableAdapterManager.InspSummaryTableAdapter = Nothing
        Me.TableAdapterManager.PropertySectionsTableAdapter = Nothing
        Me.TableAdapterManager.TemplateTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Property_Inspector_General.PIGData1DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'ConditionsBindingSource
        '
        Me.ConditionsBindingSource.DataMember = "Conditions"
        Me.ConditionsBindingSource.DataSource = Me.PIGData1DataSet
        '
        'ConditionsTableAdapter
        '
        Me.ConditionsTableAdapter.ClearBeforeFill = True
        '
        'CompanyBindingSource
        '
        Me.CompanyBindingSource.DataMember = "Company"
        Me.CompanyBindingSource.DataSource = Me.PIGData1DataSet
        '
        'CompanyTableAdapter
        '
        Me.CompanyTableAdapter.ClearBeforeFill = True
        '
        'InspHeaderBindingSource
        '
        Me.InspHeaderBindingSource.DataMember = "InspHeader"
        Me.InspHeaderBindingSource.DataSource = Me.PIGData1DataSet
        '
        'InspHeaderTableAdapter
        '
        Me.InspHeaderTableAdapter.ClearBeforeFill = True
        '
        '_000DBVersionBindingSource
        '
        Me._000DBVersionBindingSource.DataMember = "000DBVersion"
        Me._000DBVersionBindingSource.DataSource = Me.PIGData1DataSet
        '
        '_000DBVersionTableAdapter
        '
        Me._000DBVersionTableAdapter.ClearBeforeFill = True
        '
        'DocCoverPageBindingSource
        '
        Me.DocCoverPageBindingSource.DataMember = "DocCoverPage"
        Me.DocCoverPageBindingSource.DataSource = Me.PIGData1DataSet
        '
        'DocCoverPageTableAdapter
        '
        Me.DocCoverPageTableAdapter.ClearBeforeFill = True
        '
        'DocDefinitionsBindingSource
        '
        Me.DocDefinitionsBindingSource.DataMember = "DocDefinitions"
        Me.DocDefinitionsBindingSource.DataSource = Me.PIGData1DataSet
        '
        'DocDefinitionsTableAdapter
        '
        Me.DocDefinitionsTableAdapter.ClearBeforeFill = True
        '
        'DocDisclaimerBindingSource
        '
        Me.DocDisclaimerBindingSource.DataMember = "DocDisclaimer"
        Me.DocDisclaimerBindingSource.DataSource = Me.PIGData1DataSet
        '
        'DocDisclaimerTableAdapter
        '
        Me.DocDisclaimerTableAdapter.ClearBeforeFill = True
        '
        'DocSummaryBindingSource
        '
        Me.DocSummaryBindingSource.DataMember = "DocSummary"
        Me.DocSummaryBindingSource.DataSource = Me.PIGData1DataSet
        '
        'DocSummaryTableAdapter
        '
        Me.DocSummaryTableAdapter.ClearBeforeFill = True
        '
        'DocTOCBindingSource
        '
        Me.DocTOCBindingSource.DataMember = "DocTOC"
        Me.DocTOCBindingSource.DataSource = Me.PIGData1DataSet
        '
        'DocTOCTableAdapter
        '
        Me.DocTOCTableAdapter.ClearBeforeFill = True
        '
        'InspDetailBindingSource
        '
        Me.InspDetailBindingSource.DataMember = "InspDetail"
        Me.InspDetailBindingSource.DataSource = Me.PIGData1DataSet
        '
        'InspDetailTableAdapter
        '
        Me.InspDetailTableAdapter.ClearBeforeFill = True
        '
        'InspSummaryBindingSource
        '
        Me.InspSummaryBindingSource.DataMember = "InspSummary"
        Me.InspSummaryBindingSource.DataSource = Me.PIGData1DataSet
        '
        'InspSummaryTableAdapter
        '
        Me.InspSummaryTableAdapter.ClearBeforeFill = True
        '
        'TemplateBindingSource
        '
        Me.TemplateBindingSource.DataMember = "Template"
        Me.TemplateBindingSource.DataSource = Me.PIGData1DataSet
        '
        'TemplateTableAdapter
        '
        Me.TemplateTableAdapter.ClearBeforeFill = True
        '
        'InspPicturesBindingSource
        '
        Me.InspPicturesBindingSource.DataMember = "InspPictures"
        Me.InspPicturesBindingSource.DataSource = Me.PIGData1DataSet
        '
        'InspPicturesTableAdapter
        '
        Me.InspPicturesTableAdapter.ClearBeforeFill = True
        '
        'cmdReqPermLicenseCode
        '
        Me.cmdReqPermLicenseCode.Image = CType(resources.GetObject("cmdReqPermLicenseCode.Image"), System.Drawing.Image)
        Me.cmdReqPermLicenseCode.Key = "DropDownCommand1"
        Me.cmdReqPermLicenseCode.Name = "cmdReqPermLicenseCode"
        Me.cmdReqPermLicenseCode.SuperTipSettings.ImageListProvider = Me.cmdReqPermLicenseCode
        Me.cmdReqPermLicenseCode.Text = "Request Permanent License Code"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 750)
        Me.Controls.Add(Me.uipWorkspace)
        Me.Controls.Add(Me.uipNavigator)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.Ribbon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = "Property Inspector General"
        CType(Me.Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipNavigator.ResumeLayout(False)
        CType(Me.uipGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipGeneral.ResumeLayout(False)
        CType(Me.uiGenInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiGenInfo.ResumeLayout(False)
        Me.uiGenInfoContainer.ResumeLayout(False)
        CType(Me.uipDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipDetails.ResumeLayout(False)
        CType(Me.uiDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiDetails.ResumeLayout(False)
        Me.uiDetailsContainer.ResumeLayout(False)
        CType(Me.uipSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipSummary.ResumeLayout(False)
        CType(Me.uiSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiSummary.ResumeLayout(False)
        Me.uiSummaryContainer.ResumeLayout(False)
        CType(Me.uipWorkspace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipWorkspace.ResumeLayout(False)
        Me.uipWorkspaceContainer.ResumeLayout(False)
        CType(Me.PIGData1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConditionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InspHeaderBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._000DBVersionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocCoverPageBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocDefinitionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocDisclaimerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocSummaryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocTOCBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InspDetailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InspSummaryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InspPicturesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
