' Stands in for the Janus WinForms controls: Janus.Windows.CalendarCombo.
' CalendarCombo is a DateTimePicker with a null state. Value is the Date; Text is the date in
' DateFormat (CustomFormat for Custom, else the short date), or "" while IsNullDate. Setting Text
' to "" makes it null, to a date/time string sets Value. Styling members are stored and otherwise
' ignored.
Imports System.Globalization
Imports System.Windows.Forms

Namespace Janus.Windows.CalendarCombo

    Public Enum VisualStyle
        Standard
        Office2003
        Office2007
    End Enum

    Public Enum DateFormat
        [Short]
        Custom
    End Enum

    Public Class DropDownCalendarSettings
        Public Property VisualStyle As VisualStyle
        Public Property FirstMonth As Date
    End Class

    Public Class CalendarCombo
        Inherits DateTimePicker

        Private _isNullDate As Boolean
        Private _dateFormat As DateFormat
        Private _customFormat As String = ""

        Public Sub New()
            UpdateFormat()
        End Sub

        Public ReadOnly Property DropDownCalendar As New DropDownCalendarSettings
        Public Property VisualStyle As VisualStyle
        Public Property ShowDropDown As Boolean = True
        Public Property Nullable As Boolean

        Public Property IsNullDate() As Boolean
            Get
                Return _isNullDate
            End Get
            Set(ByVal value As Boolean)
                _isNullDate = value
                UpdateFormat()
            End Set
        End Property

        Public Property DateFormat() As DateFormat
            Get
                Return _dateFormat
            End Get
            Set(ByVal value As DateFormat)
                _dateFormat = value
                UpdateFormat()
            End Set
        End Property

        Public Shadows Property CustomFormat() As String
            Get
                Return _customFormat
            End Get
            Set(ByVal value As String)
                _customFormat = value
                UpdateFormat()
            End Set
        End Property

        Public Shadows Property Value() As Date
            Get
                Return MyBase.Value
            End Get
            Set(ByVal value As Date)
                MyBase.Value = value
                IsNullDate = False
            End Set
        End Property

        Public Overrides Property Text() As String
            Get
                If _isNullDate Then Return ""
                Return MyBase.Value.ToString(DisplayFormat())
            End Get
            Set(ByVal value As String)
                If value = "" Then
                    IsNullDate = True
                Else
                    Me.Value = CDate(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
            MyBase.OnValueChanged(eventargs)
            If _isNullDate Then IsNullDate = False
        End Sub

        Private Function DisplayFormat() As String
            If _dateFormat = DateFormat.Custom Then Return _customFormat
            Return CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        End Function

        ''' <summary>
        ''' Shows the date in DisplayFormat, or nothing while null.
        ''' </summary>
        Private Sub UpdateFormat()
            MyBase.Format = DateTimePickerFormat.Custom
            MyBase.CustomFormat = If(_isNullDate, " ", DisplayFormat())
        End Sub
    End Class

End Namespace
