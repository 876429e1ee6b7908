Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnMagic_number = New Global.System.Data.DataColumn("Magic number", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMagic_number)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            Me.columnUpdate_prog_version_no = New Global.System.Data.DataColumn("Update prog version no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdate_prog_version_no)
            Me.columnUpdate_count = New Global.System.Data.DataColumn("Update count", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdate_count)
            Me.columnLast_update = New Global.System.Data.DataColumn("Last update", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLast_update)
            Me.columnIP_Address = New Global.System.Data.DataColumn("IP Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIP_Address)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnCatalog_reference = New Global.System.Data.DataColumn("Catalog reference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCatalog_reference)
            Me.columnnParentSectionID = New Global.System.Data.DataColumn("nParentSectionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnParentSectionID)
            Me.columnProduct_sequence = New Global.System.Data.DataColumn("Product sequence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_sequence)
            Me.columnProduct_Reference = New Global.System.Data.DataColumn("Product Reference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Reference)
            Me.columnFull_description = New Global.System.Data.DataColumn("Full description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFull_description)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnCan_be_ordered_online = New Global.System.Data.DataColumn("Can be ordered online", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCan_be_ordered_online)
            Me.columnMax_quantity_orderable = New Global.System.Data.DataColumn("Max quantity orderable", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMax_quantity_orderable)
            Me.columnMin_quantity_orderable = New Global.System.Data.DataColumn("Min quantity orderable", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMin_quantity_orderable)
            Me.columnTaxTreatment = New Global.System.Data.DataColumn("TaxTreatment", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxTreatment)
            Me.columnsDetailLinkText = New Global.System.Data.DataColumn("sDetailLinkText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsDetailLinkText)
            Me.columnbSuppressHtml = New Global.System.Data.DataColumn("bSuppressHtml", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbSuppressHtml)
            Me.columnsProductTemplate = New Global.System.Data.DataColumn("sProductTemplate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsProductTemplate)
            Me.columnShippingOpaqueData = New Global.System.Data.DataColumn("ShippingOpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingOpaqueData)
            Me.columnsPriceText = New Global.System.Data.DataColumn("sPriceText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPriceText)
            Me.columnsButtonText = New Global.System.Data.DataColumn("sButtonText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsButtonText)
            Me.columnsAlternateForRef = New Global.System.Data.DataColumn("sAlternateForRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsAlternateForRef)
            Me.columnnAttributeGroupID = New Global.System.Data.DataColumn("nAttributeGroupID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnAttributeGroupID)
            Me.columnbUseExternalData = New Global.System.Data.DataColumn("bUseExternalData", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbUseExternalData)
            Me.columnbStockEnabled = New Global.System.Data.DataColumn("bStockEnabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbStockEnabled)
            Me.columnnStockOnHand = New Global.System.Data.DataColumn("nStockOnHand", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnStockOnHand)
            Me.columnnStockWarn = New Global.System.Data.DataColumn("nStockWarn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnStockWarn)
            Me.columnnStockSuspend = New Global.System.Data.DataColumn("nStockSuspend", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnStockSuspend)
            Me.columnsVariantOfRef = New Global.System.Data.DataColumn("sVariantOfRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsVariantOfRef)
            Me.columnbHasSubItems = New Global.System.Data.DataColumn("bHasSubItems", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbHasSubItems)
            Me.columnnPricingModel = New Global.System.Data.DataColumn("nPricingModel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnPricingModel)
            Me.columnsReportDescription = New Global.System.Data.DataColumn("sReportDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsReportDescription)
            Me.columnnPrintSequence = New Global.System.Data.DataColumn("nPrintSequence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnPrintSequence)
            Me.columnsTax1OpaqueData = New Global.System.Data.DataColumn("sTax1OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax1OpaqueData)
            Me.columnsTax2OpaqueData = New Global.System.Data.DataColumn("sTax2OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax2OpaqueData)
            Me.columnsTax3OpaqueData = New Global.System.Data.DataColumn("sTax3OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax3OpaqueData)
            Me.columnsTax4OpaqueData = New Global.System.Data.DataColumn("sTax4OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax4OpaqueData)
            Me.columnsTax5OpaqueData = New Global.System.Data.DataColumn("sTax5OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax5OpaqueData)
            Me.columnsTax6OpaqueData = New Global.System.Data.DataColumn("sTax6OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax6OpaqueData)
            Me.columnsTax7OpaqueData = New Global.System.Data.DataColumn("sTax7OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax7OpaqueData)
            Me.columnsTax8OpaqueData = New Global.System.Data.DataColumn("sTax8OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax8OpaqueData)
            Me.columnsTax9OpaqueData = New Global.System.Data.DataColumn("sTax9OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax9OpaqueData)
            Me.columnsTax10OpaqueData = New Global.System.Data.DataColumn("sTax10OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax10OpaqueData)
            Me.columnsTax11OpaqueData = New Global.System.Data.DataColumn("sTax11OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax11OpaqueData)
            Me.columnsTax12OpaqueData = New Global.System.Data.DataColumn("sTax12OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax12OpaqueData)
            Me.columnsTax13OpaqueData = New Global.System.Data.DataColumn("sTax13OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax13OpaqueData)
            Me.columnsTax14OpaqueData = New Global.System.Data.DataColumn("sTax14OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax14OpaqueData)
            Me.columnsTax15OpaqueData = New Global.System.Data.DataColumn("sTax15OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax15OpaqueData)
            Me.columnsTax16OpaqueData = New Global.System.Data.DataColumn("sTax16OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax16OpaqueData)
            Me.columnsTax17OpaqueData = New Global.System.Data.DataColumn("sTax17OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax17OpaqueData)
            Me.columnsTax18OpaqueData = New Global.System.Data.DataColumn("sTax18OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax18OpaqueData)
            Me.columnsTax19OpaqueData = New Global.System.Data.DataColumn("sTax19OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax19OpaqueData)
            Me.columnsTax20OpaqueData = New Global.System.Data.DataColumn("sTax20OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax20OpaqueData)
            Me.columnsTax21OpaqueData = New Global.System.Data.DataColumn("sTax21OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax21OpaqueData)
            Me.columnsTax22OpaqueData = New Global.System.Data.DataColumn("sTax22OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax22OpaqueData)
            Me.columnsTax23OpaqueData = New Global.System.Data.DataColumn("sTax23OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax23OpaqueData)
            Me.columnsTax24OpaqueData = New Global.System.Data.DataColumn("sTax24OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax24OpaqueData)
            Me.columnsTax25OpaqueData = New Global.System.Data.DataColumn("sTax25OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax25OpaqueData)
            Me.columnsTax26OpaqueData = New Global.System.Data.DataColumn("sTax26OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax26OpaqueData)
            Me.columnsTax27OpaqueData = New Global.System.Data.DataColumn("sTax27OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax27OpaqueData)
            Me.columnsTax28OpaqueData = New Global.System.Data.DataColumn("sTax28OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax28OpaqueData)
            Me.columnsTax29OpaqueData = New Global.System.Data.DataColumn("sTax29OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax29OpaqueData)
            Me.columnsTax30OpaqueData = New Global.System.Data.DataColumn("sTax30OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax30OpaqueData)
            Me.columnsTax31OpaqueData = New Global.System.Data.DataColumn("sTax31OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax31OpaqueData)
            Me.columnsTax32OpaqueData = New Global.System.Data.DataColumn("sTax32OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax32OpaqueData)
            Me.columnsTax33OpaqueData = New Global.System.Data.DataColumn("sTax33OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax33OpaqueData)
            Me.columnsTax34OpaqueData = New Global.System.Data.DataColumn("sTax34OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax34OpaqueData)
            Me.columnsTax35OpaqueData = New Global.System.Data.DataColumn("sTax35OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax35OpaqueData)
            Me.columnsTax36OpaqueData = New Global.System.Data.DataColumn("sTax36OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax36OpaqueData)
            Me.columnsTax37OpaqueData = New Global.System.Data.DataColumn("sTax37OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax37OpaqueData)
            Me.columnsTax38OpaqueData = New Global.System.Data.DataColumn("sTax38OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax38OpaqueData)
            Me.columnsTax39OpaqueData = New Global.System.Data.DataColumn("sTax39OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax39OpaqueData)
            Me.columnsTax40OpaqueData = New Global.System.Data.DataColumn("sTax40OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax40OpaqueData)
            Me.columnsTax41OpaqueData = New Global.System.Data.DataColumn("sTax41OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax41OpaqueData)
            Me.columnsTax42OpaqueData = New Global.System.Data.DataColumn("sTax42OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax42OpaqueData)
            Me.columnsTax43OpaqueData = New Global.System.Data.DataColumn("sTax43OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax43OpaqueData)
            Me.columnsTax44OpaqueData = New Global.System.Data.DataColumn("sTax44OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax44OpaqueData)
            Me.columnsTax45OpaqueData = New Global.System.Data.DataColumn("sTax45OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax45OpaqueData)
            Me.columnsTax46OpaqueData = New Global.System.Data.DataColumn("sTax46OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax46OpaqueData)
            Me.columnsTax47OpaqueData = New Global.System.Data.DataColumn("sTax47OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax47OpaqueData)
            Me.columnsTax48OpaqueData = New Global.System.Data.DataColumn("sTax48OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax48OpaqueData)
            Me.columnsTax49OpaqueData = New Global.System.Data.DataColumn("sTax49OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax49OpaqueData)
            Me.columnsTax50OpaqueData = New Global.System.Data.DataColumn("sTax50OpaqueData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTax50OpaqueData)
            Me.columnbShipSeparately = New Global.System.Data.DataColumn("bShipSeparately", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbShipSeparately)
            Me.columnnMinYearValue = New Global.System.Data.DataColumn("nMinYearValue", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnMinYearValue)
            Me.columnnMaxYearValue = New Global.System.Data.DataColumn("nMaxYearValue", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnMaxYearValue)
            Me.columnbGeneratePopupPage = New Global.System.Data.DataColumn("bGeneratePopupPage", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbGeneratePopupPage)
            Me.columnsExtendedInfoLayout = New Global.System.Data.DataColumn("sExtendedInfoLayout", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoLayout)
            Me.columnsExtendedInfoText = New Global.System.Data.DataColumn("sExtendedInfoText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoText)
            Me.columnbDisplayByImage = New Global.System.Data.DataColumn("bDisplayByImage", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbDisplayByImage)
            Me.columnbDisplayByLink = New Global.System.Data.DataColumn("bDisplayByLink", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbDisplayByLink)
            Me.columnbDisplayByButton = New Global.System.Data.DataColumn("bDisplayByButton", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbDisplayByButton)
            Me.columnsExtendedInfoWidth = New Global.System.Data.DataColumn("sExtendedInfoWidth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoWidth)
            Me.columnsExtendedInfoHeight = New Global.System.Data.DataColumn("sExtendedInfoHeight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoHeight)
            Me.columnsExtendedInfoPage = New Global.System.Data.DataColumn("sExtendedInfoPage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoPage)
            Me.columnsExtendedInfoLinkText = New Global.System.Data.DataColumn("sExtendedInfoLinkText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoLinkText)
            Me.columnbNoOrderLineForMainProduct = New Global.System.Data.DataColumn("bNoOrderLineForMainProduct", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbNoOrderLineForMainProduct)
            Me.columnDate_prompt_text = New Global.System.Data.DataColumn("Date prompt text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate_prompt_text)
            Me.columnOther_info_prompt = New Global.System.Data.DataColumn("Other info prompt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOther_info_prompt)
            Me.columnbAutoShip = New Global.System.Data.DataColumn("bAutoShip", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbAutoShip)
            Me.columnnGroupID = New Global.System.Data.DataColumn("nGroupID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnGroupID)
            Me.columnnProductType = New Global.System.Data.DataColumn("nProductType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnProductType)
            Me.columnsOriginalProdRef = New Global.System.Data.DataColumn("sOriginalProdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsOriginalProdRef)
            Me.columnnDuplicateIndex = New Global.System.Data.DataColumn("nDuplicateIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnDuplicateIndex)
            Me.columnsLinkedItemID = New Global.System.Data.DataColumn("sLinkedItemID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLinkedItemID)
            Me.columnnLinkedItemType = New Global.System.Data.DataColumn("nLinkedItemType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnLinkedItemType)
            Me.columnbLinked = New Global.System.Data.DataColumn("bLinked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbLinked)
            Me.columnsFragmentText = New Global.System.Data.DataColumn("sFragmentText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsFragmentText)
            Me.columnbImageClickable = New Global.System.Data.DataColumn("bImageClickable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbImageClickable)
            Me.columnsLinkText = New Global.System.Data.DataColumn("sLinkText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLinkText)
            Me.columnsLayoutID = New Global.System.Data.DataColumn("sLayoutID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLayoutID)
            Me.columnsFragmentImage = New Global.System.Data.DataColumn("sFragmentImage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsFragmentImage)
            Me.columnbExcludeFromFroogle = New Global.System.Data.DataColumn("bExcludeFromFroogle", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbExcludeFromFroogle)
            Me.columnnContentCategory = New Global.System.Data.DataColumn("nContentCategory", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnContentCategory)
            Me.columnbIncludeInBestSellers = New Global.System.Data.DataColumn("bIncludeInBestSellers", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbIncludeInBestSellers)
            Me.columnbIncludeInNewProducts = New Global.System.Data.DataColumn("bIncludeInNewProducts", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbIncludeInNewProducts)
            Me.columnbIncludeInAlsoBought = New Global.System.Data.DataColumn("bIncludeInAlsoBought", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbIncludeInAlsoBought)
            Me.columnbExcludeFromShippingCalc = New Global.System.Data.DataColumn("bExcludeFromShippingCalc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbExcludeFromShippingCalc)
            Me.columnbShareWithEpos = New Global.System.Data.DataColumn("bShareWithEpos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbShareWithEpos)
            Me.columnsBarcode = New Global.System.Data.DataColumn("sBarcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsBarcode)
            Me.columnbShipSupplAppliedOnce = New Global.System.Data.DataColumn("bShipSupplAppliedOnce", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbShipSupplAppliedOnce)
            Me.columnbHandSupplAppliedOnce = New Global.System.Data.DataColumn("bHandSupplAppliedOnce", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbHandSupplAppliedOnce)
            Me.columndShippingSupplement = New Global.System.Data.DataColumn("dShippingSupplement", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndShippingSupplement)
            Me.columndHandlingSupplement = New Global.System.Data.DataColumn("dHandlingSupplement", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndHandlingSupplement)
            Me.columnsAltWeight = New Global.System.Data.DataColumn("sAltWeight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsAltWeight)
            Me.columnsShippingCategory = New Global.System.Data.DataColumn("sShippingCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsShippingCategory)
            Me.columnnShippingQuantity = New Global.System.Data.DataColumn("nShippingQuantity", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnShippingQuantity)
            Me.columnsDDFileName = New Global.System.Data.DataColumn("sDDFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsDDFileName)
            Me.columnShort_description = New Global.System.Data.DataColumn("Short description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShort_description)
            Me.columnImage_FileName = New Global.System.Data.DataColumn("Image FileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_FileName)
            Me.columnsThumbnailImage = New Global.System.Data.DataColumn("sThumbnailImage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsThumbnailImage)
            Me.columnsDetailUrlOrFile = New Global.System.Data.DataColumn("sDetailUrlOrFile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsDetailUrlOrFile)
            Me.columnsExtendedInfoImage = New Global.System.Data.DataColumn("sExtendedInfoImage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoImage)
            Me.columnnCostPrice = New Global.System.Data.DataColumn("nCostPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnCostPrice)
            Me.columnsFragmentTitle = New Global.System.Data.DataColumn("sFragmentTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsFragmentTitle)
            Me.columnsCreateDate = New Global.System.Data.DataColumn("sCreateDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsCreateDate)
            Me.columnsPreviousRef = New Global.System.Data.DataColumn("sPreviousRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPreviousRef)
            Me.columnsPreviousShortDescription = New Global.System.Data.DataColumn("sPreviousShortDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPreviousShortDescription)
            Me.columnnPreviousProductEntryFlags = New Global.System.Data.DataColumn("nPreviousProductEntryFlags", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnPreviousProductEntryFlags)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnProduct_Reference}, true))
            Me.columnUpdate_prog_version_no.MaxLength = 4
            Me.columnLast_update.MaxLength = 16
            Me.columnIP_Address.MaxLength = 15
            Me.columnStatus.MaxLength = 1
            Me.columnCatalog_reference.MaxLength = 4
            Me.columnProduct_Reference.AllowDBNull = false
            Me.columnProduct_Reference.Unique = true
            Me.columnProduct_Reference.MaxLength = 30
            Me.columnFull_description.MaxLength = 536870910
            Me.columnsDetailLinkText.MaxLength = 536870910
            Me.columnsProductTemplate.MaxLength = 536870910
            Me.columnShippingOpaqueData.MaxLength = 128
            Me.columnsPriceText.MaxLength = 536870910
            Me.columnsButtonText.MaxLength = 536870910
            Me.columnsAlternateForRef.MaxLength = 20
            Me.columnsVariantOfRef.MaxLength = 20
            Me.columnsReportDescription.MaxLength = 536870910
            Me.columnsTax1OpaqueData.MaxLength = 536870910
            Me.columnsTax2OpaqueData.MaxLength = 536870910
            Me.columnsTax3OpaqueData.MaxLength = 536870910
            Me.columnsTax4OpaqueData.MaxLength = 536870910
            Me.columnsTax5OpaqueData.MaxLength = 536870910
            Me.columnsTax6OpaqueData.MaxLength = 536870910
            Me.columnsTax7OpaqueData.MaxLength = 536870910
            Me.columnsTax8OpaqueData.MaxLength = 536870910
            Me.columnsTax9OpaqueData.MaxLength = 536870910
            Me.columnsTax10OpaqueData.MaxLength = 536870910
            Me.columnsTax11OpaqueData.MaxLength = 536870910
            Me.columnsTax12OpaqueData.MaxLength = 536870910
            Me.columnsTax13OpaqueData.MaxLength = 536870910
            Me.columnsTax14OpaqueData.MaxLength = 536870910
            Me.columnsTax15OpaqueData.MaxLength = 536870910
            Me.columnsTax16OpaqueData.MaxLength = 536870910
            Me.columnsTax17OpaqueData.MaxLength = 536870910
            Me.columnsTax18OpaqueData.MaxLength = 536870910
            Me.columnsTax19OpaqueData.MaxLength = 536870910
            Me.columnsTax20OpaqueData.MaxLength = 536870910
            Me.columnsTax21OpaqueData.MaxLength = 536870910
            Me.columnsTax22OpaqueData.MaxLength = 536870910
            Me.columnsTax23OpaqueData.MaxLength = 536870910
            Me.columnsTax24OpaqueData.MaxLength = 536870910
            Me.columnsTax25OpaqueData.MaxLength = 536870910
            Me.columnsTax26OpaqueData.MaxLength = 536870910
            Me.columnsTax27OpaqueData.MaxLength = 536870910
            Me.columnsTax28OpaqueData.MaxLength = 536870910
            Me.columnsTax29OpaqueData.MaxLength = 536870910
            Me.columnsTax30OpaqueData.MaxLength = 536870910
            Me.columnsTax31OpaqueData.MaxLength = 536870910
            Me.columnsTax32OpaqueData.MaxLength = 536870910
            Me.columnsTax33OpaqueData.MaxLength = 536870910
            Me.columnsTax34OpaqueData.MaxLength = 536870910
            Me.columnsTax35OpaqueData.MaxLength = 536870910
            Me.columnsTax36OpaqueData.MaxLength = 536870910
            Me.columnsTax37OpaqueData.MaxLength = 536870910
            Me.columnsTax38OpaqueData.MaxLength = 536870910
            Me.columnsTax39OpaqueData.MaxLength = 536870910
            Me.columnsTax40OpaqueData.MaxLength = 536870910
            Me.columnsTax41OpaqueData.MaxLength = 536870910
            Me.columnsTax42OpaqueData.MaxLength = 536870910
            Me.columnsTax43OpaqueData.MaxLength = 536870910
            Me.columnsTax44OpaqueData.MaxLength = 536870910
            Me.columnsTax45OpaqueData.MaxLength = 536870910
            Me.columnsTax46OpaqueData.MaxLength = 536870910
            Me.columnsTax47OpaqueData.MaxLength = 536870910
            Me.columnsTax48OpaqueData.MaxLength = 536870910
            Me.columnsTax49OpaqueData.MaxLength = 536870910
            Me.columnsTax50OpaqueData.MaxLength = 536870910
            Me.columnsExtendedInfoLayout.MaxLength = 536870910
            Me.columnsExtendedInfoText.MaxLength = 536870910
            Me.columnsExtendedInfoWidth.MaxLength = 4
            Me.columnsExtendedInfoHeight.MaxLength = 4
            Me.columnsExtendedInfoPage.MaxLength = 536870910
            Me.columnsExtendedInfoLinkText.MaxLength = 536870910
            Me.columnDate_prompt_text.MaxLength = 536870910
            Me.columnOther_info_prompt.MaxLength = 536870910
            Me.columnsOriginalProdRef.MaxLength = 20
            Me.columnsLinkedItemID.MaxLength = 536870910
            Me.columnsFragmentText.MaxLength = 536870910
            Me.columnsLinkText.MaxLength = 536870910
            Me.columnsLayoutID.MaxLength = 536870910
            Me.columnsFragmentImage.MaxLength = 536870910
            Me.columnsBarcode.MaxLength = 536870910
            Me.columnsAltWeight.MaxLength = 20
            Me.columnsShippingCategory.MaxLength = 64
            Me.columnsDDFileName.MaxLength = 255
            Me.columnShort_description.MaxLength = 255
            Me.columnImage_FileName.MaxLength = 255
            Me.columnsThumbnailImage.MaxLength = 255
            Me.columnsDetailUrlOrFile.MaxLength = 255
            Me.columnsExtendedInfoImage.MaxLength = 255
            Me.columnsFragmentTitle.MaxLength = 255
            Me.columnsCreateDate.MaxLength = 20
            Me.columnsPreviousRef.MaxLength = 30
            Me.columnsPreviousShortDescription.MaxLength = 255
        End Sub
        
    End Class
    
End Class
