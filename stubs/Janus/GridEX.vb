' Stands in for the Janus WinForms controls: Janus.Windows.GridEX and .GridEX.EditControls.
' GridEX is a DataGridView whose columns come from DesignTimeLayout (see GridEXLayout);
' NumericEditBox and MaskedEditBox are TextBoxes, MultiColumnCombo a ComboBox bound to a table.
' Styling members are stored and otherwise ignored.
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports Janus.Windows.Common

Namespace Janus.Windows.GridEX

    ''' <summary>
    ''' 10 is the type-ahead search of the client list: begins with, as the sibling searches.
    ''' </summary>
    Public Enum ConditionOperator
        Equal = 0
        Contains = 1
        BeginsWith = 10
    End Enum

    Public Enum BoundMode
        Bound
        Unbound
    End Enum

    Public Enum HideSelection
        Highlight
        HighlightInactive
    End Enum

    Public Enum VisualStyle
        Standard
        Office2003
        Office2007
        Office2010
        VS2005
    End Enum

    Public Enum TextAlignment
        Near
        Far
    End Enum

    Public Enum NumericEditFormatMask
        General
    End Enum

    Public Enum InheritableBoolean
        [Default]
        [True]
        [False]
    End Enum

    ''' <summary>
    ''' A grid layout in the stand-in's own plain format. LayoutString holds one column per line:
    '''     Key|DataMember|Caption|Visible|Kind
    ''' Key: the column key the code uses (RootTable.Columns("Key"), GetValue("Key"), Cells("Key")).
    ''' DataMember: the data column it binds to; empty for an unbound column.
    ''' Caption: header text. Visible: True or False. Kind: Text or CheckBox (a CheckBox column is
    ''' the check column whose checked rows GetCheckedRows() returns; it is unbound unless a
    ''' DataMember is given).
    ''' Blank lines and lines starting with # are ignored. MultiColumnCombo.DesignTimeLayout takes
    ''' the same format.
    ''' </summary>
    Public Class GridEXLayout
        Public Property LayoutString As String

        Friend Function CreateColumns() As List(Of DataGridViewColumn)
            Dim columns As New List(Of DataGridViewColumn)
            For Each line As String In If(LayoutString, "").Split(New Char() {ControlChars.Cr, ControlChars.Lf})
                If line.Trim() = "" OrElse line.TrimStart().StartsWith("#") Then Continue For
                Dim parts() As String = line.Split("|"c)
                Dim column As DataGridViewColumn
                If parts(4).Trim() = "CheckBox" Then
                    column = New DataGridViewCheckBoxColumn
                Else
                    column = New DataGridViewTextBoxColumn
                    column.ReadOnly = True
                    column.SortMode = DataGridViewColumnSortMode.Automatic
                End If
                column.Name = parts(0).Trim()
                column.DataPropertyName = parts(1).Trim()
                column.HeaderText = parts(2).Trim()
                column.Visible = CBool(parts(3).Trim())
                column.Tag = New GridEXColumn(column)
                columns.Add(column)
            Next
            Return columns
        End Function
    End Class

    Public Class GridEXColumn
        Friend ReadOnly Column As DataGridViewColumn

        Friend Sub New(ByVal column As DataGridViewColumn)
            Me.Column = column
        End Sub

        Public ReadOnly Property Key() As String
            Get
                Return Column.Name
            End Get
        End Property

        Public Property Visible() As Boolean
            Get
                Return Column.Visible
            End Get
            Set(ByVal value As Boolean)
                Column.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' With HasValueList, the column shows (and Find compares) the ValueList text of a value.
        ''' </summary>
        Public Property HasValueList As Boolean
        Public ReadOnly Property ValueList As New GridEXValueListItemCollection
    End Class

    Public Class GridEXValueListItemCollection
        Friend ReadOnly Texts As New Hashtable

        Public Sub PopulateValueList(ByVal dataSource As IEnumerable, ByVal valueMember As String, ByVal displayMember As String)
            Texts.Clear()
            For Each row As DataRowView In dataSource
                Texts(row(valueMember).ToString()) = row(displayMember).ToString()
            Next
        End Sub
    End Class

    Public Class GridEXSortKey
        Friend Sub New(ByVal column As GridEXColumn)
            Me.Column = column
        End Sub

        Public ReadOnly Property Column As GridEXColumn
    End Class

    Public Class GridEXTable
        Private ReadOnly grid As GridEX

        Friend Sub New(ByVal grid As GridEX)
            Me.grid = grid
        End Sub

        ''' <summary>
        ''' The column with that key, or Nothing.
        ''' </summary>
        Public ReadOnly Property Columns(ByVal key As String) As GridEXColumn
            Get
                Dim column As DataGridViewColumn = grid.Columns(key)
                If column Is Nothing Then Return Nothing
                Return CType(column.Tag, GridEXColumn)
            End Get
        End Property

        ''' <summary>
        ''' The user's current sort: the sorted column, or none.
        ''' </summary>
        Public ReadOnly Property SortKeys() As List(Of GridEXSortKey)
            Get
                Dim keys As New List(Of GridEXSortKey)
                If grid.SortedColumn IsNot Nothing Then keys.Add(New GridEXSortKey(CType(grid.SortedColumn.Tag, GridEXColumn)))
                Return keys
            End Get
        End Property
    End Class

    Public Class GridEXCell
        Private ReadOnly row As GridEXRow
        Private ReadOnly column As DataGridViewColumn

        Friend Sub New(ByVal row As GridEXRow, ByVal column As DataGridViewColumn)
            Me.row = row
            Me.column = column
        End Sub

        ''' <summary>
        ''' A bound column reads and writes the row's data; any other column the grid cell.
        ''' </summary>
        Public Property Value() As Object
            Get
                If row.DataRowView IsNot Nothing AndAlso column.DataPropertyName <> "" Then Return row.DataRowView(column.DataPropertyName)
                Return row.GridRow.Cells(column.Index).Value
            End Get
            Set(ByVal value As Object)
                If row.DataRowView IsNot Nothing AndAlso column.DataPropertyName <> "" Then
                    row.DataRowView(column.DataPropertyName) = value
                Else
                    row.GridRow.Cells(column.Index).Value = value
                End If
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A grid row; a bound row keeps the DataRowView it showed when it was taken.
    ''' </summary>
    Public Class GridEXRow
        Friend ReadOnly GridRow As DataGridViewRow
        Friend ReadOnly DataRowView As DataRowView

        Friend Sub New(ByVal gridRow As DataGridViewRow)
            Me.GridRow = gridRow
            DataRowView = TryCast(gridRow.DataBoundItem, DataRowView)
        End Sub

        Public ReadOnly Property Cells(ByVal key As String) As GridEXCell
            Get
                Return New GridEXCell(Me, GridRow.DataGridView.Columns(key))
            End Get
        End Property

        Public ReadOnly Property DataRow() As Object
            Get
                Return DataRowView
            End Get
        End Property

        Public ReadOnly Property Position() As Integer
            Get
                Return GridRow.Index
            End Get
        End Property

        Public ReadOnly Property RowIndex() As Integer
            Get
                Return GridRow.Index
            End Get
        End Property

        Public Sub BeginEdit()
            If DataRowView IsNot Nothing Then DataRowView.BeginEdit()
        End Sub

        Public Sub EndEdit()
            If DataRowView IsNot Nothing Then DataRowView.EndEdit()
        End Sub

        Friend Function CellText(ByVal column As GridEXColumn) As String
            Dim value As Object = Cells(column.Key).Value
            Dim text As String = If(value Is Nothing, "", value.ToString())
            If column.HasValueList AndAlso column.ValueList.Texts.ContainsKey(text) Then text = CStr(column.ValueList.Texts(text))
            Return text
        End Function
    End Class

    ''' <summary>
    ''' Read-only data columns; the CheckBox column of the layout can be ticked. Row, Find and
    ''' MoveTo make a row current; SelectionChanged follows the current row.
    ''' </summary>
    Public Class GridEX
        Inherits DataGridView

        Private _designTimeLayout As GridEXLayout

        Public Shadows Event SelectionChanged As EventHandler

        Public Sub New()
            RootTable = New GridEXTable(Me)
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        Public Property AllowColumnDrag As Boolean
        Public Property AllowEdit As InheritableBoolean
        Public Property AlternatingColors As Boolean
        Public ReadOnly Property AlternatingRowFormatStyle As New FormatStyle
        Public Property ColumnAutoResize As Boolean
        Public Property GroupByBoxVisible As Boolean
        Public Property HideSelection As HideSelection
        Public Property VisualStyle As VisualStyle
        Public Property BoundMode As BoundMode

        Public Property DesignTimeLayout() As GridEXLayout
            Get
                Return _designTimeLayout
            End Get
            Set(ByVal value As GridEXLayout)
                _designTimeLayout = value
                Columns.Clear()
                Columns.AddRange(value.CreateColumns().ToArray())
            End Set
        End Property

        Public ReadOnly Property RootTable As GridEXTable

        ' Bound in one step: Mono's grid, given the data set and then the member, binds to the data
        ' set itself on the way (one row with no data, whose SelectionChanged the forms would see).
        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            Me.DataSource = New BindingSource(dataSource, dataMember)
        End Sub

        Public Sub Refetch()
            Invalidate()
        End Sub

        Public Shadows ReadOnly Property RowCount() As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The current row's index; setting an index that does not exist throws.
        ''' </summary>
        Public Property Row() As Integer
            Get
                Return CurrentCellAddress.Y
            End Get
            Set(ByVal value As Integer)
                Dim gridRow As DataGridViewRow = Rows(value)
                For Each column As DataGridViewColumn In Columns
                    If column.Visible Then
                        CurrentCell = gridRow.Cells(column.Index)
                        Exit Property
                    End If
                Next
            End Set
        End Property

        Public Shadows ReadOnly Property CurrentRow() As GridEXRow
            Get
                If MyBase.CurrentRow Is Nothing Then Return Nothing
                Return New GridEXRow(MyBase.CurrentRow)
            End Get
        End Property

        Public Function GetValue(ByVal columnKey As String) As Object
            Return CurrentRow.Cells(columnKey).Value
        End Function

        Public Function GetCheckedRows() As GridEXRow()
            Dim checkedRows As New List(Of GridEXRow)
            For Each column As DataGridViewColumn In Columns
                If TypeOf column Is DataGridViewCheckBoxColumn Then
                    For Each gridRow As DataGridViewRow In Rows
                        If True.Equals(gridRow.Cells(column.Index).Value) Then checkedRows.Add(New GridEXRow(gridRow))
                    Next
                    Exit For
                End If
            Next
            Return checkedRows.ToArray()
        End Function

        ''' <summary>
        ''' Makes the first row from the top that matches current and returns True; startRow and
        ''' direction are accepted as the callers give them (-1, 1: from the top, forward). Text
        ''' tests ignore case; a value-list column is compared by its shown text.
        ''' </summary>
        Public Function Find(ByVal column As GridEXColumn, ByVal conditionOperator As ConditionOperator, ByVal value As Object, ByVal startRow As Integer, ByVal direction As Integer) As Boolean
            Dim search As String = If(value Is Nothing, "", value.ToString())
            For i As Integer = 0 To Rows.Count - 1
                Dim text As String = New GridEXRow(Rows(i)).CellText(column)
                Dim found As Boolean
                Select Case conditionOperator
                    Case ConditionOperator.BeginsWith
                        found = text.StartsWith(search, StringComparison.CurrentCultureIgnoreCase)
                    Case ConditionOperator.Contains
                        found = text.IndexOf(search, StringComparison.CurrentCultureIgnoreCase) >= 0
                    Case Else
                        found = String.Equals(text, search, StringComparison.CurrentCultureIgnoreCase)
                End Select
                If found Then
                    Row = i
                    Return True
                End If
            Next
            Return False
        End Function

        Public Sub ClearItems()
            Rows.Clear()
        End Sub

        Public Function AddItem() As GridEXRow
            Return New GridEXRow(Rows(Rows.Add()))
        End Function

        Public Sub MoveTo(ByVal row As GridEXRow)
            Me.Row = row.RowIndex
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If MyBase.CurrentRow IsNot Nothing Then RaiseEvent SelectionChanged(Me, e)
        End Sub

        ''' <summary>
        ''' A tick is committed at once (Mono toggles the check box on content click and keeps the
        ''' new state in the cell's edit until the edit ends).
        ''' </summary>
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Protected Overrides Sub OnCellContentClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            If IsCurrentCellInEditMode Then EndEdit()
        End Sub

        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            Dim column As GridEXColumn = TryCast(Columns(e.ColumnIndex).Tag, GridEXColumn)
            If column IsNot Nothing AndAlso column.HasValueList AndAlso e.Value IsNot Nothing AndAlso column.ValueList.Texts.ContainsKey(e.Value.ToString()) Then
                e.Value = column.ValueList.Texts(e.Value.ToString())
                e.FormattingApplied = True
            End If
        End Sub
    End Class

End Namespace

Namespace Janus.Windows.GridEX.EditControls

    ''' <summary>
    ''' A text box whose Value is the number in its Text, as a Decimal (DBNull when the text is not
    ''' a number). Setting Value writes the number with DecimalDigits decimals; setting Text keeps
    ''' the text as given (leading zeros too).
    ''' </summary>
    Public Class NumericEditBox
        Inherits TextBox

        Public Property DecimalDigits As Integer = 2
        Public Property FormatMask As NumericEditFormatMask
        Public Property TextAlignment As TextAlignment

        Public Property Value() As Object
            Get
                If IsNumeric(Text) Then Return CDec(Text)
                Return DBNull.Value
            End Get
            Set(ByVal value As Object)
                If IsNumeric(value) Then
                    Text = CDec(value).ToString("F" & DecimalDigits)
                Else
                    Text = ""
                End If
            End Set
        End Property
    End Class

    Public Class MaskedEditBox
        Inherits TextBox

        Public Property Mask As String
    End Class

    ''' <summary>
    ''' A combo box listing a table (SetDataBinding) by DisplayMember. Value is the ValueMember of
    ''' the selected row, or of the row whose text is typed; setting it selects that row and shows
    ''' its text, also when it was already selected. SetDataBinding keeps the text already there.
    ''' ValueChanged is raised when the user picks a row or code sets Value. DesignTimeLayout
    ''' (GridEXLayout format) is kept; the list shows DisplayMember only.
    ''' </summary>
    Public Class MultiColumnCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler

        Public Property DesignTimeLayout As GridEXLayout
        Public Property VisualStyle As VisualStyle

        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            Dim oldText As String = Text
            Me.DataSource = CType(dataSource, DataSet).Tables(dataMember)
            SelectedIndex = -1
            Text = oldText
        End Sub

        Public Property Value() As Object
            Get
                Dim index As Integer = SelectedIndex
                If index < 0 OrElse GetItemText(MyBase.Items(index)) <> Text Then index = FindStringExact(Text)
                If index < 0 Then Return Nothing
                Return CType(MyBase.Items(index), DataRowView)(ValueMember)
            End Get
            Set(ByVal value As Object)
                For i As Integer = 0 To MyBase.Items.Count - 1
                    If CType(MyBase.Items(i), DataRowView)(ValueMember).ToString() = CStr(value) Then
                        SelectedIndex = i
                        Text = GetItemText(MyBase.Items(i))
                        RaiseEvent ValueChanged(Me, EventArgs.Empty)
                        Exit Property
                    End If
                Next
            End Set
        End Property

        Protected Overrides Sub OnSelectionChangeCommitted(ByVal e As EventArgs)
            MyBase.OnSelectionChangeCommitted(e)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
