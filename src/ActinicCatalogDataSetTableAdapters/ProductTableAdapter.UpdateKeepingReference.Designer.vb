Option Strict Off
Option Explicit On

Namespace ActinicCatalogDataSetTableAdapters
    
    Partial Public Class ProductTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overridable Overloads Function Update( _
                    ByVal Magic_number As System.Nullable(Of Short),  _
                    ByVal Version As System.Nullable(Of Byte),  _
                    ByVal Update_prog_version_no As String,  _
                    ByVal Update_count As System.Nullable(Of Short),  _
                    ByVal Last_update As String,  _
                    ByVal IP_Address As String,  _
                    ByVal Status As String,  _
                    ByVal Catalog_reference As String,  _
                    ByVal nParentSectionID As System.Nullable(Of Integer),  _
                    ByVal Product_sequence As System.Nullable(Of Integer),  _
                    ByVal Full_description As String,  _
                    ByVal Price As System.Nullable(Of Integer),  _
                    ByVal Can_be_ordered_online As Boolean,  _
                    ByVal Max_quantity_orderable As System.Nullable(Of Short),  _
                    ByVal Min_quantity_orderable As System.Nullable(Of Short),  _
                    ByVal TaxTreatment As System.Nullable(Of Short),  _
                    ByVal sDetailLinkText As String,  _
                    ByVal bSuppressHtml As Boolean,  _
                    ByVal sProductTemplate As String,  _
                    ByVal ShippingOpaqueData As String,  _
                    ByVal sPriceText As String,  _
                    ByVal sButtonText As String,  _
                    ByVal sAlternateForRef As String,  _
                    ByVal nAttributeGroupID As System.Nullable(Of Integer),  _
                    ByVal bUseExternalData As Boolean,  _
                    ByVal bStockEnabled As Boolean,  _
                    ByVal nStockOnHand As System.Nullable(Of Integer),  _
                    ByVal nStockWarn As System.Nullable(Of Integer),  _
                    ByVal nStockSuspend As System.Nullable(Of Integer),  _
                    ByVal sVariantOfRef As String,  _
                    ByVal bHasSubItems As Boolean,  _
                    ByVal nPricingModel As System.Nullable(Of Integer),  _
                    ByVal sReportDescription As String,  _
                    ByVal nPrintSequence As System.Nullable(Of Integer),  _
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
                    ByVal nMinYearValue As System.Nullable(Of Integer),  _
                    ByVal nMaxYearValue As System.Nullable(Of Integer),  _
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
                    ByVal nGroupID As System.Nullable(Of Integer),  _
                    ByVal nProductType As System.Nullable(Of Integer),  _
                    ByVal sOriginalProdRef As String,  _
                    ByVal nDuplicateIndex As System.Nullable(Of Integer),  _
                    ByVal sLinkedItemID As String,  _
                    ByVal nLinkedItemType As System.Nullable(Of Integer),  _
                    ByVal bLinked As Boolean,  _
                    ByVal sFragmentText As String,  _
                    ByVal bImageClickable As Boolean,  _
                    ByVal sLinkText As String,  _
                    ByVal sLayoutID As String,  _
                    ByVal sFragmentImage As String,  _
                    ByVal bExcludeFromFroogle As Boolean,  _
                    ByVal nContentCategory As System.Nullable(Of Integer),  _
                    ByVal bIncludeInBestSellers As Boolean,  _
                    ByVal bIncludeInNewProducts As Boolean,  _
                    ByVal bIncludeInAlsoBought As Boolean,  _
                    ByVal bExcludeFromShippingCalc As Boolean,  _
                    ByVal bShareWithEpos As Boolean,  _
                    ByVal sBarcode As String,  _
                    ByVal bShipSupplAppliedOnce As Boolean,  _
                    ByVal bHandSupplAppliedOnce As Boolean,  _
                    ByVal dShippingSupplement As System.Nullable(Of Decimal),  _
                    ByVal dHandlingSupplement As System.Nullable(Of Decimal),  _
                    ByVal sAltWeight As String,  _
                    ByVal sShippingCategory As String,  _
                    ByVal nShippingQuantity As System.Nullable(Of Integer),  _
                    ByVal sDDFileName As String,  _
                    ByVal Short_description As String,  _
                    ByVal Image_FileName As String,  _
                    ByVal sThumbnailImage As String,  _
                    ByVal sDetailUrlOrFile As String,  _
                    ByVal sExtendedInfoImage As String,  _
                    ByVal nCostPrice As System.Nullable(Of Integer),  _
                    ByVal sFragmentTitle As String,  _
                    ByVal sCreateDate As String,  _
                    ByVal sPreviousRef As String,  _
                    ByVal sPreviousShortDescription As String,  _
                    ByVal nPreviousProductEntryFlags As System.Nullable(Of Byte),  _
                    ByVal Original_Param142 As String,  _
                    ByVal Original_Magic_number As System.Nullable(Of Short),  _
                    ByVal Original_Param144 As String,  _
                    ByVal Original_Version As System.Nullable(Of Byte),  _
                    ByVal Original_Param146 As String,  _
                    ByVal Original_Update_prog_version_no As String,  _
                    ByVal Original_Param148 As String,  _
                    ByVal Original_Update_count As System.Nullable(Of Short),  _
                    ByVal Original_Param150 As String,  _
                    ByVal Original_Last_update As String,  _
                    ByVal Original_Param152 As String,  _
                    ByVal Original_IP_Address As String,  _
                    ByVal Original_Param154 As String,  _
                    ByVal Original_Status As String,  _
                    ByVal Original_Param156 As String,  _
                    ByVal Original_Catalog_reference As String,  _
                    ByVal Original_Param158 As String,  _
                    ByVal Original_nParentSectionID As System.Nullable(Of Integer),  _
                    ByVal Original_Param160 As String,  _
                    ByVal Original_Product_sequence As System.Nullable(Of Integer),  _
                    ByVal Original_Product_Reference As String,  _
                    ByVal Original_Param163 As String,  _
                    ByVal Original_Price As System.Nullable(Of Integer),  _
                    ByVal Original_Param165 As String,  _
                    ByVal Original_Can_be_ordered_online As Boolean,  _
                    ByVal Original_Param167 As String,  _
                    ByVal Original_Max_quantity_orderable As System.Nullable(Of Short),  _
                    ByVal Original_Param169 As String,  _
                    ByVal Original_Min_quantity_orderable As System.Nullable(Of Short),  _
                    ByVal Original_Param171 As String,  _
                    ByVal Original_TaxTreatment As System.Nullable(Of Short),  _
                    ByVal Original_Param173 As String,  _
                    ByVal Original_bSuppressHtml As Boolean,  _
                    ByVal Original_Param175 As String,  _
                    ByVal Original_ShippingOpaqueData As String,  _
                    ByVal Original_Param177 As String,  _
                    ByVal Original_sAlternateForRef As String,  _
                    ByVal Original_Param179 As String,  _
                    ByVal Original_nAttributeGroupID As System.Nullable(Of Integer),  _
                    ByVal Original_Param181 As String,  _
                    ByVal Original_bUseExternalData As Boolean,  _
                    ByVal Original_Param183 As String,  _
                    ByVal Original_bStockEnabled As Boolean,  _
                    ByVal Original_Param185 As String,  _
                    ByVal Original_nStockOnHand As System.Nullable(Of Integer),  _
                    ByVal Original_Param187 As String,  _
                    ByVal Original_nStockWarn As System.Nullable(Of Integer),  _
                    ByVal Original_Param189 As String,  _
                    ByVal Original_nStockSuspend As System.Nullable(Of Integer),  _
                    ByVal Original_Param191 As String,  _
                    ByVal Original_sVariantOfRef As String,  _
                    ByVal Original_Param193 As String,  _
                    ByVal Original_bHasSubItems As Boolean,  _
                    ByVal Original_Param195 As String,  _
                    ByVal Original_nPricingModel As System.Nullable(Of Integer),  _
                    ByVal Original_Param197 As String,  _
                    ByVal Original_nPrintSequence As System.Nullable(Of Integer),  _
                    ByVal Original_Param199 As String,  _
                    ByVal Original_bShipSeparately As Boolean,  _
                    ByVal Original_Param201 As String,  _
                    ByVal Original_nMinYearValue As System.Nullable(Of Integer),  _
                    ByVal Original_Param203 As String,  _
                    ByVal Original_nMaxYearValue As System.Nullable(Of Integer),  _
                    ByVal Original_Param205 As String,  _
                    ByVal Original_bGeneratePopupPage As Boolean,  _
                    ByVal Original_Param207 As String,  _
                    ByVal Original_bDisplayByImage As Boolean,  _
                    ByVal Original_Param209 As String,  _
                    ByVal Original_bDisplayByLink As Boolean,  _
                    ByVal Original_Param211 As String,  _
                    ByVal Original_bDisplayByButton As Boolean,  _
                    ByVal Original_Param213 As String,  _
                    ByVal Original_sExtendedInfoWidth As String,  _
                    ByVal Original_Param215 As String,  _
                    ByVal Original_sExtendedInfoHeight As String,  _
                    ByVal Original_Param217 As String,  _
                    ByVal Original_bNoOrderLineForMainProduct As Boolean,  _
                    ByVal Original_Param219 As String,  _
                    ByVal Original_bAutoShip As Boolean,  _
                    ByVal Original_Param221 As String,  _
                    ByVal Original_nGroupID As System.Nullable(Of Integer),  _
                    ByVal Original_Param223 As String,  _
                    ByVal Original_nProductType As System.Nullable(Of Integer),  _
                    ByVal Original_Param225 As String,  _
                    ByVal Original_sOriginalProdRef As String,  _
                    ByVal Original_Param227 As String,  _
                    ByVal Original_nDuplicateIndex As System.Nullable(Of Integer),  _
                    ByVal Original_Param229 As String,  _
                    ByVal Original_nLinkedItemType As System.Nullable(Of Integer),  _
                    ByVal Original_Param231 As String,  _
                    ByVal Original_bLinked As Boolean,  _
                    ByVal Original_Param233 As String,  _
                    ByVal Original_bImageClickable As Boolean,  _
                    ByVal Original_Param235 As String,  _
                    ByVal Original_bExcludeFromFroogle As Boolean,  _
                    ByVal Original_Param237 As String,  _
                    ByVal Original_nContentCategory As System.Nullable(Of Integer),  _
                    ByVal Original_Param239 As String,  _
                    ByVal Original_bIncludeInBestSellers As Boolean,  _
                    ByVal Original_Param241 As String,  _
                    ByVal Original_bIncludeInNewProducts As Boolean,  _
                    ByVal Original_Param243 As String,  _
                    ByVal Original_bIncludeInAlsoBought As Boolean,  _
                    ByVal Original_Param245 As String,  _
                    ByVal Original_bExcludeFromShippingCalc As Boolean,  _
                    ByVal Original_Param247 As String,  _
                    ByVal Original_bShareWithEpos As Boolean,  _
                    ByVal Original_Param249 As String,  _
                    ByVal Original_bShipSupplAppliedOnce As Boolean,  _
                    ByVal Original_Param251 As String,  _
                    ByVal Original_bHandSupplAppliedOnce As Boolean,  _
                    ByVal Original_Param253 As String,  _
                    ByVal Original_dShippingSupplement As System.Nullable(Of Decimal),  _
                    ByVal Original_Param255 As String,  _
                    ByVal Original_dHandlingSupplement As System.Nullable(Of Decimal),  _
                    ByVal Original_Param257 As String,  _
                    ByVal Original_sAltWeight As String,  _
                    ByVal Original_Param259 As String,  _
                    ByVal Original_sShippingCategory As String,  _
                    ByVal Original_Param261 As String,  _
                    ByVal Original_nShippingQuantity As System.Nullable(Of Integer),  _
                    ByVal Original_Param263 As String,  _
                    ByVal Original_sDDFileName As String,  _
                    ByVal Original_Param265 As String,  _
                    ByVal Original_Short_description As String,  _
                    ByVal Original_Param267 As String,  _
                    ByVal Original_Image_FileName As String,  _
                    ByVal Original_Param269 As String,  _
                    ByVal Original_sThumbnailImage As String,  _
                    ByVal Original_Param271 As String,  _
                    ByVal Original_sDetailUrlOrFile As String,  _
                    ByVal Original_Param273 As String,  _
                    ByVal Original_sExtendedInfoImage As String,  _
                    ByVal Original_Param275 As String,  _
                    ByVal Original_nCostPrice As System.Nullable(Of Integer),  _
                    ByVal Original_Param277 As String,  _
                    ByVal Original_sFragmentTitle As String,  _
                    ByVal Original_Param279 As String,  _
                    ByVal Original_sCreateDate As String,  _
                    ByVal Original_Param281 As String,  _
                    ByVal Original_sPreviousRef As String,  _
                    ByVal Original_Param283 As String,  _
                    ByVal Original_sPreviousShortDescription As String,  _
                    ByVal Original_Param285 As String,  _
                    ByVal Original_nPreviousProductEntryFlags As System.Nullable(Of Byte)) As Integer
            Return Me.Update(Magic_number, Version, Update_prog_version_no, Update_count, Last_update, IP_Address, Status, Catalog_reference, nParentSectionID, Product_sequence, Original_Product_Reference, Full_description, Price, Can_be_ordered_online, Max_quantity_orderable, Min_quantity_orderable, TaxTreatment, sDetailLinkText, bSuppressHtml, sProductTemplate, ShippingOpaqueData, sPriceText, sButtonText, sAlternateForRef, nAttributeGroupID, bUseExternalData, bStockEnabled, nStockOnHand, nStockWarn, nStockSuspend, sVariantOfRef, bHasSubItems, nPricingModel, sReportDescription, nPrintSequence, sTax1OpaqueData, sTax2OpaqueData, sTax3OpaqueData, sTax4OpaqueData, sTax5OpaqueData, sTax6OpaqueData, sTax7OpaqueData, sTax8OpaqueData, sTax9OpaqueData, sTax10OpaqueData, sTax11OpaqueData, sTax12OpaqueData, sTax13OpaqueData, sTax14OpaqueData, sTax15OpaqueData, sTax16OpaqueData, sTax17OpaqueData, sTax18OpaqueData, sTax19OpaqueData, sTax20OpaqueData, sTax21OpaqueData, sTax22OpaqueData, sTax23OpaqueData, sTax24OpaqueData, sTax25OpaqueData, sTax26OpaqueData, sTax27OpaqueData, sTax28OpaqueData, sTax29OpaqueData, sTax30OpaqueData, sTax31OpaqueData, sTax32OpaqueData, sTax33OpaqueData, sTax34OpaqueData, sTax35OpaqueData, sTax36OpaqueData, sTax37OpaqueData, sTax38OpaqueData, sTax39OpaqueData, sTax40OpaqueData, sTax41OpaqueData, sTax42OpaqueData, sTax43OpaqueData, sTax44OpaqueData, sTax45OpaqueData, sTax46OpaqueData, sTax47OpaqueData, sTax48OpaqueData, sTax49OpaqueData, sTax50OpaqueData, bShipSeparately, nMinYearValue, nMaxYearValue, bGeneratePopupPage, sExtendedInfoLayout, sExtendedInfoText, bDisplayByImage, bDisplayByLink, bDisplayByButton, sExtendedInfoWidth, sExtendedInfoHeight, sExtendedInfoPage, sExtendedInfoLinkText, bNoOrderLineForMainProduct, Date_prompt_text, Other_info_prompt, bAutoShip, nGroupID, nProductType, sOriginalProdRef, nDuplicateIndex, sLinkedItemID, nLinkedItemType, bLinked, sFragmentText, bImageClickable, sLinkText, sLayoutID, sFragmentImage, bExcludeFromFroogle, nContentCategory, bIncludeInBestSellers, bIncludeInNewProducts, bIncludeInAlsoBought, bExcludeFromShippingCalc, bShareWithEpos, sBarcode, bShipSupplAppliedOnce, bHandSupplAppliedOnce, dShippingSupplement, dHandlingSupplement, sAltWeight, sShippingCategory, nShippingQuantity, sDDFileName, Short_description, Image_FileName, sThumbnailImage, sDetailUrlOrFile, sExtendedInfoImage, nCostPrice, sFragmentTitle, sCreateDate, sPreviousRef, sPreviousShortDescription, nPreviousProductEntryFlags, Original_Param142, Original_Magic_number, Original_Param144, Original_Version, Original_Param146, Original_Update_prog_version_no, Original_Param148, Original_Update_count, Original_Param150, Original_Last_update, Original_Param152, Original_IP_Address, Original_Param154, Original_Status, Original_Param156, Original_Catalog_reference, Original_Param158, Original_nParentSectionID, Original_Param160, Original_Product_sequence, Original_Product_Reference, Original_Param163, Original_Price, Original_Param165, Original_Can_be_ordered_online, Original_Param167, Original_Max_quantity_orderable, Original_Param169, Original_Min_quantity_orderable, Original_Param171, Original_TaxTreatment, Original_Param173, Original_bSuppressHtml, Original_Param175, Original_ShippingOpaqueData, Original_Param177, Original_sAlternateForRef, Original_Param179, Original_nAttributeGroupID, Original_Param181, Original_bUseExternalData, Original_Param183, Original_bStockEnabled, Original_Param185, Original_nStockOnHand, Original_Param187, Original_nStockWarn, Original_Param189, Original_nStockSuspend, Original_Param191, Original_sVariantOfRef, Original_Param193, Original_bHasSubItems, Original_Param195, Original_nPricingModel, Original_Param197, Original_nPrintSequence, Original_Param199, Original_bShipSeparately, Original_Param201, Original_nMinYearValue, Original_Param203, Original_nMaxYearValue, Original_Param205, Original_bGeneratePopupPage, Original_Param207, Original_bDisplayByImage, Original_Param209, Original_bDisplayByLink, Original_Param211, Original_bDisplayByButton, Original_Param213, Original_sExtendedInfoWidth, Original_Param215, Original_sExtendedInfoHeight, Original_Param217, Original_bNoOrderLineForMainProduct, Original_Param219, Original_bAutoShip, Original_Param221, Original_nGroupID, Original_Param223, Original_nProductType, Original_Param225, Original_sOriginalProdRef, Original_Param227, Original_nDuplicateIndex, Original_Param229, Original_nLinkedItemType, Original_Param231, Original_bLinked, Original_Param233, Original_bImageClickable, Original_Param235, Original_bExcludeFromFroogle, Original_Param237, Original_nContentCategory, Original_Param239, Original_bIncludeInBestSellers, Original_Param241, Original_bIncludeInNewProducts, Original_Param243, Original_bIncludeInAlsoBought, Original_Param245, Original_bExcludeFromShippingCalc, Original_Param247, Original_bShareWithEpos, Original_Param249, Original_bShipSupplAppliedOnce, Original_Param251, Original_bHandSupplAppliedOnce, Original_Param253, Original_dShippingSupplement, Original_Param255, Original_dHandlingSupplement, Original_Param257, Original_sAltWeight, Original_Param259, Original_sShippingCategory, Original_Param261, Original_nShippingQuantity, Original_Param263, Original_sDDFileName, Original_Param265, Original_Short_description, Original_Param267, Original_Image_FileName, Original_Param269, Original_sThumbnailImage, Original_Param271, Original_sDetailUrlOrFile, Original_Param273, Original_sExtendedInfoImage, Original_Param275, Original_nCostPrice, Original_Param277, Original_sFragmentTitle, Original_Param279, Original_sCreateDate, Original_Param281, Original_sPreviousRef, Original_Param283, Original_sPreviousShortDescription, Original_Param285, Original_nPreviousProductEntryFlags)
        End Function
    End Class
    
End Namespace
