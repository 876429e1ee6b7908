Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsOriginalProdRefNull()
            Me(Me.tableProduct.sOriginalProdRefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnDuplicateIndexNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nDuplicateIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnDuplicateIndexNull()
            Me(Me.tableProduct.nDuplicateIndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssLinkedItemIDNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sLinkedItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsLinkedItemIDNull()
            Me(Me.tableProduct.sLinkedItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnLinkedItemTypeNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nLinkedItemTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnLinkedItemTypeNull()
            Me(Me.tableProduct.nLinkedItemTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbLinkedNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bLinkedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbLinkedNull()
            Me(Me.tableProduct.bLinkedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssFragmentTextNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sFragmentTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsFragmentTextNull()
            Me(Me.tableProduct.sFragmentTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbImageClickableNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bImageClickableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbImageClickableNull()
            Me(Me.tableProduct.bImageClickableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssLinkTextNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sLinkTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsLinkTextNull()
            Me(Me.tableProduct.sLinkTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssLayoutIDNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sLayoutIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsLayoutIDNull()
            Me(Me.tableProduct.sLayoutIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssFragmentImageNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sFragmentImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsFragmentImageNull()
            Me(Me.tableProduct.sFragmentImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbExcludeFromFroogleNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bExcludeFromFroogleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbExcludeFromFroogleNull()
            Me(Me.tableProduct.bExcludeFromFroogleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnContentCategoryNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nContentCategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnContentCategoryNull()
            Me(Me.tableProduct.nContentCategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbIncludeInBestSellersNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bIncludeInBestSellersColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbIncludeInBestSellersNull()
            Me(Me.tableProduct.bIncludeInBestSellersColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbIncludeInNewProductsNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bIncludeInNewProductsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbIncludeInNewProductsNull()
            Me(Me.tableProduct.bIncludeInNewProductsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbIncludeInAlsoBoughtNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bIncludeInAlsoBoughtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbIncludeInAlsoBoughtNull()
            Me(Me.tableProduct.bIncludeInAlsoBoughtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbExcludeFromShippingCalcNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bExcludeFromShippingCalcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbExcludeFromShippingCalcNull()
            Me(Me.tableProduct.bExcludeFromShippingCalcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbShareWithEposNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bShareWithEposColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbShareWithEposNull()
            Me(Me.tableProduct.bShareWithEposColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssBarcodeNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sBarcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsBarcodeNull()
            Me(Me.tableProduct.sBarcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbShipSupplAppliedOnceNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bShipSupplAppliedOnceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbShipSupplAppliedOnceNull()
            Me(Me.tableProduct.bShipSupplAppliedOnceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbHandSupplAppliedOnceNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bHandSupplAppliedOnceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbHandSupplAppliedOnceNull()
            Me(Me.tableProduct.bHandSupplAppliedOnceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdShippingSupplementNull() As Boolean
            Return Me.IsNull(Me.tableProduct.dShippingSupplementColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdShippingSupplementNull()
            Me(Me.tableProduct.dShippingSupplementColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdHandlingSupplementNull() As Boolean
            Return Me.IsNull(Me.tableProduct.dHandlingSupplementColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdHandlingSupplementNull()
            Me(Me.tableProduct.dHandlingSupplementColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssAltWeightNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sAltWeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsAltWeightNull()
            Me(Me.tableProduct.sAltWeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssShippingCategoryNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sShippingCategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsShippingCategoryNull()
            Me(Me.tableProduct.sShippingCategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnShippingQuantityNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nShippingQuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnShippingQuantityNull()
            Me(Me.tableProduct.nShippingQuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssDDFileNameNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sDDFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsDDFileNameNull()
            Me(Me.tableProduct.sDDFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShort_descriptionNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Short_descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShort_descriptionNull()
            Me(Me.tableProduct.Short_descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage_FileNameNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Image_FileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage_FileNameNull()
            Me(Me.tableProduct.Image_FileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssThumbnailImageNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sThumbnailImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsThumbnailImageNull()
            Me(Me.tableProduct.sThumbnailImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssDetailUrlOrFileNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sDetailUrlOrFileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsDetailUrlOrFileNull()
            Me(Me.tableProduct.sDetailUrlOrFileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoImageNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sExtendedInfoImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoImageNull()
            Me(Me.tableProduct.sExtendedInfoImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnCostPriceNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nCostPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnCostPriceNull()
            Me(Me.tableProduct.nCostPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssFragmentTitleNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sFragmentTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsFragmentTitleNull()
            Me(Me.tableProduct.sFragmentTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssCreateDateNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sCreateDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsCreateDateNull()
            Me(Me.tableProduct.sCreateDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssPreviousRefNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sPreviousRefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsPreviousRefNull()
            Me(Me.tableProduct.sPreviousRefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssPreviousShortDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sPreviousShortDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsPreviousShortDescriptionNull()
            Me(Me.tableProduct.sPreviousShortDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnPreviousProductEntryFlagsNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nPreviousProductEntryFlagsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnPreviousProductEntryFlagsNull()
            Me(Me.tableProduct.nPreviousProductEntryFlagsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class VariableRow
        Inherits Global.System.Data.DataRow
        
        Private tableVariable As VariableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVariable = CType(Me.Table,VariableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nID() As Integer
            Get
                Return CType(Me(Me.tableVariable.nIDColumn),Integer)
            End Get
            Set
                Me(Me.tableVariable.nIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sName() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sName' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nValueType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nValueTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nValueType' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nValueTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nValueProvider() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nValueProviderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nValueProvider' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nValueProviderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bCascade() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bCascadeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bCascade' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bCascadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nValueID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nValueIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nValueID' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nValueIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nValueSubID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nValueSubIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nValueSubID' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nValueSubIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nControlID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nControlIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nControlID' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nControlIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nGroupID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nGroupIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nGroupID' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nGroupIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nPlaceOfSetting() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nPlaceOfSettingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nPlaceOfSetting' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nPlaceOfSettingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sPrompt() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sPromptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sPrompt' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sPromptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bSearchable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bSearchableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bSearchable' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bSearchableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bModifyableInDuplicate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bModifyableInDuplicateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bModifyableInDuplicate' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bModifyableInDuplicateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nUseParentSetting() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nUseParentSettingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nUseParentSetting' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nUseParentSettingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nOnlineFlag() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nOnlineFlagColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nOnlineFlag' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nOnlineFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nValueSubSubID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nValueSubSubIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nValueSubSubID' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nValueSubSubIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nCreatedBy() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nCreatedByColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nCreatedBy' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nCreatedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nBoundedBy() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVariable.nBoundedByColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nBoundedBy' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.nBoundedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sTopValue() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariable.sTopValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sTopValue' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.sTopValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bSubVariables() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bSubVariablesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bSubVariables' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bSubVariablesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bNoLayout() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVariable.bNoLayoutColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bNoLayout' in table 'Variable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVariable.bNoLayoutColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
