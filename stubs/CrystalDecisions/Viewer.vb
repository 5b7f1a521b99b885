' Stands in for Crystal Reports (CrystalDecisions.Windows.Forms): the report viewer control. It
' renders nothing; after RefreshReport it shows the same text the report stand-in's ExportToDisk
' writes (Engine.vb). The designer's display settings are kept and otherwise ignored.
Imports System.Windows.Forms

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits TextBox

        Public Property ActiveViewIndex As Integer
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowParameterPanelButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property EnableDrillDown As Boolean
        Public Property ToolPanelView As ToolPanelViewType
        Public Property ReportSource As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = ScrollBars.Both
            WordWrap = False
        End Sub

        Public Sub RefreshReport()
            Dim report As CrystalReports.Engine.ReportDocument = TryCast(ReportSource, CrystalReports.Engine.ReportDocument)
            If report Is Nothing Then
                Text = ""
            Else
                Text = report.Account()
            End If
        End Sub
    End Class

End Namespace
