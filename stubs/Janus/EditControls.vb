' Stands in for the Janus WinForms controls: Janus.Windows.EditControls.
' UIComboBox on ComboBox, UICheckBox on CheckBox, UIButton on Button (an IButtonControl),
' UIProgressBar on ProgressBar. Styling members are stored and otherwise ignored.
Imports System.Windows.Forms
Imports Janus.Windows.Common
Imports Janus.Windows.UI

Namespace Janus.Windows.EditControls

    Public Enum ComboStyle
        Combo
        DropDownList
    End Enum

    Public Class UIComboBoxItem
        Public Property Text As String
        Public Property Value As Object
        Public Property IsSeparator As Boolean
        Public ReadOnly Property FormatStyle As New FormatStyle

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>
    ''' Every item in the list is a UIComboBoxItem: other values are wrapped, with their string
    ''' form as Text and themselves as Value.
    ''' </summary>
    Public Class UIComboBoxItemCollection
        Private ReadOnly list As ComboBox.ObjectCollection

        Friend Sub New(ByVal list As ComboBox.ObjectCollection)
            Me.list = list
        End Sub

        Public Sub Add(ByVal item As Object)
            If TypeOf item Is UIComboBoxItem Then
                list.Add(item)
            Else
                list.Add(New UIComboBoxItem With {.Text = CStr(item), .Value = item})
            End If
        End Sub

        Public Sub AddRange(ByVal items() As UIComboBoxItem)
            list.AddRange(items)
        End Sub
    End Class

    ''' <summary>
    ''' Setting Text selects the item with that text; text that matches no item clears the
    ''' selection of a drop-down list and is kept as typed text otherwise. SelectedItemChanged is
    ''' raised when the user picks an item, not when code sets Text.
    ''' </summary>
    Public Class UIComboBox
        Inherits ComboBox

        Public Event SelectedItemChanged As EventHandler

        Public Sub New()
            Items = New UIComboBoxItemCollection(MyBase.Items)
        End Sub

        Public Property VisualStyle As VisualStyle

        Public Property ComboStyle() As ComboStyle
            Get
                Return If(DropDownStyle = ComboBoxStyle.DropDownList, ComboStyle.DropDownList, ComboStyle.Combo)
            End Get
            Set(ByVal value As ComboStyle)
                DropDownStyle = If(value = ComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Shadows ReadOnly Property Items As UIComboBoxItemCollection

        Public Shadows Property SelectedItem() As UIComboBoxItem
            Get
                Return CType(MyBase.SelectedItem, UIComboBoxItem)
            End Get
            Set(ByVal value As UIComboBoxItem)
                MyBase.SelectedItem = value
            End Set
        End Property

        Public Overrides Property Text() As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                Dim index As Integer = FindStringExact(value)
                If index >= 0 Then
                    SelectedIndex = index
                ElseIf DropDownStyle = ComboBoxStyle.DropDownList Then
                    SelectedIndex = -1
                Else
                    MyBase.Text = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnSelectionChangeCommitted(ByVal e As EventArgs)
            MyBase.OnSelectionChangeCommitted(e)
            RaiseEvent SelectedItemChanged(Me, e)
        End Sub
    End Class

    Public Class UICheckBox
        Inherits CheckBox

        Public Property VisualStyle As VisualStyle
    End Class

    Public Class UIButton
        Inherits Button
    End Class

    ''' <summary>
    ''' A Maximum below Minimum (an empty run) is taken as Minimum.
    ''' </summary>
    Public Class UIProgressBar
        Inherits ProgressBar

        Public Property ShowPercentage As Boolean
        Public Property VisualStyle As VisualStyle

        Public Shadows Property Maximum() As Integer
            Get
                Return MyBase.Maximum
            End Get
            Set(ByVal value As Integer)
                MyBase.Maximum = Math.Max(value, Minimum)
            End Set
        End Property
    End Class

End Namespace
