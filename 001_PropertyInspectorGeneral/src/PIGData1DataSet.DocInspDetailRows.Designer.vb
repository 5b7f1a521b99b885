Option Strict Off
Option Explicit On

Partial Public Class PIGData1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class _000DBVersionRow
        Inherits Global.System.Data.DataRow
        
        Private table000DBVersion As _000DBVersionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUpdatedNull() As Boolean
            Return Me.IsNull(Me.table000DBVersion.UpdatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUpdatedNull()
            Me(Me.table000DBVersion.UpdatedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DocCoverPageRow
        Inherits Global.System.Data.DataRow
        
        Private tableDocCoverPage As DocCoverPageDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocCoverPage = CType(Me.Table,DocCoverPageDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableDocCoverPage.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableDocCoverPage.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CoverPage() As String
            Get
                Try 
                    Return CType(Me(Me.tableDocCoverPage.CoverPageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CoverPage' in table 'DocCoverPage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDocCoverPage.CoverPageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoverPageNull() As Boolean
            Return Me.IsNull(Me.tableDocCoverPage.CoverPageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoverPageNull()
            Me(Me.tableDocCoverPage.CoverPageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DocSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableDocSummary As DocSummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocSummary = CType(Me.Table,DocSummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableDocSummary.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableDocSummary.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SummaryNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableDocSummary.SummaryNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SummaryNotes' in table 'DocSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDocSummary.SummaryNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSummaryNotesNull() As Boolean
            Return Me.IsNull(Me.tableDocSummary.SummaryNotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSummaryNotesNull()
            Me(Me.tableDocSummary.SummaryNotesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class InspDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableInspDetail As InspDetailDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInspDetail = CType(Me.Table,InspDetailDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientID() As Integer
            Get
                Return CType(Me(Me.tableInspDetail.ClientIDColumn),Integer)
            End Get
            Set
                Me(Me.tableInspDetail.ClientIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Address1() As String
            Get
                Return CType(Me(Me.tableInspDetail.Address1Column),String)
            End Get
            Set
                Me(Me.tableInspDetail.Address1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TabName() As String
            Get
                Return CType(Me(Me.tableInspDetail.TabNameColumn),String)
            End Get
            Set
                Me(Me.tableInspDetail.TabNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TabKey() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.TabKeyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TabKey' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.TabKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Condition() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.ConditionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condition' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.ConditionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TemplateComments() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.TemplateCommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateComments' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.TemplateCommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem1' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem2' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem3' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem4() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem4' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem5() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem5' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem6() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem6' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem7() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem7' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem8() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem8' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem9() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem9' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem10() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem10' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem11() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem11' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem12() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem12' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem13() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem13' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem14() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem14' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem15() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem15' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem16() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem16' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem17() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem17' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem18() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem18' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem19() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem19' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem20() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem20' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem21() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem21' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem22() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem22' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem23() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem23' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem24() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem24' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem25() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem25' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem26() As String
            Get
                Try 
                    Return CType(Me(Me.tableInspDetail.LstBoxItem26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem26' in table 'InspDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInspDetail.LstBoxItem26Column) = value
            End Set
        End Property
        
    End Class
    
End Class
