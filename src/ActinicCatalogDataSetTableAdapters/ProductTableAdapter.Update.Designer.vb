Option Strict Off
Option Explicit On

Namespace ActinicCatalogDataSetTableAdapters
    
    Partial Public Class ProductTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Magic_number As Global.System.Nullable(Of Short),  _
                    ByVal Version As Global.System.Nullable(Of Byte),  _
                    ByVal Update_prog_version_no As String,  _
                    ByVal Update_count As Global.System.Nullable(Of Short),  _
                    ByVal Last_update As String,  _
                    ByVal IP_Address As String,  _
                    ByVal Status As String,  _
                    ByVal Catalog_reference As String,  _
                    ByVal nParentSectionID As Global.System.Nullable(Of Integer),  _
                    ByVal Product_sequence As Global.System.Nullable(Of Integer),  _
                    ByVal Product_Reference As String,  _
                    ByVal Full_description As String,  _
                    ByVal Price As Global.System.Nullable(Of Integer),  _
                    ByVal Can_be_ordered_online As Boolean,  _
                    ByVal Max_quantity_orderable As Global.System.Nullable(Of Short),  _
                    ByVal Min_quantity_orderable As Global.System.Nullable(Of Short),  _
                    ByVal TaxTreatment As Global.System.Nullable(Of Short),  _
                    ByVal sDetailLinkText As String,  _
                    ByVal bSuppressHtml As Boolean,  _
                    ByVal sProductTemplate As String,  _
                    ByVal ShippingOpaqueData As String,  _
                    ByVal sPriceText As String,  _
                    ByVal sButtonText As String,  _
                    ByVal sAlternateForRef As String,  _
                    ByVal nAttributeGroupID As Global.System.Nullable(Of Integer),  _
                    ByVal bUseExternalData As Boolean,  _
                    ByVal bStockEnabled As Boolean,  _
                    ByVal nStockOnHand As Global.System.Nullable(Of Integer),  _
                    ByVal nStockWarn As Global.System.Nullable(Of Integer),  _
                    ByVal nStockSuspend As Global.System.Nullable(Of Integer),  _
                    ByVal sVariantOfRef As String,  _
                    ByVal bHasSubItems As Boolean,  _
                    ByVal nPricingModel As Global.System.Nullable(Of Integer),  _
                    ByVal sReportDescription As String,  _
                    ByVal nPrintSequence As Global.System.Nullable(Of Integer),  _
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
                    ByVal nMinYearValue As Global.System.Nullable(Of Integer),  _
                    ByVal nMaxYearValue As Global.System.Nullable(Of Integer),  _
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
                    ByVal nGroupID As Global.System.Nullable(Of Integer),  _
                    ByVal nProductType As Global.System.Nullable(Of Integer),  _
                    ByVal sOriginalProdRef As String,  _
                    ByVal nDuplicateIndex As Global.System.Nullable(Of Integer),  _
                    ByVal sLinkedItemID As String,  _
                    ByVal nLinkedItemType As Global.System.Nullable(Of Integer),  _
                    ByVal bLinked As Boolean,  _
                    ByVal sFragmentText As String,  _
                    ByVal bImageClickable As Boolean,  _
                    ByVal sLinkText As String,  _
                    ByVal sLayoutID As String,  _
                    ByVal sFragmentImage As String,  _
                    ByVal bExcludeFromFroogle As Boolean,  _
                    ByVal nContentCategory As Global.System.Nullable(Of Integer),  _
                    ByVal bIncludeInBestSellers As Boolean,  _
                    ByVal bIncludeInNewProducts As Boolean,  _
                    ByVal bIncludeInAlsoBought As Boolean,  _
                    ByVal bExcludeFromShippingCalc As Boolean,  _
                    ByVal bShareWithEpos As Boolean,  _
                    ByVal sBarcode As String,  _
                    ByVal bShipSupplAppliedOnce As Boolean,  _
                    ByVal bHandSupplAppliedOnce As Boolean,  _
                    ByVal dShippingSupplement As Global.System.Nullable(Of Decimal),  _
                    ByVal dHandlingSupplement As Global.System.Nullable(Of Decimal),  _
                    ByVal sAltWeight As String,  _
                    ByVal sShippingCategory As String,  _
                    ByVal nShippingQuantity As Global.System.Nullable(Of Integer),  _
                    ByVal sDDFileName As String,  _
                    ByVal Short_description As String,  _
                    ByVal Image_FileName As String,  _
                    ByVal sThumbnailImage As String,  _
                    ByVal sDetailUrlOrFile As String,  _
                    ByVal sExtendedInfoImage As String,  _
                    ByVal nCostPrice As Global.System.Nullable(Of Integer),  _
                    ByVal sFragmentTitle As String,  _
                    ByVal sCreateDate As String,  _
                    ByVal sPreviousRef As String,  _
                    ByVal sPreviousShortDescription As String,  _
                    ByVal nPreviousProductEntryFlags As Global.System.Nullable(Of Byte),  _
                    ByVal Original_Param142 As String,  _
                    ByVal Original_Magic_number As Global.System.Nullable(Of Short),  _
                    ByVal Original_Param144 As String,  _
                    ByVal Original_Version As Global.System.Nullable(Of Byte),  _
                    ByVal Original_Param146 As String,  _
                    ByVal Original_Update_prog_version_no As String,  _
                    ByVal Original_Param148 As String,  _
                    ByVal Original_Update_count As Global.System.Nullable(Of Short),  _
                    ByVal Original_Param150 As String,  _
                    ByVal Original_Last_update As String,  _
                    ByVal Original_Param152 As String,  _
                    ByVal Original_IP_Address As String,  _
                    ByVal Original_Param154 As String,  _
                    ByVal Original_Status As String,  _
                    ByVal Original_Param156 As String,  _
                    ByVal Original_Catalog_reference As String,  _
                    ByVal Original_Param158 As String,  _
                    ByVal Original_nParentSectionID As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param160 As String,  _
                    ByVal Original_Product_sequence As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Product_Reference As String,  _
                    ByVal Original_Param163 As String,  _
                    ByVal Original_Price As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param165 As String,  _
                    ByVal Original_Can_be_ordered_online As Boolean,  _
                    ByVal Original_Param167 As String,  _
                    ByVal Original_Max_quantity_orderable As Global.System.Nullable(Of Short),  _
                    ByVal Original_Param169 As String,  _
                    ByVal Original_Min_quantity_orderable As Global.System.Nullable(Of Short),  _
                    ByVal Original_Param171 As String,  _
                    ByVal Original_TaxTreatment As Global.System.Nullable(Of Short),  _
                    ByVal Original_Param173 As String,  _
                    ByVal Original_bSuppressHtml As Boolean,  _
                    ByVal Original_Param175 As String,  _
                    ByVal Original_ShippingOpaqueData As String,  _
                    ByVal Original_Param177 As String,  _
                    ByVal Original_sAlternateForRef As String,  _
                    ByVal Original_Param179 As String,  _
                    ByVal Original_nAttributeGroupID As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param181 As String,  _
                    ByVal Original_bUseExternalData As Boolean,  _
                    ByVal Original_Param183 As String,  _
                    ByVal Original_bStockEnabled As Boolean,  _
                    ByVal Original_Param185 As String,  _
                    ByVal Original_nStockOnHand As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param187 As String,  _
                    ByVal Original_nStockWarn As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param189 As String,  _
                    ByVal Original_nStockSuspend As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param191 As String,  _
                    ByVal Original_sVariantOfRef As String,  _
                    ByVal Original_Param193 As String,  _
                    ByVal Original_bHasSubItems As Boolean,  _
                    ByVal Original_Param195 As String,  _
                    ByVal Original_nPricingModel As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param197 As String,  _
                    ByVal Original_nPrintSequence As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param199 As String,  _
                    ByVal Original_bShipSeparately As Boolean,  _
                    ByVal Original_Param201 As String,  _
                    ByVal Original_nMinYearValue As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param203 As String,  _
                    ByVal Original_nMaxYearValue As Global.System.Nullable(Of Integer),  _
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
                    ByVal Original_nGroupID As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param223 As String,  _
                    ByVal Original_nProductType As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param225 As String,  _
                    ByVal Original_sOriginalProdRef As String,  _
                    ByVal Original_Param227 As String,  _
                    ByVal Original_nDuplicateIndex As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param229 As String,  _
                    ByVal Original_nLinkedItemType As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param231 As String,  _
                    ByVal Original_bLinked As Boolean,  _
                    ByVal Original_Param233 As String,  _
                    ByVal Original_bImageClickable As Boolean,  _
                    ByVal Original_Param235 As String,  _
                    ByVal Original_bExcludeFromFroogle As Boolean,  _
                    ByVal Original_Param237 As String,  _
                    ByVal Original_nContentCategory As Global.System.Nullable(Of Integer),  _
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
                    ByVal Original_dShippingSupplement As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Param255 As String,  _
                    ByVal Original_dHandlingSupplement As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Param257 As String,  _
                    ByVal Original_sAltWeight As String,  _
                    ByVal Original_Param259 As String,  _
                    ByVal Original_sShippingCategory As String,  _
                    ByVal Original_Param261 As String,  _
                    ByVal Original_nShippingQuantity As Global.System.Nullable(Of Integer),  _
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
                    ByVal Original_nCostPrice As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Param277 As String,  _
                    ByVal Original_sFragmentTitle As String,  _
                    ByVal Original_Param279 As String,  _
                    ByVal Original_sCreateDate As String,  _
                    ByVal Original_Param281 As String,  _
                    ByVal Original_sPreviousRef As String,  _
                    ByVal Original_Param283 As String,  _
                    ByVal Original_sPreviousShortDescription As String,  _
                    ByVal Original_Param285 As String,  _
                    ByVal Original_nPreviousProductEntryFlags As Global.System.Nullable(Of Byte)) As Integer
            If (Magic_number.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Magic_number.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Version.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Version.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Update_prog_version_no Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Update_prog_version_no,String)
            End If
            If (Update_count.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Update_count.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Last_update Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Last_update,String)
            End If
            If (IP_Address Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(IP_Address,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Status,String)
            End If
            If (Catalog_reference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Catalog_reference,String)
            End If
            If (nParentSectionID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(nParentSectionID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Product_sequence.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Product_sequence.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Product_Reference Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Product_Reference")
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Product_Reference,String)
            End If
            If (Full_description Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Full_description,String)
            End If
            If (Price.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Price.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Can_be_ordered_online,Boolean)
            If (Max_quantity_orderable.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Max_quantity_orderable.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Min_quantity_orderable.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Min_quantity_orderable.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (TaxTreatment.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(TaxTreatment.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (sDetailLinkText Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(sDetailLinkText,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(bSuppressHtml,Boolean)
            If (sProductTemplate Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(sProductTemplate,String)
            End If
            If (ShippingOpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(ShippingOpaqueData,String)
            End If
            If (sPriceText Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(sPriceText,String)
            End If
            If (sButtonText Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(sButtonText,String)
            End If
            If (sAlternateForRef Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(sAlternateForRef,String)
            End If
            If (nAttributeGroupID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(nAttributeGroupID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(bUseExternalData,Boolean)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(bStockEnabled,Boolean)
            If (nStockOnHand.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(nStockOnHand.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (nStockWarn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(nStockWarn.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (nStockSuspend.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(nStockSuspend.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (sVariantOfRef Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(sVariantOfRef,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(bHasSubItems,Boolean)
            If (nPricingModel.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(nPricingModel.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (sReportDescription Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(sReportDescription,String)
            End If
            If (nPrintSequence.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(nPrintSequence.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (sTax1OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(sTax1OpaqueData,String)
            End If
            If (sTax2OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(sTax2OpaqueData,String)
            End If
            If (sTax3OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(sTax3OpaqueData,String)
            End If
            If (sTax4OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(sTax4OpaqueData,String)
            End If
            If (sTax5OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(sTax5OpaqueData,String)
            End If
            If (sTax6OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(sTax6OpaqueData,String)
            End If
            If (sTax7OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(sTax7OpaqueData,String)
            End If
            If (sTax8OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(sTax8OpaqueData,String)
            End If
            If (sTax9OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(sTax9OpaqueData,String)
            End If
            If (sTax10OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(sTax10OpaqueData,String)
            End If
            If (sTax11OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(sTax11OpaqueData,String)
            End If
            If (sTax12OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(sTax12OpaqueData,String)
            End If
            If (sTax13OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(sTax13OpaqueData,String)
            End If
            If (sTax14OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(sTax14OpaqueData,String)
            End If
            If (sTax15OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(sTax15OpaqueData,String)
            End If
            If (sTax16OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(sTax16OpaqueData,String)
            End If
            If (sTax17OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(sTax17OpaqueData,String)
            End If
            If (sTax18OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(sTax18OpaqueData,String)
            End If
            If (sTax19OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(sTax19OpaqueData,String)
            End If
            If (sTax20OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(sTax20OpaqueData,String)
            End If
            If (sTax21OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(sTax21OpaqueData,String)
            End If
            If (sTax22OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(sTax22OpaqueData,String)
            End If
            If (sTax23OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(sTax23OpaqueData,String)
            End If
            If (sTax24OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(sTax24OpaqueData,String)
            End If
            If (sTax25OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(sTax25OpaqueData,String)
            End If
            If (sTax26OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(sTax26OpaqueData,String)
            End If
            If (sTax27OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(sTax27OpaqueData,String)
            End If
            If (sTax28OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(sTax28OpaqueData,String)
            End If
            If (sTax29OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(sTax29OpaqueData,String)
            End If
            If (sTax30OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(sTax30OpaqueData,String)
            End If
            If (sTax31OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(sTax31OpaqueData,String)
            End If
            If (sTax32OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(sTax32OpaqueData,String)
            End If
            If (sTax33OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(sTax33OpaqueData,String)
            End If
            If (sTax34OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(sTax34OpaqueData,String)
            End If
            If (sTax35OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(sTax35OpaqueData,String)
            End If
            If (sTax36OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(sTax36OpaqueData,String)
            End If
            If (sTax37OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(sTax37OpaqueData,String)
            End If
            If (sTax38OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(sTax38OpaqueData,String)
            End If
            If (sTax39OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(sTax39OpaqueData,String)
            End If
            If (sTax40OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(sTax40OpaqueData,String)
            End If
            If (sTax41OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(sTax41OpaqueData,String)
            End If
            If (sTax42OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(sTax42OpaqueData,String)
            End If
            If (sTax43OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(sTax43OpaqueData,String)
            End If
            If (sTax44OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(sTax44OpaqueData,String)
            End If
            If (sTax45OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(sTax45OpaqueData,String)
            End If
            If (sTax46OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(sTax46OpaqueData,String)
            End If
            If (sTax47OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(sTax47OpaqueData,String)
            End If
            If (sTax48OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(sTax48OpaqueData,String)
            End If
            If (sTax49OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(sTax49OpaqueData,String)
            End If
            If (sTax50OpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(sTax50OpaqueData,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(85).Value = CType(bShipSeparately,Boolean)
            If (nMinYearValue.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(nMinYearValue.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (nMaxYearValue.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(nMaxYearValue.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(88).Value = CType(bGeneratePopupPage,Boolean)
            If (sExtendedInfoLayout Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(sExtendedInfoLayout,String)
            End If
            If (sExtendedInfoText Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(sExtendedInfoText,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(91).Value = CType(bDisplayByImage,Boolean)
            Me.Adapter.UpdateCommand.Parameters(92).Value = CType(bDisplayByLink,Boolean)
            Me.Adapter.UpdateCommand.Parameters(93).Value = CType(bDisplayByButton,Boolean)
            If (sExtendedInfoWidth Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(sExtendedInfoWidth,String)
            End If
            If (sExtendedInfoHeight Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(sExtendedInfoHeight,String)
            End If
            If (sExtendedInfoPage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(sExtendedInfoPage,String)
            End If
            If (sExtendedInfoLinkText Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(sExtendedInfoLinkText,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(98).Value = CType(bNoOrderLineForMainProduct,Boolean)
            If (Date_prompt_text Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Date_prompt_text,String)
            End If
            If (Other_info_prompt Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Other_info_prompt,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(101).Value = CType(bAutoShip,Boolean)
            If (nGroupID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(nGroupID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (nProductType.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(nProductType.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (sOriginalProdRef Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(sOriginalProdRef,String)
            End If
            If (nDuplicateIndex.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(nDuplicateIndex.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (sLinkedItemID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(sLinkedItemID,String)
            End If
            If (nLinkedItemType.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(nLinkedItemType.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(108).Value = CType(bLinked,Boolean)
            If (sFragmentText Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(sFragmentText,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(110).Value = CType(bImageClickable,Boolean)
            If (sLinkText Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(sLinkText,String)
            End If
            If (sLayoutID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(sLayoutID,String)
            End If
            If (sFragmentImage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(sFragmentImage,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(114).Value = CType(bExcludeFromFroogle,Boolean)
            If (nContentCategory.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(nContentCategory.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(116).Value = CType(bIncludeInBestSellers,Boolean)
            Me.Adapter.UpdateCommand.Parameters(117).Value = CType(bIncludeInNewProducts,Boolean)
            Me.Adapter.UpdateCommand.Parameters(118).Value = CType(bIncludeInAlsoBought,Boolean)
            Me.Adapter.UpdateCommand.Parameters(119).Value = CType(bExcludeFromShippingCalc,Boolean)
            Me.Adapter.UpdateCommand.Parameters(120).Value = CType(bShareWithEpos,Boolean)
            If (sBarcode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(sBarcode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(122).Value = CType(bShipSupplAppliedOnce,Boolean)
            Me.Adapter.UpdateCommand.Parameters(123).Value = CType(bHandSupplAppliedOnce,Boolean)
            If (dShippingSupplement.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(dShippingSupplement.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (dHandlingSupplement.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(dHandlingSupplement.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (sAltWeight Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(sAltWeight,String)
            End If
            If (sShippingCategory Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(sShippingCategory,String)
            End If
            If (nShippingQuantity.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(nShippingQuantity.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (sDDFileName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(sDDFileName,String)
            End If
            If (Short_description Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Short_description,String)
            End If
            If (Image_FileName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(Image_FileName,String)
            End If
            If (sThumbnailImage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(sThumbnailImage,String)
            End If
            If (sDetailUrlOrFile Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(sDetailUrlOrFile,String)
            End If
            If (sExtendedInfoImage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(sExtendedInfoImage,String)
            End If
            If (nCostPrice.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(nCostPrice.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (sFragmentTitle Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(sFragmentTitle,String)
            End If
            If (sCreateDate Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(sCreateDate,String)
            End If
            If (sPreviousRef Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(sPreviousRef,String)
            End If
            If (sPreviousShortDescription Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(sPreviousShortDescription,String)
            End If
            If (nPreviousProductEntryFlags.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(nPreviousProductEntryFlags.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_Param142 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param142")
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(Original_Param142,String)
            End If
            If (Original_Magic_number.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_Magic_number.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_Param144 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param144")
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(Original_Param144,String)
            End If
            If (Original_Version.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_Version.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_Param146 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param146")
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(Original_Param146,String)
            End If
            If (Original_Update_prog_version_no Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_Update_prog_version_no,String)
            End If
            If (Original_Param148 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param148")
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(Original_Param148,String)
            End If
            If (Original_Update_count.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_Update_count.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_Param150 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param150")
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(Original_Param150,String)
            End If
            If (Original_Last_update Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_Last_update,String)
            End If
            If (Original_Param152 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param152")
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(Original_Param152,String)
            End If
            If (Original_IP_Address Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_IP_Address,String)
            End If
            If (Original_Param154 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param154")
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(Original_Param154,String)
            End If
            If (Original_Status Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_Status,String)
            End If
            If (Original_Param156 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param156")
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(Original_Param156,String)
            End If
            If (Original_Catalog_reference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_Catalog_reference,String)
            End If
            If (Original_Param158 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param158")
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(Original_Param158,String)
            End If
            If (Original_nParentSectionID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_nParentSectionID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_Param160 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param160")
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(Original_Param160,String)
            End If
            If (Original_Product_sequence.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_Product_sequence.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_Product_Reference Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Product_Reference")
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(Original_Product_Reference,String)
            End If
            If (Original_Param163 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param163")
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_Param163,String)
            End If
            If (Original_Price.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(Original_Price.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            End If
            If (Original_Param165 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param165")
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_Param165,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(165).Value = CType(Original_Can_be_ordered_online,Boolean)
            If (Original_Param167 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param167")
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_Param167,String)
            End If
            If (Original_Max_quantity_orderable.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(Original_Max_quantity_orderable.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (Original_Param169 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param169")
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_Param169,String)
            End If
            If (Original_Min_quantity_orderable.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(Original_Min_quantity_orderable.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            End If
            If (Original_Param171 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param171")
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_Param171,String)
            End If
            If (Original_TaxTreatment.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(Original_TaxTreatment.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            End If
            If (Original_Param173 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param173")
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_Param173,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Original_bSuppressHtml,Boolean)
            If (Original_Param175 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param175")
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_Param175,String)
            End If
            If (Original_ShippingOpaqueData Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(Original_ShippingOpaqueData,String)
            End If
            If (Original_Param177 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param177")
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_Param177,String)
            End If
            If (Original_sAlternateForRef Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(Original_sAlternateForRef,String)
            End If
            If (Original_Param179 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param179")
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_Param179,String)
            End If
            If (Original_nAttributeGroupID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Original_nAttributeGroupID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (Original_Param181 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param181")
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_Param181,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(181).Value = CType(Original_bUseExternalData,Boolean)
            If (Original_Param183 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param183")
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_Param183,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(183).Value = CType(Original_bStockEnabled,Boolean)
            If (Original_Param185 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param185")
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_Param185,String)
            End If
            If (Original_nStockOnHand.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_nStockOnHand.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (Original_Param187 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param187")
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_Param187,String)
            End If
            If (Original_nStockWarn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_nStockWarn.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (Original_Param189 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param189")
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_Param189,String)
            End If
            If (Original_nStockSuspend.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_nStockSuspend.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            End If
            If (Original_Param191 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param191")
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_Param191,String)
            End If
            If (Original_sVariantOfRef Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_sVariantOfRef,String)
            End If
            If (Original_Param193 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param193")
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_Param193,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_bHasSubItems,Boolean)
            If (Original_Param195 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param195")
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_Param195,String)
            End If
            If (Original_nPricingModel.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_nPricingModel.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            End If
            If (Original_Param197 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param197")
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_Param197,String)
            End If
            If (Original_nPrintSequence.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_nPrintSequence.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (Original_Param199 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param199")
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_Param199,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_bShipSeparately,Boolean)
            If (Original_Param201 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param201")
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_Param201,String)
            End If
            If (Original_nMinYearValue.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_nMinYearValue.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (Original_Param203 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param203")
            Else
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_Param203,String)
            End If
            If (Original_nMaxYearValue.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_nMaxYearValue.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (Original_Param205 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param205")
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_Param205,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_bGeneratePopupPage,Boolean)
            If (Original_Param207 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param207")
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_Param207,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_bDisplayByImage,Boolean)
            If (Original_Param209 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param209")
            Else
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_Param209,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_bDisplayByLink,Boolean)
            If (Original_Param211 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param211")
            Else
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_Param211,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_bDisplayByButton,Boolean)
            If (Original_Param213 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param213")
            Else
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_Param213,String)
            End If
            If (Original_sExtendedInfoWidth Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_sExtendedInfoWidth,String)
            End If
            If (Original_Param215 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param215")
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_Param215,String)
            End If
            If (Original_sExtendedInfoHeight Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_sExtendedInfoHeight,String)
            End If
            If (Original_Param217 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param217")
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(Original_Param217,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_bNoOrderLineForMainProduct,Boolean)
            If (Original_Param219 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param219")
            Else
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(Original_Param219,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_bAutoShip,Boolean)
            If (Original_Param221 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param221")
            Else
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(Original_Param221,String)
            End If
            If (Original_nGroupID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_nGroupID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(221).Value = Global.System.DBNull.Value
            End If
            If (Original_Param223 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param223")
            Else
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(Original_Param223,String)
            End If
            If (Original_nProductType.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_nProductType.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(223).Value = Global.System.DBNull.Value
            End If
            If (Original_Param225 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param225")
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(Original_Param225,String)
            End If
            If (Original_sOriginalProdRef Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_sOriginalProdRef,String)
            End If
            If (Original_Param227 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param227")
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(Original_Param227,String)
            End If
            If (Original_nDuplicateIndex.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_nDuplicateIndex.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            End If
            If (Original_Param229 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param229")
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(Original_Param229,String)
            End If
            If (Original_nLinkedItemType.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_nLinkedItemType.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (Original_Param231 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param231")
            Else
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(Original_Param231,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Original_bLinked,Boolean)
            If (Original_Param233 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param233")
            Else
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(Original_Param233,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(233).Value = CType(Original_bImageClickable,Boolean)
            If (Original_Param235 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param235")
            Else
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(Original_Param235,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(235).Value = CType(Original_bExcludeFromFroogle,Boolean)
            If (Original_Param237 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param237")
            Else
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(Original_Param237,String)
            End If
            If (Original_nContentCategory.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(Original_nContentCategory.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(237).Value = Global.System.DBNull.Value
            End If
            If (Original_Param239 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param239")
            Else
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(Original_Param239,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Original_bIncludeInBestSellers,Boolean)
            If (Original_Param241 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param241")
            Else
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(Original_Param241,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(241).Value = CType(Original_bIncludeInNewProducts,Boolean)
            If (Original_Param243 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param243")
            Else
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(Original_Param243,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(243).Value = CType(Original_bIncludeInAlsoBought,Boolean)
            If (Original_Param245 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param245")
            Else
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(Original_Param245,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(245).Value = CType(Original_bExcludeFromShippingCalc,Boolean)
            If (Original_Param247 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param247")
            Else
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(Original_Param247,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(247).Value = CType(Original_bShareWithEpos,Boolean)
            If (Original_Param249 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param249")
            Else
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(Original_Param249,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(249).Value = CType(Original_bShipSupplAppliedOnce,Boolean)
            If (Original_Param251 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param251")
            Else
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(Original_Param251,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(251).Value = CType(Original_bHandSupplAppliedOnce,Boolean)
            If (Original_Param253 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param253")
            Else
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(Original_Param253,String)
            End If
            If (Original_dShippingSupplement.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(Original_dShippingSupplement.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(253).Value = Global.System.DBNull.Value
            End If
            If (Original_Param255 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param255")
            Else
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(Original_Param255,String)
            End If
            If (Original_dHandlingSupplement.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(Original_dHandlingSupplement.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(255).Value = Global.System.DBNull.Value
            End If
            If (Original_Param257 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param257")
            Else
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(Original_Param257,String)
            End If
            If (Original_sAltWeight Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(257).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(Original_sAltWeight,String)
            End If
            If (Original_Param259 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param259")
            Else
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(Original_Param259,String)
            End If
            If (Original_sShippingCategory Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(259).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(Original_sShippingCategory,String)
            End If
            If (Original_Param261 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param261")
            Else
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(Original_Param261,String)
            End If
            If (Original_nShippingQuantity.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(Original_nShippingQuantity.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(261).Value = Global.System.DBNull.Value
            End If
            If (Original_Param263 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param263")
            Else
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(Original_Param263,String)
            End If
            If (Original_sDDFileName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(263).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(Original_sDDFileName,String)
            End If
            If (Original_Param265 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param265")
            Else
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(Original_Param265,String)
            End If
            If (Original_Short_description Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(265).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(Original_Short_description,String)
            End If
            If (Original_Param267 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param267")
            Else
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(Original_Param267,String)
            End If
            If (Original_Image_FileName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(267).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(Original_Image_FileName,String)
            End If
            If (Original_Param269 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param269")
            Else
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(Original_Param269,String)
            End If
            If (Original_sThumbnailImage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(269).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(Original_sThumbnailImage,String)
            End If
            If (Original_Param271 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param271")
            Else
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(Original_Param271,String)
            End If
            If (Original_sDetailUrlOrFile Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(271).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(Original_sDetailUrlOrFile,String)
            End If
            If (Original_Param273 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param273")
            Else
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(Original_Param273,String)
            End If
            If (Original_sExtendedInfoImage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(273).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(Original_sExtendedInfoImage,String)
            End If
            If (Original_Param275 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param275")
            Else
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(Original_Param275,String)
            End If
            If (Original_nCostPrice.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(Original_nCostPrice.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(275).Value = Global.System.DBNull.Value
            End If
            If (Original_Param277 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param277")
            Else
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(Original_Param277,String)
            End If
            If (Original_sFragmentTitle Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(277).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(Original_sFragmentTitle,String)
            End If
            If (Original_Param279 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param279")
            Else
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(Original_Param279,String)
            End If
            If (Original_sCreateDate Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(279).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(Original_sCreateDate,String)
            End If
            If (Original_Param281 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param281")
            Else
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(Original_Param281,String)
            End If
            If (Original_sPreviousRef Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(281).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(Original_sPreviousRef,String)
            End If
            If (Original_Param283 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param283")
            Else
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(Original_Param283,String)
            End If
            If (Original_sPreviousShortDescription Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(283).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(Original_sPreviousShortDescription,String)
            End If
            If (Original_Param285 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Param285")
            Else
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(Original_Param285,String)
            End If
            If (Original_nPreviousProductEntryFlags.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(Original_nPreviousProductEntryFlags.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(285).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
