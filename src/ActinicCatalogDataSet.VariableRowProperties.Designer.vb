Option Strict Off
Option Explicit On

Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VariableRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nTopUseParentSetting() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nTopUseParentSettingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nTopUseParentSetting' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nTopUseParentSettingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nPropertyTabID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nPropertyTabIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nPropertyTabID' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nPropertyTabIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nUsedInExternalDesign() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nUsedInExternalDesignColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nUsedInExternalDesign' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nUsedInExternalDesignColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bAllowUseParent() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bAllowUseParentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bAllowUseParent' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bAllowUseParentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bAllowNew() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bAllowNewColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bAllowNew' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bAllowNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bHideIfOneChoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bHideIfOneChoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bHideIfOneChoice' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bHideIfOneChoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bUpload() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bUploadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bUpload' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bUploadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sExcludedCategories() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sExcludedCategoriesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sExcludedCategories' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sExcludedCategoriesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sExcludedLayouts() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sExcludedLayoutsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sExcludedLayouts' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sExcludedLayoutsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sValueRange() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sValueRangeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sValueRange' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sValueRangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sDefault() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sDefaultColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sDefault' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sDefaultColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sDescription' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sNetquoteVarName() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sNetquoteVarNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sNetquoteVarName' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sNetquoteVarNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sLayoutTypeID() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sLayoutTypeIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sLayoutTypeID' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sLayoutTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nDefaultEncoding() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nDefaultEncodingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nDefaultEncoding' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nDefaultEncodingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sSystemVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sSystemVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sSystemVersion' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sSystemVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bAllowEmptyValue() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bAllowEmptyValueColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bAllowEmptyValue' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bAllowEmptyValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nValueDB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nValueDBColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nValueDB' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nValueDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bUploadIfDefined() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bUploadIfDefinedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bUploadIfDefined' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bUploadIfDefinedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bExportToGoogleBase() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bExportToGoogleBaseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bExportToGoogleBase' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bExportToGoogleBaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNameNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNameNull()
            Me(Me.tableVariable.sNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnValueTypeNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nValueTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnValueTypeNull()
            Me(Me.tableVariable.nValueTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnValueProviderNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nValueProviderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnValueProviderNull()
            Me(Me.tableVariable.nValueProviderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbCascadeNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bCascadeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbCascadeNull()
            Me(Me.tableVariable.bCascadeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnValueIDNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nValueIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnValueIDNull()
            Me(Me.tableVariable.nValueIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnValueSubIDNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nValueSubIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnValueSubIDNull()
            Me(Me.tableVariable.nValueSubIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnControlIDNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nControlIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnControlIDNull()
            Me(Me.tableVariable.nControlIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnGroupIDNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nGroupIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnGroupIDNull()
            Me(Me.tableVariable.nGroupIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnPlaceOfSettingNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nPlaceOfSettingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnPlaceOfSettingNull()
            Me(Me.tableVariable.nPlaceOfSettingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssPromptNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sPromptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsPromptNull()
            Me(Me.tableVariable.sPromptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbSearchableNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bSearchableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbSearchableNull()
            Me(Me.tableVariable.bSearchableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbModifyableInDuplicateNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bModifyableInDuplicateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbModifyableInDuplicateNull()
            Me(Me.tableVariable.bModifyableInDuplicateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnUseParentSettingNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nUseParentSettingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnUseParentSettingNull()
            Me(Me.tableVariable.nUseParentSettingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnOnlineFlagNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nOnlineFlagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnOnlineFlagNull()
            Me(Me.tableVariable.nOnlineFlagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnValueSubSubIDNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nValueSubSubIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnValueSubSubIDNull()
            Me(Me.tableVariable.nValueSubSubIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnCreatedByNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nCreatedByColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnCreatedByNull()
            Me(Me.tableVariable.nCreatedByColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnBoundedByNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nBoundedByColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnBoundedByNull()
            Me(Me.tableVariable.nBoundedByColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTopValueNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sTopValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTopValueNull()
            Me(Me.tableVariable.sTopValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbSubVariablesNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bSubVariablesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbSubVariablesNull()
            Me(Me.tableVariable.bSubVariablesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbNoLayoutNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bNoLayoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbNoLayoutNull()
            Me(Me.tableVariable.bNoLayoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnTopUseParentSettingNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nTopUseParentSettingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnTopUseParentSettingNull()
            Me(Me.tableVariable.nTopUseParentSettingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnPropertyTabIDNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nPropertyTabIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnPropertyTabIDNull()
            Me(Me.tableVariable.nPropertyTabIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnUsedInExternalDesignNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nUsedInExternalDesignColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnUsedInExternalDesignNull()
            Me(Me.tableVariable.nUsedInExternalDesignColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbAllowUseParentNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bAllowUseParentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbAllowUseParentNull()
            Me(Me.tableVariable.bAllowUseParentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbAllowNewNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bAllowNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbAllowNewNull()
            Me(Me.tableVariable.bAllowNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbHideIfOneChoiceNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bHideIfOneChoiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbHideIfOneChoiceNull()
            Me(Me.tableVariable.bHideIfOneChoiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbUploadNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bUploadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbUploadNull()
            Me(Me.tableVariable.bUploadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExcludedCategoriesNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sExcludedCategoriesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExcludedCategoriesNull()
            Me(Me.tableVariable.sExcludedCategoriesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExcludedLayoutsNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sExcludedLayoutsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExcludedLayoutsNull()
            Me(Me.tableVariable.sExcludedLayoutsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssValueRangeNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sValueRangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsValueRangeNull()
            Me(Me.tableVariable.sValueRangeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssDefaultNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sDefaultColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsDefaultNull()
            Me(Me.tableVariable.sDefaultColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsDescriptionNull()
            Me(Me.tableVariable.sDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNetquoteVarNameNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sNetquoteVarNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNetquoteVarNameNull()
            Me(Me.tableVariable.sNetquoteVarNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssLayoutTypeIDNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sLayoutTypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsLayoutTypeIDNull()
            Me(Me.tableVariable.sLayoutTypeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnDefaultEncodingNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nDefaultEncodingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnDefaultEncodingNull()
            Me(Me.tableVariable.nDefaultEncodingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssSystemVersionNull() As Boolean
            Return Me.IsNull(Me.tableVariable.sSystemVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsSystemVersionNull()
            Me(Me.tableVariable.sSystemVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbAllowEmptyValueNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bAllowEmptyValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbAllowEmptyValueNull()
            Me(Me.tableVariable.bAllowEmptyValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnValueDBNull() As Boolean
            Return Me.IsNull(Me.tableVariable.nValueDBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnValueDBNull()
            Me(Me.tableVariable.nValueDBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbUploadIfDefinedNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bUploadIfDefinedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbUploadIfDefinedNull()
            Me(Me.tableVariable.bUploadIfDefinedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbExportToGoogleBaseNull() As Boolean
            Return Me.IsNull(Me.tableVariable.bExportToGoogleBaseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbExportToGoogleBaseNull()
            Me(Me.tableVariable.bExportToGoogleBaseColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
