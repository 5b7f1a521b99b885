Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.OleDb

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PIGData1DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class PIGData1DataSet
    Inherits Global.System.Data.DataSet
    
    Private table000DBVersion As _000DBVersionDataTable
    Private tableClients As ClientsDataTable
    Private tableCompany As CompanyDataTable
    Private tableConditions As ConditionsDataTable
    Private tableDocCoverPage As DocCoverPageDataTable
    Private tableDocDefinitions As DocDefinitionsDataTable
    Private tableDocDisclaimer As DocDisclaimerDataTable
    Private tableDocSummary As DocSummaryDataTable
    Private tableDocTOC As DocTOCDataTable
    Private tableInspDetail As InspDetailDataTable
    Private tableInspHeader As InspHeaderDataTable
    Private tableInspSummary As InspSummaryDataTable
    Private tableTemplate As TemplateDataTable
    Private tableInspPictures As InspPicturesDataTable
    Private _schemaSerializationMode As SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Clients() As ClientsDataTable
        Get
            Return Me.tableClients
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Company() As CompanyDataTable
        Get
            Return Me.tableCompany
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Conditions() As ConditionsDataTable
        Get
            Return Me.tableConditions
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InspHeader() As InspHeaderDataTable
        Get
            Return Me.tableInspHeader
        End Get
    End Property
    
    Public Overrides Property SchemaSerializationMode() As SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "PIGData1DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/PIGData1DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        Me.table000DBVersion = New _000DBVersionDataTable()
        MyBase.Tables.Add(Me.table000DBVersion)
        Me.tableClients = New ClientsDataTable()
        MyBase.Tables.Add(Me.tableClients)
        Me.tableCompany = New CompanyDataTable()
        MyBase.Tables.Add(Me.tableCompany)
        Me.tableConditions = New ConditionsDataTable()
        MyBase.Tables.Add(Me.tableConditions)
        Me.tableDocCoverPage = New DocCoverPageDataTable()
        MyBase.Tables.Add(Me.tableDocCoverPage)
        Me.tableDocDefinitions = New DocDefinitionsDataTable()
        MyBase.Tables.Add(Me.tableDocDefinitions)
        Me.tableDocDisclaimer = New DocDisclaimerDataTable()
        MyBase.Tables.Add(Me.tableDocDisclaimer)
        Me.tableDocSummary = New DocSummaryDataTable()
        MyBase.Tables.Add(Me.tableDocSummary)
        Me.tableDocTOC = New DocTOCDataTable()
        MyBase.Tables.Add(Me.tableDocTOC)
        Me.tableInspDetail = New InspDetailDataTable()
        MyBase.Tables.Add(Me.tableInspDetail)
        Me.tableInspHeader = New InspHeaderDataTable()
        MyBase.Tables.Add(Me.tableInspHeader)
        Me.tableInspSummary = New InspSummaryDataTable()
        MyBase.Tables.Add(Me.tableInspSummary)
        Me.tableTemplate = New TemplateDataTable()
        MyBase.Tables.Add(Me.tableTemplate)
        Me.tableInspPictures = New InspPicturesDataTable()
        MyBase.Tables.Add(Me.tableInspPictures)
    End Sub
    
    Partial Public Class _000DBVersionDataTable
        Inherits TypedTableBase(Of _000DBVersionRow)
        
        Public ReadOnly Property IDColumn() As DataColumn
        Public ReadOnly Property UpdatedColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "000DBVersion"
            Me.BeginInit
            Me.IDColumn = MyBase.Columns.Add("ID", GetType(Integer))
            Me.UpdatedColumn = MyBase.Columns.Add("Updated", GetType(Boolean))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.IDColumn}, true))
            Me.IDColumn.AutoIncrement = true
            Me.IDColumn.AutoIncrementSeed = -1
            Me.IDColumn.AutoIncrementStep = -1
            Me.IDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New _000DBVersionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_000DBVersionRow)
        End Function
    End Class
    
    Partial Public Class ClientsDataTable
        Inherits TypedTableBase(Of ClientsRow)
        
        Public ReadOnly Property IDColumn() As DataColumn
        Public ReadOnly Property FaxColumn() As DataColumn
        Public ReadOnly Property EmailColumn() As DataColumn
        Public ReadOnly Property BillingAddr1Column() As DataColumn
        Public ReadOnly Property BillingAddr2Column() As DataColumn
        Public ReadOnly Property BillingCityColumn() As DataColumn
        Public ReadOnly Property BillingStateColumn() As DataColumn
        Public ReadOnly Property BillingZipColumn() As DataColumn
        Public ReadOnly Property CommentsColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Clients"
            Me.BeginInit
            Me.IDColumn = MyBase.Columns.Add("ID", GetType(Integer))
            MyBase.Columns.Add("FirstName1", GetType(String))
            MyBase.Columns.Add("LastName1", GetType(String))
            MyBase.Columns.Add("FirstName2", GetType(String))
            MyBase.Columns.Add("LastName2", GetType(String))
            MyBase.Columns.Add("Phone", GetType(String))
            Me.FaxColumn = MyBase.Columns.Add("Fax", GetType(String))
            Me.EmailColumn = MyBase.Columns.Add("Email", GetType(String))
            Me.BillingAddr1Column = MyBase.Columns.Add("BillingAddr1", GetType(String))
            Me.BillingAddr2Column = MyBase.Columns.Add("BillingAddr2", GetType(String))
            Me.BillingCityColumn = MyBase.Columns.Add("BillingCity", GetType(String))
            Me.BillingStateColumn = MyBase.Columns.Add("BillingState", GetType(String))
            Me.BillingZipColumn = MyBase.Columns.Add("BillingZip", GetType(String))
            Me.CommentsColumn = MyBase.Columns.Add("Comments", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.IDColumn}, true))
            Me.IDColumn.AutoIncrement = true
            Me.IDColumn.AutoIncrementSeed = -1
            Me.IDColumn.AutoIncrementStep = -1
            Me.IDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Public Function FindByID(ByVal ID As Integer) As ClientsRow
            Return CType(Me.Rows.Find(New Object() {ID}),ClientsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ClientsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientsRow)
        End Function
    End Class
    
    Partial Public Class CompanyDataTable
        Inherits TypedTableBase(Of CompanyRow)
        
        Public ReadOnly Property CoNameColumn() As DataColumn
        Public ReadOnly Property CoAddr1Column() As DataColumn
        Public ReadOnly Property CoAddr2Column() As DataColumn
        Public ReadOnly Property CoAddr3Column() As DataColumn
        Public ReadOnly Property CoPhoneColumn() As DataColumn
        Public ReadOnly Property CoFaxColumn() As DataColumn
        Public ReadOnly Property CoEmailColumn() As DataColumn
        Public ReadOnly Property CoWebSiteColumn() As DataColumn
        Public ReadOnly Property CoLicensesColumn() As DataColumn
        Public ReadOnly Property CoEmailServerOutColumn() As DataColumn
        Public ReadOnly Property CoEmailReplyToColumn() As DataColumn
        Public ReadOnly Property CoDefaultMsgColumn() As DataColumn
        Public ReadOnly Property CoLogoPathColumn() As DataColumn
        Public ReadOnly Property CoContactColumn() As DataColumn
        Public ReadOnly Property CoDefaultReportTypeColumn() As DataColumn
        Public ReadOnly Property CoDefaultOutputColumn() As DataColumn
        Public ReadOnly Property CoIncludeCoverColumn() As DataColumn
        Public ReadOnly Property CoIncludeTOCColumn() As DataColumn
        Public ReadOnly Property CoIncludeIntroColumn() As DataColumn
        Public ReadOnly Property CoIncludeDefColumn() As DataColumn
        Public ReadOnly Property CoIncludeSummaryColumn() As DataColumn
        Public ReadOnly Property CoIncludeDisclaimerColumn() As DataColumn
        Public ReadOnly Property CoSaveToFolderColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Company"
            Me.BeginInit
            Me.CoNameColumn = MyBase.Columns.Add("CoName", GetType(String))
            Me.CoAddr1Column = MyBase.Columns.Add("CoAddr1", GetType(String))
            Me.CoAddr2Column = MyBase.Columns.Add("CoAddr2", GetType(String))
            Me.CoAddr3Column = MyBase.Columns.Add("CoAddr3", GetType(String))
            Me.CoPhoneColumn = MyBase.Columns.Add("CoPhone", GetType(String))
            Me.CoFaxColumn = MyBase.Columns.Add("CoFax", GetType(String))
            Me.CoEmailColumn = MyBase.Columns.Add("CoEmail", GetType(String))
            Me.CoWebSiteColumn = MyBase.Columns.Add("CoWebSite", GetType(String))
            Me.CoLicensesColumn = MyBase.Columns.Add("CoLicenses", GetType(String))
            Me.CoEmailServerOutColumn = MyBase.Columns.Add("CoEmailServerOut", GetType(String))
            Me.CoEmailReplyToColumn = MyBase.Columns.Add("CoEmailReplyTo", GetType(String))
            Me.CoDefaultMsgColumn = MyBase.Columns.Add("CoDefaultMsg", GetType(String))
            Me.CoLogoPathColumn = MyBase.Columns.Add("CoLogoPath", GetType(String))
            Me.CoContactColumn = MyBase.Columns.Add("CoContact", GetType(String))
            Me.CoDefaultReportTypeColumn = MyBase.Columns.Add("CoDefaultReportType", GetType(String))
            Me.CoDefaultOutputColumn = MyBase.Columns.Add("CoDefaultOutput", GetType(String))
            Me.CoIncludeCoverColumn = MyBase.Columns.Add("CoIncludeCover", GetType(Boolean))
            Me.CoIncludeTOCColumn = MyBase.Columns.Add("CoIncludeTOC", GetType(Boolean))
            Me.CoIncludeIntroColumn = MyBase.Columns.Add("CoIncludeIntro", GetType(Boolean))
            Me.CoIncludeDefColumn = MyBase.Columns.Add("CoIncludeDef", GetType(Boolean))
            Me.CoIncludeSummaryColumn = MyBase.Columns.Add("CoIncludeSummary", GetType(Boolean))
            Me.CoIncludeDisclaimerColumn = MyBase.Columns.Add("CoIncludeDisclaimer", GetType(Boolean))
            Me.CoSaveToFolderColumn = MyBase.Columns.Add("CoSaveToFolder", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.CoNameColumn}, true))
            Me.CoNameColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CompanyRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CompanyRow)
        End Function
    End Class
    
    Partial Public Class ConditionsDataTable
        Inherits TypedTableBase(Of ConditionsRow)
        
        Public ReadOnly Property CondIDColumn() As DataColumn
        Public ReadOnly Property CondDescriptionColumn() As DataColumn
        Public ReadOnly Property CondDefinitionColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Conditions"
            Me.BeginInit
            Me.CondIDColumn = MyBase.Columns.Add("CondID", GetType(String))
            Me.CondDescriptionColumn = MyBase.Columns.Add("CondDescription", GetType(String))
            Me.CondDefinitionColumn = MyBase.Columns.Add("CondDefinition", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.CondIDColumn}, true))
            Me.CondIDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Public Function FindByCondID(ByVal CondID As String) As ConditionsRow
            Return CType(Me.Rows.Find(New Object() {CondID}),ConditionsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ConditionsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConditionsRow)
        End Function
    End Class
    
    Partial Public Class DocCoverPageDataTable
        Inherits TypedTableBase(Of DocCoverPageRow)
        
        Public ReadOnly Property IDColumn() As DataColumn
        Public ReadOnly Property CoverPageColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DocCoverPage"
            Me.BeginInit
            Me.IDColumn = MyBase.Columns.Add("ID", GetType(Integer))
            Me.CoverPageColumn = MyBase.Columns.Add("CoverPage", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.IDColumn}, true))
            Me.IDColumn.AutoIncrement = true
            Me.IDColumn.AutoIncrementSeed = -1
            Me.IDColumn.AutoIncrementStep = -1
            Me.IDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DocCoverPageRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocCoverPageRow)
        End Function
    End Class
    
    Partial Public Class DocDefinitionsDataTable
        Inherits TypedTableBase(Of DocDefinitionsRow)
        
        Public ReadOnly Property IDColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DocDefinitions"
            Me.BeginInit
            Me.IDColumn = MyBase.Columns.Add("ID", GetType(Integer))
            MyBase.Columns.Add("Definitions", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.IDColumn}, true))
            Me.IDColumn.AutoIncrement = true
            Me.IDColumn.AutoIncrementSeed = -1
            Me.IDColumn.AutoIncrementStep = -1
            Me.IDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DocDefinitionsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocDefinitionsRow)
        End Function
    End Class
    
    Partial Public Class DocDisclaimerDataTable
        Inherits TypedTableBase(Of DocDisclaimerRow)
        
        Public ReadOnly Property IDColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DocDisclaimer"
            Me.BeginInit
            Me.IDColumn = MyBase.Columns.Add("ID", GetType(Integer))
            MyBase.Columns.Add("Disclaimer", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.IDColumn}, true))
            Me.IDColumn.AutoIncrement = true
            Me.IDColumn.AutoIncrementSeed = -1
            Me.IDColumn.AutoIncrementStep = -1
            Me.IDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DocDisclaimerRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocDisclaimerRow)
        End Function
    End Class
    
    Partial Public Class DocSummaryDataTable
        Inherits TypedTableBase(Of DocSummaryRow)
        
        Public ReadOnly Property IDColumn() As DataColumn
        Public ReadOnly Property SummaryNotesColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DocSummary"
            Me.BeginInit
            Me.IDColumn = MyBase.Columns.Add("ID", GetType(Integer))
            Me.SummaryNotesColumn = MyBase.Columns.Add("SummaryNotes", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.IDColumn}, true))
            Me.IDColumn.AutoIncrement = true
            Me.IDColumn.AutoIncrementSeed = -1
            Me.IDColumn.AutoIncrementStep = -1
            Me.IDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DocSummaryRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocSummaryRow)
        End Function
    End Class
    
    Partial Public Class DocTOCDataTable
        Inherits TypedTableBase(Of DocTOCRow)
        
        Public ReadOnly Property IDColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DocTOC"
            Me.BeginInit
            Me.IDColumn = MyBase.Columns.Add("ID", GetType(Integer))
            MyBase.Columns.Add("TOC", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.IDColumn}, true))
            Me.IDColumn.AutoIncrement = true
            Me.IDColumn.AutoIncrementSeed = -1
            Me.IDColumn.AutoIncrementStep = -1
            Me.IDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DocTOCRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocTOCRow)
        End Function
    End Class
    
    Partial Public Class InspDetailDataTable
        Inherits TypedTableBase(Of InspDetailRow)
        
        Public ReadOnly Property ClientIDColumn() As DataColumn
        Public ReadOnly Property Address1Column() As DataColumn
        Public ReadOnly Property TabNameColumn() As DataColumn
        Public ReadOnly Property TabKeyColumn() As DataColumn
        Public ReadOnly Property TabIDColumn() As DataColumn
        Public ReadOnly Property ConditionColumn() As DataColumn
        Public ReadOnly Property TemplateCommentsColumn() As DataColumn
        Public ReadOnly Property LstBoxItem1Column() As DataColumn
        Public ReadOnly Property LstBoxItem2Column() As DataColumn
        Public ReadOnly Property LstBoxItem3Column() As DataColumn
        Public ReadOnly Property LstBoxItem4Column() As DataColumn
        Public ReadOnly Property LstBoxItem5Column() As DataColumn
        Public ReadOnly Property LstBoxItem6Column() As DataColumn
        Public ReadOnly Property LstBoxItem7Column() As DataColumn
        Public ReadOnly Property LstBoxItem8Column() As DataColumn
        Public ReadOnly Property LstBoxItem9Column() As DataColumn
        Public ReadOnly Property LstBoxItem10Column() As DataColumn
        Public ReadOnly Property LstBoxItem11Column() As DataColumn
        Public ReadOnly Property LstBoxItem12Column() As DataColumn
        Public ReadOnly Property LstBoxItem13Column() As DataColumn
        Public ReadOnly Property LstBoxItem14Column() As DataColumn
        Public ReadOnly Property LstBoxItem15Column() As DataColumn
        Public ReadOnly Property LstBoxItem16Column() As DataColumn
        Public ReadOnly Property LstBoxItem17Column() As DataColumn
        Public ReadOnly Property LstBoxItem18Column() As DataColumn
        Public ReadOnly Property LstBoxItem19Column() As DataColumn
        Public ReadOnly Property LstBoxItem20Column() As DataColumn
        Public ReadOnly Property LstBoxItem21Column() As DataColumn
        Public ReadOnly Property LstBoxItem22Column() As DataColumn
        Public ReadOnly Property LstBoxItem23Column() As DataColumn
        Public ReadOnly Property LstBoxItem24Column() As DataColumn
        Public ReadOnly Property LstBoxItem25Column() As DataColumn
        Public ReadOnly Property LstBoxItem26Column() As DataColumn
        Public ReadOnly Property LstBoxItem27Column() As DataColumn
        Public ReadOnly Property LstBoxItem28Column() As DataColumn
        Public ReadOnly Property LstBoxItem29Column() As DataColumn
        Public ReadOnly Property LstBoxItem30Column() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "InspDetail"
            Me.BeginInit
            Me.ClientIDColumn = MyBase.Columns.Add("ClientID", GetType(Integer))
            Me.Address1Column = MyBase.Columns.Add("Address1", GetType(String))
            Me.TabNameColumn = MyBase.Columns.Add("TabName", GetType(String))
            Me.TabKeyColumn = MyBase.Columns.Add("TabKey", GetType(String))
            Me.TabIDColumn = MyBase.Columns.Add("TabID", GetType(Integer))
            Me.ConditionColumn = MyBase.Columns.Add("Condition", GetType(String))
            Me.TemplateCommentsColumn = MyBase.Columns.Add("TemplateComments", GetType(String))
            Me.LstBoxItem1Column = MyBase.Columns.Add("LstBoxItem1", GetType(String))
            Me.LstBoxItem2Column = MyBase.Columns.Add("LstBoxItem2", GetType(String))
            Me.LstBoxItem3Column = MyBase.Columns.Add("LstBoxItem3", GetType(String))
            Me.LstBoxItem4Column = MyBase.Columns.Add("LstBoxItem4", GetType(String))
            Me.LstBoxItem5Column = MyBase.Columns.Add("LstBoxItem5", GetType(String))
            Me.LstBoxItem6Column = MyBase.Columns.Add("LstBoxItem6", GetType(String))
            Me.LstBoxItem7Column = MyBase.Columns.Add("LstBoxItem7", GetType(String))
            Me.LstBoxItem8Column = MyBase.Columns.Add("LstBoxItem8", GetType(String))
            Me.LstBoxItem9Column = MyBase.Columns.Add("LstBoxItem9", GetType(String))
            Me.LstBoxItem10Column = MyBase.Columns.Add("LstBoxItem10", GetType(String))
            Me.LstBoxItem11Column = MyBase.Columns.Add("LstBoxItem11", GetType(String))
            Me.LstBoxItem12Column = MyBase.Columns.Add("LstBoxItem12", GetType(String))
            Me.LstBoxItem13Column = MyBase.Columns.Add("LstBoxItem13", GetType(String))
            Me.LstBoxItem14Column = MyBase.Columns.Add("LstBoxItem14", GetType(String))
            Me.LstBoxItem15Column = MyBase.Columns.Add("LstBoxItem15", GetType(String))
            Me.LstBoxItem16Column = MyBase.Columns.Add("LstBoxItem16", GetType(String))
            Me.LstBoxItem17Column = MyBase.Columns.Add("LstBoxItem17", GetType(String))
            Me.LstBoxItem18Column = MyBase.Columns.Add("LstBoxItem18", GetType(String))
            Me.LstBoxItem19Column = MyBase.Columns.Add("LstBoxItem19", GetType(String))
            Me.LstBoxItem20Column = MyBase.Columns.Add("LstBoxItem20", GetType(String))
            Me.LstBoxItem21Column = MyBase.Columns.Add("LstBoxItem21", GetType(String))
            Me.LstBoxItem22Column = MyBase.Columns.Add("LstBoxItem22", GetType(String))
            Me.LstBoxItem23Column = MyBase.Columns.Add("LstBoxItem23", GetType(String))
            Me.LstBoxItem24Column = MyBase.Columns.Add("LstBoxItem24", GetType(String))
            Me.LstBoxItem25Column = MyBase.Columns.Add("LstBoxItem25", GetType(String))
            Me.LstBoxItem26Column = MyBase.Columns.Add("LstBoxItem26", GetType(String))
            Me.LstBoxItem27Column = MyBase.Columns.Add("LstBoxItem27", GetType(String))
            Me.LstBoxItem28Column = MyBase.Columns.Add("LstBoxItem28", GetType(String))
            Me.LstBoxItem29Column = MyBase.Columns.Add("LstBoxItem29", GetType(String))
            Me.LstBoxItem30Column = MyBase.Columns.Add("LstBoxItem30", GetType(String))
            MyBase.Columns.Add("AdditionalNotes", GetType(String))
            MyBase.Columns.Add("PicPath1", GetType(String))
            MyBase.Columns.Add("PicPath2", GetType(String))
            MyBase.Columns.Add("PicPath3", GetType(String))
            MyBase.Columns.Add("PicPath4", GetType(String))
            MyBase.Columns.Add("PicCaption1", GetType(String))
            MyBase.Columns.Add("PicCaption2", GetType(String))
            MyBase.Columns.Add("PicCaption3", GetType(String))
            MyBase.Columns.Add("PicCaption4", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.ClientIDColumn, Me.Address1Column, Me.TabNameColumn}, true))
            Me.ClientIDColumn.AllowDBNull = false
            Me.Address1Column.AllowDBNull = false
            Me.TabNameColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InspDetailRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InspDetailRow)
        End Function
    End Class
    
    Partial Public Class InspHeaderDataTable
        Inherits TypedTableBase(Of InspHeaderRow)
        
        Public ReadOnly Property ClientIDColumn() As DataColumn
        Public ReadOnly Property Address1Column() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "InspHeader"
            Me.BeginInit
            Me.ClientIDColumn = MyBase.Columns.Add("ClientID", GetType(Integer))
            Me.Address1Column = MyBase.Columns.Add("Address1", GetType(String))
            MyBase.Columns.Add("Address2", GetType(String))
            MyBase.Columns.Add("City", GetType(String))
            MyBase.Columns.Add("State", GetType(String))
            MyBase.Columns.Add("Zip", GetType(String))
            MyBase.Columns.Add("Fee", GetType(Decimal))
            MyBase.Columns.Add("AgentName", GetType(String))
            MyBase.Columns.Add("InspDate", GetType(Date))
            MyBase.Columns.Add("AgeOfHome", GetType(String))
            MyBase.Columns.Add("SqFeet", GetType(String))
            MyBase.Columns.Add("BedsBaths", GetType(String))
            MyBase.Columns.Add("Weather", GetType(String))
            MyBase.Columns.Add("OutsideTemp", GetType(String))
            MyBase.Columns.Add("PicPath1", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.ClientIDColumn, Me.Address1Column}, true))
            Me.ClientIDColumn.AllowDBNull = false
            Me.Address1Column.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InspHeaderRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InspHeaderRow)
        End Function
    End Class
    
    Partial Public Class InspSummaryDataTable
        Inherits TypedTableBase(Of InspSummaryRow)
        
        Public ReadOnly Property ClientIDColumn() As DataColumn
        Public ReadOnly Property Address1Column() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "InspSummary"
            Me.BeginInit
            Me.ClientIDColumn = MyBase.Columns.Add("ClientID", GetType(Integer))
            Me.Address1Column = MyBase.Columns.Add("Address1", GetType(String))
            MyBase.Columns.Add("Summary", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.ClientIDColumn, Me.Address1Column}, true))
            Me.ClientIDColumn.AllowDBNull = false
            Me.Address1Column.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InspSummaryRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InspSummaryRow)
        End Function
    End Class
    
    Partial Public Class TemplateDataTable
        Inherits TypedTableBase(Of TemplateRow)
        
        Public ReadOnly Property IDColumn() As DataColumn
        Public ReadOnly Property IncludeColumn() As DataColumn
        Public ReadOnly Property TabNameColumn() As DataColumn
        Public ReadOnly Property TabKeyColumn() As DataColumn
        Public ReadOnly Property CommentsColumn() As DataColumn
        Public ReadOnly Property LstBoxItem1Column() As DataColumn
        Public ReadOnly Property LstBoxItem2Column() As DataColumn
        Public ReadOnly Property LstBoxItem3Column() As DataColumn
        Public ReadOnly Property LstBoxItem4Column() As DataColumn
        Public ReadOnly Property LstBoxItem5Column() As DataColumn
        Public ReadOnly Property LstBoxItem6Column() As DataColumn
        Public ReadOnly Property LstBoxItem7Column() As DataColumn
        Public ReadOnly Property LstBoxItem8Column() As DataColumn
        Public ReadOnly Property LstBoxItem9Column() As DataColumn
        Public ReadOnly Property LstBoxItem10Column() As DataColumn
        Public ReadOnly Property LstBoxItem11Column() As DataColumn
        Public ReadOnly Property LstBoxItem12Column() As DataColumn
        Public ReadOnly Property LstBoxItem13Column() As DataColumn
        Public ReadOnly Property LstBoxItem14Column() As DataColumn
        Public ReadOnly Property LstBoxItem15Column() As DataColumn
        Public ReadOnly Property LstBoxItem16Column() As DataColumn
        Public ReadOnly Property LstBoxItem17Column() As DataColumn
        Public ReadOnly Property LstBoxItem18Column() As DataColumn
        Public ReadOnly Property LstBoxItem19Column() As DataColumn
        Public ReadOnly Property LstBoxItem20Column() As DataColumn
        Public ReadOnly Property LstBoxItem21Column() As DataColumn
        Public ReadOnly Property LstBoxItem22Column() As DataColumn
        Public ReadOnly Property LstBoxItem23Column() As DataColumn
        Public ReadOnly Property LstBoxItem24Column() As DataColumn
        Public ReadOnly Property LstBoxItem25Column() As DataColumn
        Public ReadOnly Property LstBoxItem26Column() As DataColumn
        Public ReadOnly Property LstBoxItem27Column() As DataColumn
        Public ReadOnly Property LstBoxItem28Column() As DataColumn
        Public ReadOnly Property LstBoxItem29Column() As DataColumn
        Public ReadOnly Property LstBoxItem30Column() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Template"
            Me.BeginInit
            Me.IDColumn = MyBase.Columns.Add("ID", GetType(Integer))
            Me.IncludeColumn = MyBase.Columns.Add("Include", GetType(Boolean))
            Me.TabNameColumn = MyBase.Columns.Add("TabName", GetType(String))
            Me.TabKeyColumn = MyBase.Columns.Add("TabKey", GetType(String))
            Me.CommentsColumn = MyBase.Columns.Add("Comments", GetType(String))
            Me.LstBoxItem1Column = MyBase.Columns.Add("LstBoxItem1", GetType(String))
            Me.LstBoxItem2Column = MyBase.Columns.Add("LstBoxItem2", GetType(String))
            Me.LstBoxItem3Column = MyBase.Columns.Add("LstBoxItem3", GetType(String))
            Me.LstBoxItem4Column = MyBase.Columns.Add("LstBoxItem4", GetType(String))
            Me.LstBoxItem5Column = MyBase.Columns.Add("LstBoxItem5", GetType(String))
            Me.LstBoxItem6Column = MyBase.Columns.Add("LstBoxItem6", GetType(String))
            Me.LstBoxItem7Column = MyBase.Columns.Add("LstBoxItem7", GetType(String))
            Me.LstBoxItem8Column = MyBase.Columns.Add("LstBoxItem8", GetType(String))
            Me.LstBoxItem9Column = MyBase.Columns.Add("LstBoxItem9", GetType(String))
            Me.LstBoxItem10Column = MyBase.Columns.Add("LstBoxItem10", GetType(String))
            Me.LstBoxItem11Column = MyBase.Columns.Add("LstBoxItem11", GetType(String))
            Me.LstBoxItem12Column = MyBase.Columns.Add("LstBoxItem12", GetType(String))
            Me.LstBoxItem13Column = MyBase.Columns.Add("LstBoxItem13", GetType(String))
            Me.LstBoxItem14Column = MyBase.Columns.Add("LstBoxItem14", GetType(String))
            Me.LstBoxItem15Column = MyBase.Columns.Add("LstBoxItem15", GetType(String))
            Me.LstBoxItem16Column = MyBase.Columns.Add("LstBoxItem16", GetType(String))
            Me.LstBoxItem17Column = MyBase.Columns.Add("LstBoxItem17", GetType(String))
            Me.LstBoxItem18Column = MyBase.Columns.Add("LstBoxItem18", GetType(String))
            Me.LstBoxItem19Column = MyBase.Columns.Add("LstBoxItem19", GetType(String))
            Me.LstBoxItem20Column = MyBase.Columns.Add("LstBoxItem20", GetType(String))
            Me.LstBoxItem21Column = MyBase.Columns.Add("LstBoxItem21", GetType(String))
            Me.LstBoxItem22Column = MyBase.Columns.Add("LstBoxItem22", GetType(String))
            Me.LstBoxItem23Column = MyBase.Columns.Add("LstBoxItem23", GetType(String))
            Me.LstBoxItem24Column = MyBase.Columns.Add("LstBoxItem24", GetType(String))
            Me.LstBoxItem25Column = MyBase.Columns.Add("LstBoxItem25", GetType(String))
            Me.LstBoxItem26Column = MyBase.Columns.Add("LstBoxItem26", GetType(String))
            Me.LstBoxItem27Column = MyBase.Columns.Add("LstBoxItem27", GetType(String))
            Me.LstBoxItem28Column = MyBase.Columns.Add("LstBoxItem28", GetType(String))
            Me.LstBoxItem29Column = MyBase.Columns.Add("LstBoxItem29", GetType(String))
            Me.LstBoxItem30Column = MyBase.Columns.Add("LstBoxItem30", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.IDColumn}, true))
            Me.IDColumn.AutoIncrement = true
            Me.IDColumn.AutoIncrementSeed = -1
            Me.IDColumn.AutoIncrementStep = -1
            Me.IDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TemplateRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TemplateRow)
        End Function
    End Class
    
    Partial Public Class InspPicturesDataTable
        Inherits TypedTableBase(Of InspPicturesRow)
        
        Public ReadOnly Property IDColumn() As DataColumn
        Public ReadOnly Property ClientIDColumn() As DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "InspPictures"
            Me.BeginInit
            Me.IDColumn = MyBase.Columns.Add("ID", GetType(Integer))
            Me.ClientIDColumn = MyBase.Columns.Add("ClientID", GetType(Integer))
            MyBase.Columns.Add("Address", GetType(String))
            MyBase.Columns.Add("Section", GetType(String))
            MyBase.Columns.Add("PictureID", GetType(Integer))
            MyBase.Columns.Add("PicturePath", GetType(String))
            MyBase.Columns.Add("PictureCaption", GetType(String))
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.IDColumn}, true))
            Me.IDColumn.AutoIncrement = true
            Me.IDColumn.AutoIncrementSeed = -1
            Me.IDColumn.AutoIncrementStep = -1
            Me.IDColumn.AllowDBNull = false
            Me.ClientIDColumn.AllowDBNull = false
            Me.EndInit
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InspPicturesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InspPicturesRow)
        End Function
    End Class
    
    Partial Public Class _000DBVersionRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table000DBVersion = CType(Me.Table,_000DBVersionDataTable)
        End Sub
    End Class
    
    Partial Public Class ClientsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClients = CType(Me.Table,ClientsDataTable)
        End Sub
    End Class
    
    Partial Public Class ConditionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableConditions As ConditionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConditions = CType(Me.Table,ConditionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CondDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableConditions.CondDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CondDescription' in table 'Conditions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConditions.CondDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CondDefinition() As String
            Get
                Try 
                    Return CType(Me(Me.tableConditions.CondDefinitionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CondDefinition' in table 'Conditions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConditions.CondDefinitionColumn) = value
            End Set
        End Property
    End Class
    
    Partial Public Class DocDefinitionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableDocDefinitions As DocDefinitionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocDefinitions = CType(Me.Table,DocDefinitionsDataTable)
        End Sub
    End Class
    
    Partial Public Class DocDisclaimerRow
        Inherits Global.System.Data.DataRow
        
        Private tableDocDisclaimer As DocDisclaimerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocDisclaimer = CType(Me.Table,DocDisclaimerDataTable)
        End Sub
    End Class
    
    Partial Public Class DocTOCRow
        Inherits Global.System.Data.DataRow
        
        Private tableDocTOC As DocTOCDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocTOC = CType(Me.Table,DocTOCDataTable)
        End Sub
    End Class
    
    Partial Public Class InspDetailRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TabID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.TabIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TabID' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.TabIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem27() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem27' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem28() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem28' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem29() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem29' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem30() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem30' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem30Column) = value
            End Set
        End Property
    End Class
    
    Partial Public Class InspHeaderRow
        Inherits Global.System.Data.DataRow
        
        Private tableInspHeader As InspHeaderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInspHeader = CType(Me.Table,InspHeaderDataTable)
        End Sub
    End Class
    
    Partial Public Class InspSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableInspSummary As InspSummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInspSummary = CType(Me.Table,InspSummaryDataTable)
        End Sub
    End Class
    
    Partial Public Class TemplateRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem25() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem25' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem26() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem26' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem27() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem27' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem28() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem28' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem29() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem29' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem30() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem30' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem30Column) = value
            End Set
        End Property
    End Class
    
    Partial Public Class InspPicturesRow
        Inherits Global.System.Data.DataRow
        
        Private tableInspPictures As InspPicturesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInspPictures = CType(Me.Table,InspPicturesDataTable)
        End Sub
    End Class
End Class

Namespace PIGData1DataSetTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ClientsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _adapter As OleDbDataAdapter
        Private _connection As OleDbConnection
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
        
        Protected Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend ReadOnly Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.SelectCommand = New OleDbCommand("SELECT ID,FirstName1,LastName1,FirstName2,LastName2,Phone,Fax,Email,BillingAddr1,BillingAddr2,BillingCity,BillingState,BillingZip,Comments FROM Clients", Me.Connection)
            Me._adapter.DeleteCommand = New OleDbCommand("DELETE FROM [Clients] WHERE ID=?", Me.Connection)
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_ID", OleDbType.[Integer], 0, "ID")).SourceVersion = DataRowVersion.Original
            Me._adapter.InsertCommand = New OleDbCommand("INSERT INTO [Clients]([FirstName1],[LastName1],[FirstName2],[LastName2],[Phone],[Fax],[Email],[BillingAddr1],[BillingAddr2],[BillingCity],[BillingState],[BillingZip],[Comments])VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            Me.AddColumnParameters(Me._adapter.InsertCommand)
            Me._adapter.UpdateCommand = New OleDbCommand("UPDATE [Clients] SET FirstName1=?,LastName1=?,FirstName2=?,LastName2=?,Phone=?,Fax=?,Email=?,BillingAddr1=?,BillingAddr2=?,BillingCity=?,BillingState=?,BillingZip=?,Comments=? WHERE ID=?", Me.Connection)
            Me.AddColumnParameters(Me._adapter.UpdateCommand)
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_ID", OleDbType.[Integer], 0, "ID")).SourceVersion = DataRowVersion.Original
        End Sub
        
        Private Sub AddColumnParameters(ByVal command As OleDbCommand)
            command.Parameters.Add(New OleDbParameter("FirstName1", OleDbType.VarWChar, 0, "FirstName1"))
            command.Parameters.Add(New OleDbParameter("LastName1", OleDbType.VarWChar, 0, "LastName1"))
            command.Parameters.Add(New OleDbParameter("FirstName2", OleDbType.VarWChar, 0, "FirstName2"))
            command.Parameters.Add(New OleDbParameter("LastName2", OleDbType.VarWChar, 0, "LastName2"))
            command.Parameters.Add(New OleDbParameter("Phone", OleDbType.VarWChar, 0, "Phone"))
            command.Parameters.Add(New OleDbParameter("Fax", OleDbType.VarWChar, 0, "Fax"))
            command.Parameters.Add(New OleDbParameter("Email", OleDbType.VarWChar, 0, "Email"))
            command.Parameters.Add(New OleDbParameter("BillingAddr1", OleDbType.VarWChar, 0, "BillingAddr1"))
            command.Parameters.Add(New OleDbParameter("BillingAddr2", OleDbType.VarWChar, 0, "BillingAddr2"))
            command.Parameters.Add(New OleDbParameter("BillingCity", OleDbType.VarWChar, 0, "BillingCity"))
            command.Parameters.Add(New OleDbParameter("BillingState", OleDbType.VarWChar, 0, "BillingState"))
            command.Parameters.Add(New OleDbParameter("BillingZip", OleDbType.VarWChar, 0, "BillingZip"))
            command.Parameters.Add(New OleDbParameter("Comments", OleDbType.LongVarWChar, 0, "Comments"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.Property_Inspector_General.My.MySettings.Default.PIGData1ConnectionString
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As PIGData1DataSet.ClientsDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As PIGData1DataSet.ClientsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ConditionsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _adapter As OleDbDataAdapter
        Private _connection As OleDbConnection
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
        
        Protected Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend ReadOnly Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.SelectCommand = New OleDbCommand("SELECT CondID,CondDescription,CondDefinition FROM Conditions", Me.Connection)
            Me._adapter.DeleteCommand = New OleDbCommand("DELETE FROM [Conditions] WHERE CondID=?", Me.Connection)
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CondID", OleDbType.VarWChar, 0, "CondID")).SourceVersion = DataRowVersion.Original
            Me._adapter.InsertCommand = New OleDbCommand("INSERT INTO [Conditions]([CondID],[CondDescription],[CondDefinition])VALUES (?, ?, ?)", Me.Connection)
            Me.AddColumnParameters(Me._adapter.InsertCommand)
            Me._adapter.UpdateCommand = New OleDbCommand("UPDATE [Conditions] SET CondID=?,CondDescription=?,CondDefinition=? WHERE CondID=?", Me.Connection)
            Me.AddColumnParameters(Me._adapter.UpdateCommand)
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CondID", OleDbType.VarWChar, 0, "CondID")).SourceVersion = DataRowVersion.Original
        End Sub
        
        Private Sub AddColumnParameters(ByVal command As OleDbCommand)
            command.Parameters.Add(New OleDbParameter("CondID", OleDbType.VarWChar, 0, "CondID"))
            command.Parameters.Add(New OleDbParameter("CondDescription", OleDbType.VarWChar, 0, "CondDescription"))
            command.Parameters.Add(New OleDbParameter("CondDefinition", OleDbType.LongVarWChar, 0, "CondDefinition"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.Property_Inspector_General.My.MySettings.Default.PIGData1ConnectionString
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As PIGData1DataSet.ConditionsDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As PIGData1DataSet.ConditionsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class CompanyTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _adapter As OleDbDataAdapter
        Private _connection As OleDbConnection
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
        
        Protected Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend ReadOnly Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.SelectCommand = New OleDbCommand("SELECT CoName,CoAddr1,CoAddr2,CoAddr3,CoPhone,CoFax,CoEmail,CoWebSite,CoLicenses,CoEmailServerOut,CoEmailReplyTo,CoDefaultMsg,CoLogoPath,CoContact,CoDefaultReportType,CoDefaultOutput,CoIncludeCover,CoIncludeTOC,CoIncludeIntro,CoIncludeDef,CoIncludeSummary,CoIncludeDisclaimer,CoSaveToFolder FROM Company", Me.Connection)
            Me._adapter.DeleteCommand = New OleDbCommand("DELETE FROM [Company] WHERE CoName=?", Me.Connection)
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CoName", OleDbType.VarWChar, 0, "CoName")).SourceVersion = DataRowVersion.Original
            Me._adapter.InsertCommand = New OleDbCommand("INSERT INTO [Company]([CoName],[CoAddr1],[CoAddr2],[CoAddr3],[CoPhone],[CoFax],[CoEmail],[CoWebSite],[CoLicenses],[CoEmailServerOut],[CoEmailReplyTo],[CoDefaultMsg],[CoLogoPath],[CoContact],[CoDefaultReportType],[CoDefaultOutput],[CoIncludeCover],[CoIncludeTOC],[CoIncludeIntro],[CoIncludeDef],[CoIncludeSummary],[CoIncludeDisclaimer],[CoSaveToFolder])VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            Me.AddColumnParameters(Me._adapter.InsertCommand)
            Me._adapter.UpdateCommand = New OleDbCommand("UPDATE [Company] SET CoName=?,CoAddr1=?,CoAddr2=?,CoAddr3=?,CoPhone=?,CoFax=?,CoEmail=?,CoWebSite=?,CoLicenses=?,CoEmailServerOut=?,CoEmailReplyTo=?,CoDefaultMsg=?,CoLogoPath=?,CoContact=?,CoDefaultReportType=?,CoDefaultOutput=?,CoIncludeCover=?,CoIncludeTOC=?,CoIncludeIntro=?,CoIncludeDef=?,CoIncludeSummary=?,CoIncludeDisclaimer=?,CoSaveToFolder=? WHERE CoName=?", Me.Connection)
            Me.AddColumnParameters(Me._adapter.UpdateCommand)
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CoName", OleDbType.VarWChar, 0, "CoName")).SourceVersion = DataRowVersion.Original
        End Sub
        
        Private Sub AddColumnParameters(ByVal command As OleDbCommand)
            command.Parameters.Add(New OleDbParameter("CoName", OleDbType.VarWChar, 0, "CoName"))
            command.Parameters.Add(New OleDbParameter("CoAddr1", OleDbType.VarWChar, 0, "CoAddr1"))
            command.Parameters.Add(New OleDbParameter("CoAddr2", OleDbType.VarWChar, 0, "CoAddr2"))
            command.Parameters.Add(New OleDbParameter("CoAddr3", OleDbType.VarWChar, 0, "CoAddr3"))
            command.Parameters.Add(New OleDbParameter("CoPhone", OleDbType.VarWChar, 0, "CoPhone"))
            command.Parameters.Add(New OleDbParameter("CoFax", OleDbType.VarWChar, 0, "CoFax"))
            command.Parameters.Add(New OleDbParameter("CoEmail", OleDbType.VarWChar, 0, "CoEmail"))
            command.Parameters.Add(New OleDbParameter("CoWebSite", OleDbType.VarWChar, 0, "CoWebSite"))
            command.Parameters.Add(New OleDbParameter("CoLicenses", OleDbType.VarWChar, 0, "CoLicenses"))
            command.Parameters.Add(New OleDbParameter("CoEmailServerOut", OleDbType.VarWChar, 0, "CoEmailServerOut"))
            command.Parameters.Add(New OleDbParameter("CoEmailReplyTo", OleDbType.VarWChar, 0, "CoEmailReplyTo"))
            command.Parameters.Add(New OleDbParameter("CoDefaultMsg", OleDbType.VarWChar, 0, "CoDefaultMsg"))
            command.Parameters.Add(New OleDbParameter("CoLogoPath", OleDbType.VarWChar, 0, "CoLogoPath"))
            command.Parameters.Add(New OleDbParameter("CoContact", OleDbType.VarWChar, 0, "CoContact"))
            command.Parameters.Add(New OleDbParameter("CoDefaultReportType", OleDbType.VarWChar, 0, "CoDefaultReportType"))
            command.Parameters.Add(New OleDbParameter("CoDefaultOutput", OleDbType.VarWChar, 0, "CoDefaultOutput"))
            command.Parameters.Add(New OleDbParameter("CoIncludeCover", OleDbType.[Boolean], 0, "CoIncludeCover"))
            command.Parameters.Add(New OleDbParameter("CoIncludeTOC", OleDbType.[Boolean], 0, "CoIncludeTOC"))
            command.Parameters.Add(New OleDbParameter("CoIncludeIntro", OleDbType.[Boolean], 0, "CoIncludeIntro"))
            command.Parameters.Add(New OleDbParameter("CoIncludeDef", OleDbType.[Boolean], 0, "CoIncludeDef"))
            command.Parameters.Add(New OleDbParameter("CoIncludeSummary", OleDbType.[Boolean], 0, "CoIncludeSummary"))
            command.Parameters.Add(New OleDbParameter("CoIncludeDisclaimer", OleDbType.[Boolean], 0, "CoIncludeDisclaimer"))
            command.Parameters.Add(New OleDbParameter("CoSaveToFolder", OleDbType.VarWChar, 0, "CoSaveToFolder"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.Property_Inspector_General.My.MySettings.Default.PIGData1ConnectionString
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As PIGData1DataSet.CompanyDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As PIGData1DataSet.CompanyDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class InspHeaderTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _adapter As OleDbDataAdapter
        Private _connection As OleDbConnection
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
        
        Protected Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend ReadOnly Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.SelectCommand = New OleDbCommand("SELECT ClientID,Address1,Address2,City,State,Zip,Fee,AgentName,InspDate,AgeOfHome,SqFeet,BedsBaths,Weather,OutsideTemp,PicPath1 FROM InspHeader", Me.Connection)
            Me._adapter.DeleteCommand = New OleDbCommand("DELETE FROM [InspHeader] WHERE ClientID=? and Address1=?", Me.Connection)
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_ClientID", OleDbType.[Integer], 0, "ClientID")).SourceVersion = DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_Address1", OleDbType.VarWChar, 0, "Address1")).SourceVersion = DataRowVersion.Original
            Me._adapter.InsertCommand = New OleDbCommand("INSERT INTO [InspHeader]([ClientID],[Address1],[Address2],[City],[State],[Zip],[Fee],[AgentName],[InspDate],[AgeOfHome],[SqFeet],[BedsBaths],[Weather],[OutsideTemp],[PicPath1])VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            Me.AddColumnParameters(Me._adapter.InsertCommand)
            Me._adapter.UpdateCommand = New OleDbCommand("UPDATE [InspHeader] SET ClientID=?,Address1=?,Address2=?,City=?,State=?,Zip=?,Fee=?,AgentName=?,InspDate=?,AgeOfHome=?,SqFeet=?,BedsBaths=?,Weather=?,OutsideTemp=?,PicPath1=? WHERE ClientID=? and Address1=?", Me.Connection)
            Me.AddColumnParameters(Me._adapter.UpdateCommand)
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_ClientID", OleDbType.[Integer], 0, "ClientID")).SourceVersion = DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_Address1", OleDbType.VarWChar, 0, "Address1")).SourceVersion = DataRowVersion.Original
        End Sub
        
        Private Sub AddColumnParameters(ByVal command As OleDbCommand)
            command.Parameters.Add(New OleDbParameter("ClientID", OleDbType.[Integer], 0, "ClientID"))
            command.Parameters.Add(New OleDbParameter("Address1", OleDbType.VarWChar, 0, "Address1"))
            command.Parameters.Add(New OleDbParameter("Address2", OleDbType.VarWChar, 0, "Address2"))
            command.Parameters.Add(New OleDbParameter("City", OleDbType.VarWChar, 0, "City"))
            command.Parameters.Add(New OleDbParameter("State", OleDbType.VarWChar, 0, "State"))
            command.Parameters.Add(New OleDbParameter("Zip", OleDbType.VarWChar, 0, "Zip"))
            command.Parameters.Add(New OleDbParameter("Fee", OleDbType.Currency, 0, "Fee"))
            command.Parameters.Add(New OleDbParameter("AgentName", OleDbType.VarWChar, 0, "AgentName"))
            command.Parameters.Add(New OleDbParameter("InspDate", OleDbType.[Date], 0, "InspDate"))
            command.Parameters.Add(New OleDbParameter("AgeOfHome", OleDbType.VarWChar, 0, "AgeOfHome"))
            command.Parameters.Add(New OleDbParameter("SqFeet", OleDbType.VarWChar, 0, "SqFeet"))
            command.Parameters.Add(New OleDbParameter("BedsBaths", OleDbType.VarWChar, 0, "BedsBaths"))
            command.Parameters.Add(New OleDbParameter("Weather", OleDbType.VarWChar, 0, "Weather"))
            command.Parameters.Add(New OleDbParameter("OutsideTemp", OleDbType.VarWChar, 0, "OutsideTemp"))
            command.Parameters.Add(New OleDbParameter("PicPath1", OleDbType.VarWChar, 0, "PicPath1"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.Property_Inspector_General.My.MySettings.Default.PIGData1ConnectionString
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As PIGData1DataSet.InspHeaderDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As PIGData1DataSet.InspHeaderDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class _000DBVersionTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class DocCoverPageTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class DocDefinitionsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class DocDisclaimerTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class DocSummaryTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class DocTOCTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class InspDetailTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class InspSummaryTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TemplateTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class InspPicturesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class DocIntroductionTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class PropertySectionsTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapterManager is used to coordinate TableAdapters in the dataset to enable Hierarchical Update scenarios
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapterManager")>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Public Property UpdateOrder() As UpdateOrderOption
        Public Property _000DBVersionTableAdapter() As _000DBVersionTableAdapter
        Public Property ClientsTableAdapter() As ClientsTableAdapter
        Public Property CompanyTableAdapter() As CompanyTableAdapter
        Public Property ConditionsTableAdapter() As ConditionsTableAdapter
        Public Property DocCoverPageTableAdapter() As DocCoverPageTableAdapter
        Public Property DocDefinitionsTableAdapter() As DocDefinitionsTableAdapter
        Public Property DocDisclaimerTableAdapter() As DocDisclaimerTableAdapter
        Public Property DocIntroductionTableAdapter() As DocIntroductionTableAdapter
        Public Property DocSummaryTableAdapter() As DocSummaryTableAdapter
        Public Property DocTOCTableAdapter() As DocTOCTableAdapter
        Public Property InspDetailTableAdapter() As InspDetailTableAdapter
        Public Property InspHeaderTableAdapter() As InspHeaderTableAdapter
        Public Property InspPicturesTableAdapter() As InspPicturesTableAdapter
        Public Property InspSummaryTableAdapter() As InspSummaryTableAdapter
        Public Property PropertySectionsTableAdapter() As PropertySectionsTableAdapter
        Public Property TemplateTableAdapter() As TemplateTableAdapter
        Public Property BackupDataSetBeforeUpdate() As Boolean
        
        '''<summary>
        '''Update Order Option
        '''</summary>
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum
    End Class
End Namespace
