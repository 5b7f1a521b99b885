' Stands in for Crystal Reports (CrystalDecisions.Shared): the plain value types and enums the
' program hands to the report stand-in in Engine.vb.
Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        PortableDocFormat
        WordForWindows
    End Enum

    Public Enum OpenReportMethod
        OpenReportByDefault
    End Enum

    Public Enum ReportObjectKind
        SubreportObject
    End Enum

    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public MustInherit Class ParameterValue
    End Class

    Public Class ParameterDiscreteValue
        Inherits ParameterValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits System.Collections.Generic.List(Of ParameterValue)
    End Class

End Namespace
