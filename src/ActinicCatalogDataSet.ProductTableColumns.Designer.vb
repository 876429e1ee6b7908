Option Strict Off
Option Explicit On

Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nPrintSequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPrintSequence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax1OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax1OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax2OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax2OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax3OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax3OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax4OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax4OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax5OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax5OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax6OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax6OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax7OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax7OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax8OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax8OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax9OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax9OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax10OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax10OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax11OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax11OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax12OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax12OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax13OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax13OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax14OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax14OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax15OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax15OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax16OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax16OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax17OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax17OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax18OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax18OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax19OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax19OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax20OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax20OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax21OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax21OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax22OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax22OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax23OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax23OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax24OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax24OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax25OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax25OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax26OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax26OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax27OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax27OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax28OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax28OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax29OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax29OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax30OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax30OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax31OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax31OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax32OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax32OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax33OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax33OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax34OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax34OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax35OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax35OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax36OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax36OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax37OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax37OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax38OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax38OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax39OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax39OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax40OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax40OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax41OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax41OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax42OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax42OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax43OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax43OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax44OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax44OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax45OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax45OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax46OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax46OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax47OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax47OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax48OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax48OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax49OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax49OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTax50OpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTax50OpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bShipSeparatelyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbShipSeparately
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nMinYearValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnMinYearValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nMaxYearValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnMaxYearValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bGeneratePopupPageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbGeneratePopupPage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoLayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoLayout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bDisplayByImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbDisplayByImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bDisplayByLinkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbDisplayByLink
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bDisplayByButtonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbDisplayByButton
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoWidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoWidth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoHeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoHeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoPageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoPage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoLinkTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoLinkText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bNoOrderLineForMainProductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbNoOrderLineForMainProduct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Date_prompt_textColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate_prompt_text
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Other_info_promptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOther_info_prompt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bAutoShipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbAutoShip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nGroupIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnGroupID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nProductTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnProductType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sOriginalProdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsOriginalProdRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nDuplicateIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnDuplicateIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sLinkedItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsLinkedItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nLinkedItemTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnLinkedItemType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bLinkedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbLinked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sFragmentTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsFragmentText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bImageClickableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbImageClickable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sLinkTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsLinkText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sLayoutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsLayoutID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sFragmentImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsFragmentImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bExcludeFromFroogleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbExcludeFromFroogle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nContentCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnContentCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bIncludeInBestSellersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbIncludeInBestSellers
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bIncludeInNewProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbIncludeInNewProducts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bIncludeInAlsoBoughtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbIncludeInAlsoBought
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bExcludeFromShippingCalcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbExcludeFromShippingCalc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bShareWithEposColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbShareWithEpos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sBarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsBarcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bShipSupplAppliedOnceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbShipSupplAppliedOnce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bHandSupplAppliedOnceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbHandSupplAppliedOnce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dShippingSupplementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndShippingSupplement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dHandlingSupplementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndHandlingSupplement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sAltWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsAltWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sShippingCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsShippingCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nShippingQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnShippingQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sDDFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsDDFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Short_descriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShort_description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image_FileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage_FileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sThumbnailImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsThumbnailImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sDetailUrlOrFileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsDetailUrlOrFile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nCostPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnCostPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sFragmentTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsFragmentTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sCreateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsCreateDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sPreviousRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPreviousRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sPreviousShortDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPreviousShortDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nPreviousProductEntryFlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPreviousProductEntryFlags
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProductRow
            Get
                Return CType(Me.Rows(index),ProductRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProductRow(ByVal row As ProductRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
