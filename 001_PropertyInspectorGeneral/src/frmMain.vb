' Partial designer half of the main window: it declares the ribbon commands, a rich text box, and
' a BindingSource paired with a typed TableAdapter for each data table. It also holds public
' fields that keep inspection, report, license and database-path state on the form instance, so
' any code that can reach this form can read and change them. The constructor builds the controls
' and Dispose releases the component container.
Imports System.Data.SqlClient
Imports System.IO.File
Imports System.IO.Path
Imports Ionic.Zip


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents, assigning a new object to one of them moves any Handles-clause
    ''' handlers to that new object.
    ''' </summary>
    Friend WithEvents cmdCompactRepair As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents cmdSystemAdmin As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents txtRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdCoverPage As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents _000DBVersionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _000DBVersionTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters._000DBVersionTableAdapter
    Friend WithEvents DocCoverPageBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DocCoverPageTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters.DocCoverPageTableAdapter
    Friend WithEvents DocDefinitionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DocDefinitionsTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters.DocDefinitionsTableAdapter
    Friend WithEvents DocDisclaimerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DocDisclaimerTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters.DocDisclaimerTableAdapter
    Friend WithEvents DocSummaryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DocSummaryTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters.DocSummaryTableAdapter
    Friend WithEvents DocTOCBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DocTOCTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters.DocTOCTableAdapter
    Friend WithEvents InspDetailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InspDetailTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters.InspDetailTableAdapter
    Friend WithEvents InspSummaryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InspSummaryTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters.InspSummaryTableAdapter
    Friend WithEvents TemplateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TemplateTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters.TemplateTableAdapter
    Friend WithEvents cmdHODocs As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents cmdBackupRestore As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents cmdDeleteInspection As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RibbonGroup4 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents cmdActivityReport As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents cmdSectionEditor As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents cmdPurgeData As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents cmdLicensedWorkstations As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents InspPicturesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InspPicturesTableAdapter As Property_Inspector_General.PIGData1DataSetTableAdapters.InspPicturesTableAdapter
    Friend WithEvents cmdReqPermLicenseCode As Janus.Windows.Ribbon.DropDownCommand

    ''' <summary>
    ''' The inspection state flags start False and the selected client ID starts at 0 until other
    ''' code sets them.
    ''' </summary>
    Public g_InspectionOpened As Boolean = False
    Public g_NewInspection As Boolean = False
    Public g_SelectedClientID As Int64 = 0
    Public g_OpenInspectionAddress As String = String.Empty
    Public g_ReportName As String = String.Empty
    Public g_ReportSQL As String = String.Empty
    ''' <summary>
    ''' Built once when the form is created from the executable's folder, with a trailing backslash
    ''' so a report file name can be appended directly: a startup path of C:\App gives
    ''' C:\App\Reports\.
    ''' </summary>
    Public g_ReportPath As String = Application.StartupPath & "\Reports\"
    Public g_SelectedOutputOption As String = String.Empty
    ' Values held (as text) in g_SelectedOutputOption. ShowReport keeps the viewer visible for VIEW.
    Public Enum mReportOutputOption
        VIEW
        ADOBE = 2
        WORD = 3
    End Enum
    Public g_CmpName As String = String.Empty
    ''' <summary>
    ''' The Int32 fields default to 0. g_LicCompanyName has no initializer, so it starts as Nothing
    ''' rather than an empty string like its neighbours.
    ''' </summary>
    Public g_LicNumberRuns As Int32
    Public g_LicExpirationDate As Date
    Public g_LicDBPath As String = String.Empty
    Public g_LicCompanyName As String
    Public g_LicNumLicensedWorkstations As Int32
    Public g_LicenseError As Boolean = False
    Public g_InspectionReportPath As String = String.Empty
    Public g_LicWorkstationID As String = String.Empty
    Public g_MaximumWorkstationsReached As Boolean = False
    Public g_SecCodeWorkstationName As String = String.Empty
    Public g_PIGDatabasePath As String = String.Empty
    Public g_PIGConnectionString As String = String.Empty
    ''' <summary>
    ''' These private counters and flags start at 0 and False and are only declared here.
    ''' </summary>
    Dim iCount As Integer = 0
    Dim bSaveError As Boolean = False
    Dim bInspectionSaved As Boolean = False

    ''' <summary>
    ''' Field initializers such as g_ReportPath run before this body, so they already hold their
    ''' values when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' The container can be Nothing, so it is checked first. It is disposed only on an
            ' explicit Dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
