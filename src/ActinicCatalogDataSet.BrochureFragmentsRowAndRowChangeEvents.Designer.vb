Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub BrochureFragmentsRowChangeEventHandler(ByVal sender As Object, ByVal e As BrochureFragmentsRowChangeEvent)
    
    Public Delegate Sub ProductRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductRowChangeEvent)
    
    Public Delegate Sub VariableRowChangeEventHandler(ByVal sender As Object, ByVal e As VariableRowChangeEvent)
    
    Public Delegate Sub UserDefinedPropertiesRowChangeEventHandler(ByVal sender As Object, ByVal e As UserDefinedPropertiesRowChangeEvent)
    
    Public Delegate Sub Catalog_sectionRowChangeEventHandler(ByVal sender As Object, ByVal e As Catalog_sectionRowChangeEvent)
    
    Partial Public Class BrochureFragmentsRow
        Inherits Global.System.Data.DataRow
        
        Private tableBrochureFragments As BrochureFragmentsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sFragmentState() As String
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.sFragmentStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sFragmentState' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.sFragmentStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sFragmentText1() As String
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.sFragmentText1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sFragmentText1' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.sFragmentText1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sLayoutID() As String
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.sLayoutIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sLayoutID' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.sLayoutIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sLinkText() As String
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.sLinkTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sLinkText' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.sLinkTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bImageClickable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.bImageClickableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bImageClickable' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.bImageClickableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bHidden() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.bHiddenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bHidden' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.bHiddenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nContentCategory() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.nContentCategoryColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nContentCategory' in table 'BrochureFragments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.nContentCategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sLinkedItemID() As String
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.sLinkedItemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sLinkedItemID' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.sLinkedItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnPageIdNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.nPageIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnPageIdNull()
            Me(Me.tableBrochureFragments.nPageIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnSequenceNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.nSequenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnSequenceNull()
            Me(Me.tableBrochureFragments.nSequenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssFragmentTitleNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.sFragmentTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsFragmentTitleNull()
            Me(Me.tableBrochureFragments.sFragmentTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnParentTypeNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.nParentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnParentTypeNull()
            Me(Me.tableBrochureFragments.nParentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbLinkedNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.bLinkedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbLinkedNull()
            Me(Me.tableBrochureFragments.bLinkedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnLinkedItemTypeNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.nLinkedItemTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnLinkedItemTypeNull()
            Me(Me.tableBrochureFragments.nLinkedItemTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssFragmentImage1Null() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.sFragmentImage1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsFragmentImage1Null()
            Me(Me.tableBrochureFragments.sFragmentImage1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssFragmentStateNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.sFragmentStateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsFragmentStateNull()
            Me(Me.tableBrochureFragments.sFragmentStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssFragmentText1Null() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.sFragmentText1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsFragmentText1Null()
            Me(Me.tableBrochureFragments.sFragmentText1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssLayoutIDNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.sLayoutIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsLayoutIDNull()
            Me(Me.tableBrochureFragments.sLayoutIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssLinkTextNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.sLinkTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsLinkTextNull()
            Me(Me.tableBrochureFragments.sLinkTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbImageClickableNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.bImageClickableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbImageClickableNull()
            Me(Me.tableBrochureFragments.bImageClickableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbHiddenNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.bHiddenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbHiddenNull()
            Me(Me.tableBrochureFragments.bHiddenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnContentCategoryNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.nContentCategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnContentCategoryNull()
            Me(Me.tableBrochureFragments.nContentCategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssLinkedItemIDNull() As Boolean
            Return Me.IsNull(Me.tableBrochureFragments.sLinkedItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsLinkedItemIDNull()
            Me(Me.tableBrochureFragments.sLinkedItemIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProductRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProductRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProductRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VariableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VariableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VariableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VariableRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UserDefinedPropertiesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UserDefinedPropertiesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As UserDefinedPropertiesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As UserDefinedPropertiesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Catalog_sectionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Catalog_sectionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Catalog_sectionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Catalog_sectionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BrochureFragmentsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BrochureFragmentsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BrochureFragmentsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BrochureFragmentsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
