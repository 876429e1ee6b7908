Imports Microsoft.VisualBasic
Imports System
Imports System.Data


Partial Public Class ActinicCatalogDataSet
    Inherits DataSet
    
    Partial Public Class ProductRow
        Inherits DataRow
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bExcludeFromShippingCalc() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProduct.bExcludeFromShippingCalcColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'bExcludeFromShippingCalc' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.bExcludeFromShippingCalcColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bShareWithEpos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProduct.bShareWithEposColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'bShareWithEpos' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.bShareWithEposColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sBarcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sBarcodeColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sBarcode' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sBarcodeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bShipSupplAppliedOnce() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProduct.bShipSupplAppliedOnceColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'bShipSupplAppliedOnce' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.bShipSupplAppliedOnceColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bHandSupplAppliedOnce() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProduct.bHandSupplAppliedOnceColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'bHandSupplAppliedOnce' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.bHandSupplAppliedOnceColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dShippingSupplement() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProduct.dShippingSupplementColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'dShippingSupplement' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.dShippingSupplementColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dHandlingSupplement() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProduct.dHandlingSupplementColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'dHandlingSupplement' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.dHandlingSupplementColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sAltWeight() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sAltWeightColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sAltWeight' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sAltWeightColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sShippingCategory() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sShippingCategoryColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sShippingCategory' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sShippingCategoryColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nShippingQuantity() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProduct.nShippingQuantityColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'nShippingQuantity' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.nShippingQuantityColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sDDFileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sDDFileNameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sDDFileName' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sDDFileNameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Short_description() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.Short_descriptionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Short description' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.Short_descriptionColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image_FileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.Image_FileNameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Image FileName' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.Image_FileNameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sThumbnailImage() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sThumbnailImageColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sThumbnailImage' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sThumbnailImageColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sDetailUrlOrFile() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sDetailUrlOrFileColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sDetailUrlOrFile' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sDetailUrlOrFileColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sExtendedInfoImage() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sExtendedInfoImageColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sExtendedInfoImage' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sExtendedInfoImageColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nCostPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProduct.nCostPriceColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'nCostPrice' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.nCostPriceColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sFragmentTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sFragmentTitleColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sFragmentTitle' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sFragmentTitleColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sCreateDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sCreateDateColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sCreateDate' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sCreateDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sPreviousRef() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sPreviousRefColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sPreviousRef' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sPreviousRefColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sPreviousShortDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableProduct.sPreviousShortDescriptionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'sPreviousShortDescription' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.sPreviousShortDescriptionColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nPreviousProductEntryFlags() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableProduct.nPreviousProductEntryFlagsColumn),Byte)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'nPreviousProductEntryFlags' in table 'Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProduct.nPreviousProductEntryFlagsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMagic_numberNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Magic_numberColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMagic_numberNull() 
            Me(Me.tableProduct.Magic_numberColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableProduct.VersionColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionNull() 
            Me(Me.tableProduct.VersionColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdate_prog_version_noNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Update_prog_version_noColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdate_prog_version_noNull() 
            Me(Me.tableProduct.Update_prog_version_noColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdate_countNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Update_countColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdate_countNull() 
            Me(Me.tableProduct.Update_countColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLast_updateNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Last_updateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLast_updateNull() 
            Me(Me.tableProduct.Last_updateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIP_AddressNull() As Boolean
            Return Me.IsNull(Me.tableProduct.IP_AddressColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIP_AddressNull() 
            Me(Me.tableProduct.IP_AddressColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableProduct.StatusColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull() 
            Me(Me.tableProduct.StatusColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCatalog_referenceNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Catalog_referenceColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCatalog_referenceNull() 
            Me(Me.tableProduct.Catalog_referenceColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnParentSectionIDNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nParentSectionIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnParentSectionIDNull() 
            Me(Me.tableProduct.nParentSectionIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_sequenceNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Product_sequenceColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_sequenceNull() 
            Me(Me.tableProduct.Product_sequenceColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFull_descriptionNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Full_descriptionColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFull_descriptionNull() 
            Me(Me.tableProduct.Full_descriptionColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me.tableProduct.PriceColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriceNull() 
            Me(Me.tableProduct.PriceColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCan_be_ordered_onlineNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Can_be_ordered_onlineColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCan_be_ordered_onlineNull() 
            Me(Me.tableProduct.Can_be_ordered_onlineColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMax_quantity_orderableNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Max_quantity_orderableColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMax_quantity_orderableNull() 
            Me(Me.tableProduct.Max_quantity_orderableColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMin_quantity_orderableNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Min_quantity_orderableColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMin_quantity_orderableNull() 
            Me(Me.tableProduct.Min_quantity_orderableColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxTreatmentNull() As Boolean
            Return Me.IsNull(Me.tableProduct.TaxTreatmentColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxTreatmentNull() 
            Me(Me.tableProduct.TaxTreatmentColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssDetailLinkTextNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sDetailLinkTextColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsDetailLinkTextNull() 
            Me(Me.tableProduct.sDetailLinkTextColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbSuppressHtmlNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bSuppressHtmlColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbSuppressHtmlNull() 
            Me(Me.tableProduct.bSuppressHtmlColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssProductTemplateNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sProductTemplateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsProductTemplateNull() 
            Me(Me.tableProduct.sProductTemplateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShippingOpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.ShippingOpaqueDataColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShippingOpaqueDataNull() 
            Me(Me.tableProduct.ShippingOpaqueDataColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssPriceTextNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sPriceTextColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsPriceTextNull() 
            Me(Me.tableProduct.sPriceTextColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssButtonTextNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sButtonTextColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsButtonTextNull() 
            Me(Me.tableProduct.sButtonTextColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssAlternateForRefNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sAlternateForRefColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsAlternateForRefNull() 
            Me(Me.tableProduct.sAlternateForRefColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnAttributeGroupIDNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nAttributeGroupIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnAttributeGroupIDNull() 
            Me(Me.tableProduct.nAttributeGroupIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbUseExternalDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bUseExternalDataColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbUseExternalDataNull() 
            Me(Me.tableProduct.bUseExternalDataColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbStockEnabledNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bStockEnabledColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbStockEnabledNull() 
            Me(Me.tableProduct.bStockEnabledColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnStockOnHandNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nStockOnHandColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnStockOnHandNull() 
            Me(Me.tableProduct.nStockOnHandColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnStockWarnNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nStockWarnColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnStockWarnNull() 
            Me(Me.tableProduct.nStockWarnColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnStockSuspendNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nStockSuspendColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnStockSuspendNull() 
            Me(Me.tableProduct.nStockSuspendColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssVariantOfRefNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sVariantOfRefColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsVariantOfRefNull() 
            Me(Me.tableProduct.sVariantOfRefColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbHasSubItemsNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bHasSubItemsColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbHasSubItemsNull() 
            Me(Me.tableProduct.bHasSubItemsColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnPricingModelNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nPricingModelColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnPricingModelNull() 
            Me(Me.tableProduct.nPricingModelColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssReportDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sReportDescriptionColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsReportDescriptionNull() 
            Me(Me.tableProduct.sReportDescriptionColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnPrintSequenceNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nPrintSequenceColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnPrintSequenceNull() 
            Me(Me.tableProduct.nPrintSequenceColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax1OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax1OpaqueDataColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax1OpaqueDataNull() 
            Me(Me.tableProduct.sTax1OpaqueDataColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax2OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax2OpaqueDataColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax2OpaqueDataNull() 
            Me(Me.tableProduct.sTax2OpaqueDataColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax3OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax3OpaqueDataColumn)
        End Function
        
    End Class
    
End Class
