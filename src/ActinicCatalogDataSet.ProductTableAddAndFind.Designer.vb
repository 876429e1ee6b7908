Option Strict Off
Option Explicit On

Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProductRow( _
                    ByVal Magic_number As Short,  _
                    ByVal Version As Byte,  _
                    ByVal Update_prog_version_no As String,  _
                    ByVal Update_count As Short,  _
                    ByVal Last_update As String,  _
                    ByVal IP_Address As String,  _
                    ByVal Status As String,  _
                    ByVal Catalog_reference As String,  _
                    ByVal nParentSectionID As Integer,  _
                    ByVal Product_sequence As Integer,  _
                    ByVal Product_Reference As String,  _
                    ByVal Full_description As String,  _
                    ByVal Price As Integer,  _
                    ByVal Can_be_ordered_online As Boolean,  _
                    ByVal Max_quantity_orderable As Short,  _
                    ByVal Min_quantity_orderable As Short,  _
                    ByVal TaxTreatment As Short,  _
                    ByVal sDetailLinkText As String,  _
                    ByVal bSuppressHtml As Boolean,  _
                    ByVal sProductTemplate As String,  _
                    ByVal ShippingOpaqueData As String,  _
                    ByVal sPriceText As String,  _
                    ByVal sButtonText As String,  _
                    ByVal sAlternateForRef As String,  _
                    ByVal nAttributeGroupID As Integer,  _
                    ByVal bUseExternalData As Boolean,  _
                    ByVal bStockEnabled As Boolean,  _
                    ByVal nStockOnHand As Integer,  _
                    ByVal nStockWarn As Integer,  _
                    ByVal nStockSuspend As Integer,  _
                    ByVal sVariantOfRef As String,  _
                    ByVal bHasSubItems As Boolean,  _
                    ByVal nPricingModel As Integer,  _
                    ByVal sReportDescription As String,  _
                    ByVal nPrintSequence As Integer,  _
                    ByVal sTax1OpaqueData As String,  _
                    ByVal sTax2OpaqueData As String,  _
                    ByVal sTax3OpaqueData As String,  _
                    ByVal sTax4OpaqueData As String,  _
                    ByVal sTax5OpaqueData As String,  _
                    ByVal sTax6OpaqueData As String,  _
                    ByVal sTax7OpaqueData As String,  _
                    ByVal sTax8OpaqueData As String,  _
                    ByVal sTax9OpaqueData As String,  _
                    ByVal sTax10OpaqueData As String,  _
                    ByVal sTax11OpaqueData As String,  _
                    ByVal sTax12OpaqueData As String,  _
                    ByVal sTax13OpaqueData As String,  _
                    ByVal sTax14OpaqueData As String,  _
                    ByVal sTax15OpaqueData As String,  _
                    ByVal sTax16OpaqueData As String,  _
                    ByVal sTax17OpaqueData As String,  _
                    ByVal sTax18OpaqueData As String,  _
                    ByVal sTax19OpaqueData As String,  _
                    ByVal sTax20OpaqueData As String,  _
                    ByVal sTax21OpaqueData As String,  _
                    ByVal sTax22OpaqueData As String,  _
                    ByVal sTax23OpaqueData As String,  _
                    ByVal sTax24OpaqueData As String,  _
                    ByVal sTax25OpaqueData As String,  _
                    ByVal sTax26OpaqueData As String,  _
                    ByVal sTax27OpaqueData As String,  _
                    ByVal sTax28OpaqueData As String,  _
                    ByVal sTax29OpaqueData As String,  _
                    ByVal sTax30OpaqueData As String,  _
                    ByVal sTax31OpaqueData As String,  _
                    ByVal sTax32OpaqueData As String,  _
                    ByVal sTax33OpaqueData As String,  _
                    ByVal sTax34OpaqueData As String,  _
                    ByVal sTax35OpaqueData As String,  _
                    ByVal sTax36OpaqueData As String,  _
                    ByVal sTax37OpaqueData As String,  _
                    ByVal sTax38OpaqueData As String,  _
                    ByVal sTax39OpaqueData As String,  _
                    ByVal sTax40OpaqueData As String,  _
                    ByVal sTax41OpaqueData As String,  _
                    ByVal sTax42OpaqueData As String,  _
                    ByVal sTax43OpaqueData As String,  _
                    ByVal sTax44OpaqueData As String,  _
                    ByVal sTax45OpaqueData As String,  _
                    ByVal sTax46OpaqueData As String,  _
                    ByVal sTax47OpaqueData As String,  _
                    ByVal sTax48OpaqueData As String,  _
                    ByVal sTax49OpaqueData As String,  _
                    ByVal sTax50OpaqueData As String,  _
                    ByVal bShipSeparately As Boolean,  _
                    ByVal nMinYearValue As Integer,  _
                    ByVal nMaxYearValue As Integer,  _
                    ByVal bGeneratePopupPage As Boolean,  _
                    ByVal sExtendedInfoLayout As String,  _
                    ByVal sExtendedInfoText As String,  _
                    ByVal bDisplayByImage As Boolean,  _
                    ByVal bDisplayByLink As Boolean,  _
                    ByVal bDisplayByButton As Boolean,  _
                    ByVal sExtendedInfoWidth As String,  _
                    ByVal sExtendedInfoHeight As String,  _
                    ByVal sExtendedInfoPage As String,  _
                    ByVal sExtendedInfoLinkText As String,  _
                    ByVal bNoOrderLineForMainProduct As Boolean,  _
                    ByVal Date_prompt_text As String,  _
                    ByVal Other_info_prompt As String,  _
                    ByVal bAutoShip As Boolean,  _
                    ByVal nGroupID As Integer,  _
                    ByVal nProductType As Integer,  _
                    ByVal sOriginalProdRef As String,  _
                    ByVal nDuplicateIndex As Integer,  _
                    ByVal sLinkedItemID As String,  _
                    ByVal nLinkedItemType As Integer,  _
                    ByVal bLinked As Boolean,  _
                    ByVal sFragmentText As String,  _
                    ByVal bImageClickable As Boolean,  _
                    ByVal sLinkText As String,  _
                    ByVal sLayoutID As String,  _
                    ByVal sFragmentImage As String,  _
                    ByVal bExcludeFromFroogle As Boolean,  _
                    ByVal nContentCategory As Integer,  _
                    ByVal bIncludeInBestSellers As Boolean,  _
                    ByVal bIncludeInNewProducts As Boolean,  _
                    ByVal bIncludeInAlsoBought As Boolean,  _
                    ByVal bExcludeFromShippingCalc As Boolean,  _
                    ByVal bShareWithEpos As Boolean,  _
                    ByVal sBarcode As String,  _
                    ByVal bShipSupplAppliedOnce As Boolean,  _
                    ByVal bHandSupplAppliedOnce As Boolean,  _
                    ByVal dShippingSupplement As Double,  _
                    ByVal dHandlingSupplement As Double,  _
                    ByVal sAltWeight As String,  _
                    ByVal sShippingCategory As String,  _
                    ByVal nShippingQuantity As Integer,  _
                    ByVal sDDFileName As String,  _
                    ByVal Short_description As String,  _
                    ByVal Image_FileName As String,  _
                    ByVal sThumbnailImage As String,  _
                    ByVal sDetailUrlOrFile As String,  _
                    ByVal sExtendedInfoImage As String,  _
                    ByVal nCostPrice As Integer,  _
                    ByVal sFragmentTitle As String,  _
                    ByVal sCreateDate As String,  _
                    ByVal sPreviousRef As String,  _
                    ByVal sPreviousShortDescription As String,  _
                    ByVal nPreviousProductEntryFlags As Byte) As ProductRow
            Dim rowProductRow As ProductRow = CType(Me.NewRow,ProductRow)
            Dim columnValuesArray() As Object = New Object() {Magic_number, Version, Update_prog_version_no, Update_count, Last_update, IP_Address, Status, Catalog_reference, nParentSectionID, Product_sequence, Product_Reference, Full_description, Price, Can_be_ordered_online, Max_quantity_orderable, Min_quantity_orderable, TaxTreatment, sDetailLinkText, bSuppressHtml, sProductTemplate, ShippingOpaqueData, sPriceText, sButtonText, sAlternateForRef, nAttributeGroupID, bUseExternalData, bStockEnabled, nStockOnHand, nStockWarn, nStockSuspend, sVariantOfRef, bHasSubItems, nPricingModel, sReportDescription, nPrintSequence, sTax1OpaqueData, sTax2OpaqueData, sTax3OpaqueData, sTax4OpaqueData, sTax5OpaqueData, sTax6OpaqueData, sTax7OpaqueData, sTax8OpaqueData, sTax9OpaqueData, sTax10OpaqueData, sTax11OpaqueData, sTax12OpaqueData, sTax13OpaqueData, sTax14OpaqueData, sTax15OpaqueData, sTax16OpaqueData, sTax17OpaqueData, sTax18OpaqueData, sTax19OpaqueData, sTax20OpaqueData, sTax21OpaqueData, sTax22OpaqueData, sTax23OpaqueData, sTax24OpaqueData, sTax25OpaqueData, sTax26OpaqueData, sTax27OpaqueData, sTax28OpaqueData, sTax29OpaqueData, sTax30OpaqueData, sTax31OpaqueData, sTax32OpaqueData, sTax33OpaqueData, sTax34OpaqueData, sTax35OpaqueData, sTax36OpaqueData, sTax37OpaqueData, sTax38OpaqueData, sTax39OpaqueData, sTax40OpaqueData, sTax41OpaqueData, sTax42OpaqueData, sTax43OpaqueData, sTax44OpaqueData, sTax45OpaqueData, sTax46OpaqueData, sTax47OpaqueData, sTax48OpaqueData, sTax49OpaqueData, sTax50OpaqueData, bShipSeparately, nMinYearValue, nMaxYearValue, bGeneratePopupPage, sExtendedInfoLayout, sExtendedInfoText, bDisplayByImage, bDisplayByLink, bDisplayByButton, sExtendedInfoWidth, sExtendedInfoHeight, sExtendedInfoPage, sExtendedInfoLinkText, bNoOrderLineForMainProduct, Date_prompt_text, Other_info_prompt, bAutoShip, nGroupID, nProductType, sOriginalProdRef, nDuplicateIndex, sLinkedItemID, nLinkedItemType, bLinked, sFragmentText, bImageClickable, sLinkText, sLayoutID, sFragmentImage, bExcludeFromFroogle, nContentCategory, bIncludeInBestSellers, bIncludeInNewProducts, bIncludeInAlsoBought, bExcludeFromShippingCalc, bShareWithEpos, sBarcode, bShipSupplAppliedOnce, bHandSupplAppliedOnce, dShippingSupplement, dHandlingSupplement, sAltWeight, sShippingCategory, nShippingQuantity, sDDFileName, Short_description, Image_FileName, sThumbnailImage, sDetailUrlOrFile, sExtendedInfoImage, nCostPrice, sFragmentTitle, sCreateDate, sPreviousRef, sPreviousShortDescription, nPreviousProductEntryFlags}
            rowProductRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProductRow)
            Return rowProductRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByProduct_Reference(ByVal Product_Reference As String) As ProductRow
            Return CType(Me.Rows.Find(New Object() {Product_Reference}),ProductRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProductDataTable = CType(MyBase.Clone,ProductDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProductDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnMagic_number = MyBase.Columns("Magic number")
            Me.columnVersion = MyBase.Columns("Version")
            Me.columnUpdate_prog_version_no = MyBase.Columns("Update prog version no")
            Me.columnUpdate_count = MyBase.Columns("Update count")
            Me.columnLast_update = MyBase.Columns("Last update")
            Me.columnIP_Address = MyBase.Columns("IP Address")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnCatalog_reference = MyBase.Columns("Catalog reference")
            Me.columnnParentSectionID = MyBase.Columns("nParentSectionID")
            Me.columnProduct_sequence = MyBase.Columns("Product sequence")
            Me.columnProduct_Reference = MyBase.Columns("Product Reference")
            Me.columnFull_description = MyBase.Columns("Full description")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnCan_be_ordered_online = MyBase.Columns("Can be ordered online")
            Me.columnMax_quantity_orderable = MyBase.Columns("Max quantity orderable")
            Me.columnMin_quantity_orderable = MyBase.Columns("Min quantity orderable")
            Me.columnTaxTreatment = MyBase.Columns("TaxTreatment")
            Me.columnsDetailLinkText = MyBase.Columns("sDetailLinkText")
            Me.columnbSuppressHtml = MyBase.Columns("bSuppressHtml")
            Me.columnsProductTemplate = MyBase.Columns("sProductTemplate")
            Me.columnShippingOpaqueData = MyBase.Columns("ShippingOpaqueData")
            Me.columnsPriceText = MyBase.Columns("sPriceText")
            Me.columnsButtonText = MyBase.Columns("sButtonText")
            Me.columnsAlternateForRef = MyBase.Columns("sAlternateForRef")
            Me.columnnAttributeGroupID = MyBase.Columns("nAttributeGroupID")
            Me.columnbUseExternalData = MyBase.Columns("bUseExternalData")
            Me.columnbStockEnabled = MyBase.Columns("bStockEnabled")
            Me.columnnStockOnHand = MyBase.Columns("nStockOnHand")
            Me.columnnStockWarn = MyBase.Columns("nStockWarn")
            Me.columnnStockSuspend = MyBase.Columns("nStockSuspend")
            Me.columnsVariantOfRef = MyBase.Columns("sVariantOfRef")
            Me.columnbHasSubItems = MyBase.Columns("bHasSubItems")
            Me.columnnPricingModel = MyBase.Columns("nPricingModel")
            Me.columnsReportDescription = MyBase.Columns("sReportDescription")
            Me.columnnPrintSequence = MyBase.Columns("nPrintSequence")
            Me.columnsTax1OpaqueData = MyBase.Columns("sTax1OpaqueData")
            Me.columnsTax2OpaqueData = MyBase.Columns("sTax2OpaqueData")
            Me.columnsTax3OpaqueData = MyBase.Columns("sTax3OpaqueData")
            Me.columnsTax4OpaqueData = MyBase.Columns("sTax4OpaqueData")
            Me.columnsTax5OpaqueData = MyBase.Columns("sTax5OpaqueData")
            Me.columnsTax6OpaqueData = MyBase.Columns("sTax6OpaqueData")
            Me.columnsTax7OpaqueData = MyBase.Columns("sTax7OpaqueData")
            Me.columnsTax8OpaqueData = MyBase.Columns("sTax8OpaqueData")
            Me.columnsTax9OpaqueData = MyBase.Columns("sTax9OpaqueData")
            Me.columnsTax10OpaqueData = MyBase.Columns("sTax10OpaqueData")
            Me.columnsTax11OpaqueData = MyBase.Columns("sTax11OpaqueData")
            Me.columnsTax12OpaqueData = MyBase.Columns("sTax12OpaqueData")
            Me.columnsTax13OpaqueData = MyBase.Columns("sTax13OpaqueData")
            Me.columnsTax14OpaqueData = MyBase.Columns("sTax14OpaqueData")
            Me.columnsTax15OpaqueData = MyBase.Columns("sTax15OpaqueData")
            Me.columnsTax16OpaqueData = MyBase.Columns("sTax16OpaqueData")
            Me.columnsTax17OpaqueData = MyBase.Columns("sTax17OpaqueData")
            Me.columnsTax18OpaqueData = MyBase.Columns("sTax18OpaqueData")
            Me.columnsTax19OpaqueData = MyBase.Columns("sTax19OpaqueData")
            Me.columnsTax20OpaqueData = MyBase.Columns("sTax20OpaqueData")
            Me.columnsTax21OpaqueData = MyBase.Columns("sTax21OpaqueData")
            Me.columnsTax22OpaqueData = MyBase.Columns("sTax22OpaqueData")
            Me.columnsTax23OpaqueData = MyBase.Columns("sTax23OpaqueData")
            Me.columnsTax24OpaqueData = MyBase.Columns("sTax24OpaqueData")
            Me.columnsTax25OpaqueData = MyBase.Columns("sTax25OpaqueData")
            Me.columnsTax26OpaqueData = MyBase.Columns("sTax26OpaqueData")
            Me.columnsTax27OpaqueData = MyBase.Columns("sTax27OpaqueData")
            Me.columnsTax28OpaqueData = MyBase.Columns("sTax28OpaqueData")
            Me.columnsTax29OpaqueData = MyBase.Columns("sTax29OpaqueData")
            Me.columnsTax30OpaqueData = MyBase.Columns("sTax30OpaqueData")
            Me.columnsTax31OpaqueData = MyBase.Columns("sTax31OpaqueData")
            Me.columnsTax32OpaqueData = MyBase.Columns("sTax32OpaqueData")
            Me.columnsTax33OpaqueData = MyBase.Columns("sTax33OpaqueData")
            Me.columnsTax34OpaqueData = MyBase.Columns("sTax34OpaqueData")
            Me.columnsTax35OpaqueData = MyBase.Columns("sTax35OpaqueData")
            Me.columnsTax36OpaqueData = MyBase.Columns("sTax36OpaqueData")
            Me.columnsTax37OpaqueData = MyBase.Columns("sTax37OpaqueData")
            Me.columnsTax38OpaqueData = MyBase.Columns("sTax38OpaqueData")
            Me.columnsTax39OpaqueData = MyBase.Columns("sTax39OpaqueData")
            Me.columnsTax40OpaqueData = MyBase.Columns("sTax40OpaqueData")
            Me.columnsTax41OpaqueData = MyBase.Columns("sTax41OpaqueData")
            Me.columnsTax42OpaqueData = MyBase.Columns("sTax42OpaqueData")
            Me.columnsTax43OpaqueData = MyBase.Columns("sTax43OpaqueData")
            Me.columnsTax44OpaqueData = MyBase.Columns("sTax44OpaqueData")
            Me.columnsTax45OpaqueData = MyBase.Columns("sTax45OpaqueData")
            Me.columnsTax46OpaqueData = MyBase.Columns("sTax46OpaqueData")
            Me.columnsTax47OpaqueData = MyBase.Columns("sTax47OpaqueData")
            Me.columnsTax48OpaqueData = MyBase.Columns("sTax48OpaqueData")
            Me.columnsTax49OpaqueData = MyBase.Columns("sTax49OpaqueData")
            Me.columnsTax50OpaqueData = MyBase.Columns("sTax50OpaqueData")
            Me.columnbShipSeparately = MyBase.Columns("bShipSeparately")
            Me.columnnMinYearValue = MyBase.Columns("nMinYearValue")
            Me.columnnMaxYearValue = MyBase.Columns("nMaxYearValue")
            Me.columnbGeneratePopupPage = MyBase.Columns("bGeneratePopupPage")
            Me.columnsExtendedInfoLayout = MyBase.Columns("sExtendedInfoLayout")
            Me.columnsExtendedInfoText = MyBase.Columns("sExtendedInfoText")
            Me.columnbDisplayByImage = MyBase.Columns("bDisplayByImage")
            Me.columnbDisplayByLink = MyBase.Columns("bDisplayByLink")
            Me.columnbDisplayByButton = MyBase.Columns("bDisplayByButton")
            Me.columnsExtendedInfoWidth = MyBase.Columns("sExtendedInfoWidth")
            Me.columnsExtendedInfoHeight = MyBase.Columns("sExtendedInfoHeight")
            Me.columnsExtendedInfoPage = MyBase.Columns("sExtendedInfoPage")
            Me.columnsExtendedInfoLinkText = MyBase.Columns("sExtendedInfoLinkText")
            Me.columnbNoOrderLineForMainProduct = MyBase.Columns("bNoOrderLineForMainProduct")
            Me.columnDate_prompt_text = MyBase.Columns("Date prompt text")
            Me.columnOther_info_prompt = MyBase.Columns("Other info prompt")
            Me.columnbAutoShip = MyBase.Columns("bAutoShip")
            Me.columnnGroupID = MyBase.Columns("nGroupID")
            Me.columnnProductType = MyBase.Columns("nProductType")
            Me.columnsOriginalProdRef = MyBase.Columns("sOriginalProdRef")
            Me.columnnDuplicateIndex = MyBase.Columns("nDuplicateIndex")
            Me.columnsLinkedItemID = MyBase.Columns("sLinkedItemID")
            Me.columnnLinkedItemType = MyBase.Columns("nLinkedItemType")
            Me.columnbLinked = MyBase.Columns("bLinked")
            Me.columnsFragmentText = MyBase.Columns("sFragmentText")
            Me.columnbImageClickable = MyBase.Columns("bImageClickable")
            Me.columnsLinkText = MyBase.Columns("sLinkText")
            Me.columnsLayoutID = MyBase.Columns("sLayoutID")
            Me.columnsFragmentImage = MyBase.Columns("sFragmentImage")
            Me.columnbExcludeFromFroogle = MyBase.Columns("bExcludeFromFroogle")
            Me.columnnContentCategory = MyBase.Columns("nContentCategory")
            Me.columnbIncludeInBestSellers = MyBase.Columns("bIncludeInBestSellers")
            Me.columnbIncludeInNewProducts = MyBase.Columns("bIncludeInNewProducts")
            Me.columnbIncludeInAlsoBought = MyBase.Columns("bIncludeInAlsoBought")
            Me.columnbExcludeFromShippingCalc = MyBase.Columns("bExcludeFromShippingCalc")
            Me.columnbShareWithEpos = MyBase.Columns("bShareWithEpos")
            Me.columnsBarcode = MyBase.Columns("sBarcode")
            Me.columnbShipSupplAppliedOnce = MyBase.Columns("bShipSupplAppliedOnce")
            Me.columnbHandSupplAppliedOnce = MyBase.Columns("bHandSupplAppliedOnce")
            Me.columndShippingSupplement = MyBase.Columns("dShippingSupplement")
            Me.columndHandlingSupplement = MyBase.Columns("dHandlingSupplement")
            Me.columnsAltWeight = MyBase.Columns("sAltWeight")
            Me.columnsShippingCategory = MyBase.Columns("sShippingCategory")
            Me.columnnShippingQuantity = MyBase.Columns("nShippingQuantity")
            Me.columnsDDFileName = MyBase.Columns("sDDFileName")
            Me.columnShort_description = MyBase.Columns("Short description")
            Me.columnImage_FileName = MyBase.Columns("Image FileName")
            Me.columnsThumbnailImage = MyBase.Columns("sThumbnailImage")
            Me.columnsDetailUrlOrFile = MyBase.Columns("sDetailUrlOrFile")
            Me.columnsExtendedInfoImage = MyBase.Columns("sExtendedInfoImage")
            Me.columnnCostPrice = MyBase.Columns("nCostPrice")
            Me.columnsFragmentTitle = MyBase.Columns("sFragmentTitle")
            Me.columnsCreateDate = MyBase.Columns("sCreateDate")
            Me.columnsPreviousRef = MyBase.Columns("sPreviousRef")
            Me.columnsPreviousShortDescription = MyBase.Columns("sPreviousShortDescription")
            Me.columnnPreviousProductEntryFlags = MyBase.Columns("nPreviousProductEntryFlags")
        End Sub
        
    End Class
    
End Class
