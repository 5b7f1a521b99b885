Option Strict Off
Option Explicit On

Partial Public Class PIGData1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CompanyRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoLogoPathNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoLogoPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoLogoPathNull()
            Me(Me.tableCompany.CoLogoPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoContactNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoContactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoContactNull()
            Me(Me.tableCompany.CoContactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoDefaultReportTypeNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoDefaultReportTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoDefaultReportTypeNull()
            Me(Me.tableCompany.CoDefaultReportTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoDefaultOutputNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoDefaultOutputColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoDefaultOutputNull()
            Me(Me.tableCompany.CoDefaultOutputColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoIncludeCoverNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoIncludeCoverColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoIncludeCoverNull()
            Me(Me.tableCompany.CoIncludeCoverColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoIncludeTOCNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoIncludeTOCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoIncludeTOCNull()
            Me(Me.tableCompany.CoIncludeTOCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoIncludeIntroNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoIncludeIntroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoIncludeIntroNull()
            Me(Me.tableCompany.CoIncludeIntroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoIncludeDefNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoIncludeDefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoIncludeDefNull()
            Me(Me.tableCompany.CoIncludeDefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoIncludeSummaryNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoIncludeSummaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoIncludeSummaryNull()
            Me(Me.tableCompany.CoIncludeSummaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoIncludeDisclaimerNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoIncludeDisclaimerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoIncludeDisclaimerNull()
            Me(Me.tableCompany.CoIncludeDisclaimerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCoSaveToFolderNull() As Boolean
            Return Me.IsNull(Me.tableCompany.CoSaveToFolderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCoSaveToFolderNull()
            Me(Me.tableCompany.CoSaveToFolderColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TemplateRow
        Inherits Global.System.Data.DataRow
        
        Private tableTemplate As TemplateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTemplate = CType(Me.Table,TemplateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableTemplate.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableTemplate.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Include() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.IncludeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Include' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.IncludeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TabName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.TabNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TabName' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.TabNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TabKey() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.TabKeyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TabKey' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.TabKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Comments() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.CommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comments' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.CommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem1' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem2' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem3' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem4() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem4' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem5() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem5' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem6() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem6' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem7() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem7' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem8() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem8' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem9() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem9' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem10() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem10' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem11() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem11' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem12() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem12' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem13() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem13' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem14() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem14' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem15() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem15' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem16() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem16' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem17() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem17' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem18() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem18' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem19() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem19' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem20() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem20' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem21() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem21' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem22() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem22' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem23() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem23' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LstBoxItem24() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.LstBoxItem24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LstBoxItem24' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.LstBoxItem24Column) = value
            End Set
        End Property
        
    End Class
    
End Class
