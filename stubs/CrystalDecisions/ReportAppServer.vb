' Stands in for Crystal Reports (CrystalDecisions.ReportAppServer.*): the report client document
' through which the program points a report's tables at its database. SetTableLocation keeps the
' data source handed to it, and the report stand-in in Engine.vb shows it.
Imports System.Collections.Generic

Namespace CrystalDecisions.ReportAppServer.ClientDoc

    Public Class ReportClientDocument
        Public ReadOnly Property DatabaseController As New Controllers.DatabaseController
    End Class

End Namespace

Namespace CrystalDecisions.ReportAppServer.Controllers

    Public Class DatabaseController
        Public ReadOnly Property Database As New DataDefModel.Database

        ' The path arrives as the "Data Source" logon property of the new table's connection.
        Public Sub SetTableLocation(ByVal curTable As DataDefModel.Table, ByVal newTable As DataDefModel.Table)
            Dim logonProperties As DataDefModel.PropertyBag = newTable.ConnectionInfo.Attributes("QE_LogonProperties")
            curTable.EngineTable.DataSource = logonProperties("Data Source")
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.ReportAppServer.DataDefModel

    Public Enum CrConnectionInfoKindEnum
        crConnectionInfoKindCRQE
    End Enum

    Public Class PropertyBag
        Inherits Dictionary(Of String, Object)
    End Class

    Public Class ConnectionInfo
        Public Property Attributes As New PropertyBag
        Public Property Kind As CrConnectionInfoKindEnum
        Public Property UserName As String = ""
        Public Property Password As String = ""
    End Class

    Public Class Table
        Public Property Name As String = ""
        Public Property QualifiedName As String = ""
        Public Property [Alias] As String = ""
        Public Property ConnectionInfo As New ConnectionInfo
        ' The report table this one describes.
        Friend EngineTable As CrystalReports.Engine.Table
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Tables
        Friend Items As New List(Of Table)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Table
            Get
                Return Items(index)
            End Get
        End Property
    End Class

End Namespace
