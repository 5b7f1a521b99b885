' Stand-in for the Access database engine (ACE OLE DB provider): System.Data.OleDb.OleDbParameter,
' OleDbParameterCollection and OleDbType. Parameters are bound to the "?" placeholders by position;
' their names are decoration.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' This has only six of the real enum's members, each at its real value.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        VarWChar = 202
        LongVarWChar = 203
    End Enum

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType)
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are set independently here, while in the real OleDbParameter
        ''' setting either one changes the other. Neither affects how the value is bound in this
        ''' stub.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        ''' <summary>
        ''' This is empty here. The real ResetDbType makes the type inferred from Value again.
        ''' </summary>
        Public Overrides Sub ResetDbType()
        End Sub

        ' The value as it is stored: dates as "yyyy-MM-dd HH:mm:ss" text, so that they compare in
        ' order and read back as DateTime from DATETIME columns.
        Friend ReadOnly Property SqliteValue() As Object
            Get
                If Value Is Nothing Then Return DBNull.Value
                If TypeOf Value Is DateTime Then Return CDate(Value).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
                Return Value
            End Get
        End Property

    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly mList As New List(Of OleDbParameter)

        ''' <summary>
        ''' There is no check here. The real collection throws ArgumentNullException for Nothing,
        ''' and ArgumentException for a parameter already held by this or another collection.
        ''' </summary>
        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            mList.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        ''' <summary>
        ''' The type is not inferred from the value here: OleDbType stays VarWChar whatever the
        ''' value. The real AddWithValue infers the type from the value.
        ''' </summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter With {.ParameterName = parameterName, .Value = value})
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return mList(index)
            End Get
            Set(ByVal value As OleDbParameter)
                mList(index) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return mList
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            mList.Add(CType(value, OleDbParameter))
            Return mList.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            mList.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return mList.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(mList, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return mList.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return mList.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return mList.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            mList.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            mList.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            mList.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            ' A name not in the list gives index -1, so List throws ArgumentOutOfRangeException.
            ' The real collection throws IndexOutOfRangeException for an unknown name, and
            ' GetParameter and SetParameter by name behave the same way here.
            mList.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return mList(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return mList(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            mList(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            mList(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

    End Class

End Namespace
