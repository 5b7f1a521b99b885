' Stands in for the Janus WinForms controls: Janus.Windows.Common.
' Styling carriers reached through member chains (AlternatingRowFormatStyle, StateStyles,
' TabStateStyles, DefaultPanelSettings, ForegroundStyle, UIComboBoxItem.FormatStyle). Their values
' are stored and otherwise ignored.
Imports System.Drawing

Namespace Janus.Windows.Common

    Public Class FormatStyle
        Public Property BackColor As Color
        Public Property Font As Font
        Public Property FontBold As Boolean
        Public Property Alpha As Integer
    End Class

    Public Class StyleSettings
        Public ReadOnly Property FormatStyle As New FormatStyle
        Public ReadOnly Property CaptionFormatStyle As New FormatStyle
    End Class

End Namespace
