' Stands in for Crystal Reports (CrystalDecisions.CrystalReports.Engine). Crystal Reports is a
' renderer and is not rebuilt here: no .rpt file is read or written. A report keeps what the
' program hands it (its file name, formula fields, record selection formula and data source), and
' ExportToDisk writes a plain-text account of that instead of a rendered document.
Imports System.Collections.Generic
Imports System.IO

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Private mFileName As String = ""
        Public Property RecordSelectionFormula As String = ""
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property ReportClientDocument As New ReportAppServer.ClientDoc.ReportClientDocument

        ' No .rpt is read, so a loaded report has one table (named after the report) to take the
        ' data source the program hands it, and no sections or subreports.
        Public Sub Load(ByVal filename As String, ByVal openMethod As [Shared].OpenReportMethod)
            mFileName = filename
            DataDefinition.FormulaFields.Items.Clear()
            Database.Tables.Items.Clear()
            ReportClientDocument.DatabaseController.Database.Tables.Items.Clear()
            Dim tableName As String = Path.GetFileNameWithoutExtension(Replace(filename, "\", "/"))
            Dim table As New Table(tableName)
            Database.Tables.Items.Add(table)
            ReportClientDocument.DatabaseController.Database.Tables.Items.Add(New ReportAppServer.DataDefModel.Table With {.Name = tableName, .EngineTable = table})
        End Sub

        Public Sub VerifyDatabase()
        End Sub

        ''' <summary>
        ''' Empty in this stub, while Crystal Reports' Refresh discards the saved data and reads it
        ''' again.
        ''' </summary>
        Public Sub Refresh()
        End Sub

        ''' <summary>
        ''' Empty in this stub, while Crystal Reports' Close releases the loaded report.
        ''' </summary>
        Public Sub Close()
        End Sub

        Public Sub ExportToDisk(ByVal formatType As [Shared].ExportFormatType, ByVal fileName As String)
            File.WriteAllText(fileName, Account() & "Export format: " & formatType.ToString & vbCrLf)
        End Sub

        ' The text the export file and the viewer show.
        Friend Function Account() As String
            Dim s As String = "Report stand-in: Crystal Reports is not available, so this lists what the report was handed." & vbCrLf
            s &= "Report file: " & mFileName & vbCrLf
            s &= "Record selection formula: " & RecordSelectionFormula & vbCrLf
            For Each field As FormulaFieldDefinition In DataDefinition.FormulaFields.Items
                s &= "Formula field " & field.Name & ": " & field.Text & vbCrLf
            Next
            For Each table As Table In Database.Tables.Items
                s &= "Data source (table " & table.Name & "): " & table.DataSource & vbCrLf
            Next
            Return s
        End Function
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    Public Class FormulaFieldDefinitions
        Friend Items As New List(Of FormulaFieldDefinition)

        ' A field is made the first time its name is asked for.
        Default Public ReadOnly Property Item(ByVal fieldName As String) As FormulaFieldDefinition
            Get
                For Each field As FormulaFieldDefinition In Items
                    If String.Equals(field.Name, fieldName, StringComparison.OrdinalIgnoreCase) Then Return field
                Next
                Dim newField As New FormulaFieldDefinition(fieldName)
                Items.Add(newField)
                Return newField
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinition
        Friend ReadOnly Name As String
        Public Property Text As String = ""

        Friend Sub New(ByVal fieldName As String)
            Name = fieldName
        End Sub
    End Class

    ' The reports have no parameters.
    Public Class ParameterFieldDefinitions
        Public ReadOnly Property Count As Integer
            Get
                Return 0
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal fieldName As String) As ParameterFieldDefinition
            Get
                Throw New ArgumentException("The report has no parameter field " & fieldName & ".")
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinition
        Public ReadOnly Property CurrentValues As New [Shared].ParameterValues

        ''' <summary>
        ''' Empty in this stub, so no value is ever kept, while Crystal Reports sets the parameter's
        ''' current values to those given.
        ''' </summary>
        Public Sub ApplyCurrentValues(ByVal currentValues As [Shared].ParameterValues)
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Tables
        Implements IEnumerable
        Friend Items As New List(Of Table)

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Public Class Table
        Friend DataSource As String = ""

        Friend Sub New(ByVal tableName As String)
            Name = tableName
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property LogOnInfo As New [Shared].TableLogOnInfo

        ''' <summary>
        ''' Only the server name is kept here, as the data source the account lists, while Crystal
        ''' Reports applies the whole logon (server, database, user and password) to the table.
        ''' </summary>
        Public Sub ApplyLogOnInfo(ByVal logOnInfo As [Shared].TableLogOnInfo)
            DataSource = logOnInfo.ConnectionInfo.ServerName
        End Sub
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class Sections
        Implements IEnumerable
        Friend Items As New List(Of Section)

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Public Class Section
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

    Public Class ReportObjects
        Implements IEnumerable
        Friend Items As New List(Of ReportObject)

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Public MustInherit Class ReportObject
        Public MustOverride ReadOnly Property Kind As [Shared].ReportObjectKind
    End Class

    Public Class SubreportObject
        Inherits ReportObject

        Public Overrides ReadOnly Property Kind As [Shared].ReportObjectKind
            Get
                Return [Shared].ReportObjectKind.SubreportObject
            End Get
        End Property

        Public ReadOnly Property SubreportName As String = ""

        ''' <summary>
        ''' Crystal Reports opens the named subreport inside this report, while this stub loads a
        ''' new report that takes the name as its file name and has one table named after it.
        ''' </summary>
        Public Function OpenSubreport(ByVal subreportName As String) As ReportDocument
            Dim subreport As New ReportDocument
            subreport.Load(subreportName, [Shared].OpenReportMethod.OpenReportByDefault)
            Return subreport
        End Function
    End Class

End Namespace
