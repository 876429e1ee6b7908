Namespace ActinicCatalogDataSetTableAdapters
    
    Partial Public Class ProductTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overridable Overloads Function Insert(ByVal Magic_number As Global.System.Nullable(Of Short), ByVal Version As Global.System.Nullable(Of Byte), ByVal Update_prog_version_no As String, ByVal Update_count As Global.System.Nullable(Of Short), ByVal Last_update As String, ByVal IP_Address As String, ByVal Status As String, ByVal Catalog_reference As String, ByVal nParentSectionID As Global.System.Nullable(Of Integer), ByVal Product_sequence As Global.System.Nullable(Of Integer), ByVal Product_Reference As String, ByVal Full_description As String, ByVal Price As Global.System.Nullable(Of Integer), ByVal Can_be_ordered_online As Boolean, ByVal Max_quantity_orderable As Global.System.Nullable(Of Short), ByVal Min_quantity_orderable As Global.System.Nullable(Of Short), ByVal TaxTreatment As Global.System.Nullable(Of Short), ByVal sDetailLinkText As String, ByVal bSuppressHtml As Boolean, ByVal sProductTemplate As String, ByVal ShippingOpaqueData As String, ByVal sPriceText As String, ByVal sButtonText As String, ByVal sAlternateForRef As String, ByVal nAttributeGroupID As Global.System.Nullable(Of Integer), ByVal bUseExternalData As Boolean, ByVal bStockEnabled As Boolean, ByVal nStockOnHand As Global.System.Nullable(Of Integer), ByVal nStockWarn As Global.System.Nullable(Of Integer), ByVal nStockSuspend As Global.System.Nullable(Of Integer), ByVal sVariantOfRef As String, ByVal bHasSubItems As Boolean, ByVal nPricingModel As Global.System.Nullable(Of Integer), ByVal sReportDescription As String, ByVal nPrintSequence As Global.System.Nullable(Of Integer), ByVal sTax1OpaqueData As String, ByVal sTax2OpaqueData As String, ByVal sTax3OpaqueData As String, ByVal sTax4OpaqueData As String, ByVal sTax5OpaqueData As String, ByVal sTax6OpaqueData As String, ByVal sTax7OpaqueData As String, ByVal sTax8OpaqueData As String, ByVal sTax9OpaqueData As String, ByVal sTax10OpaqueData As String, ByVal sTax11OpaqueData As String, ByVal sTax12OpaqueData As String, ByVal sTax13OpaqueData As String, ByVal sTax14OpaqueData As String, ByVal sTax15OpaqueData As String, ByVal sTax16OpaqueData As String, ByVal sTax17OpaqueData As String, ByVal sTax18OpaqueData As String, ByVal sTax19OpaqueData As String, ByVal sTax20OpaqueData As String, ByVal sTax21OpaqueData As String, ByVal sTax22OpaqueData As String, ByVal sTax23OpaqueData As String, ByVal sTax24OpaqueData As String, ByVal sTax25OpaqueData As String, ByVal sTax26OpaqueData As String, ByVal sTax27OpaqueData As String, ByVal sTax28OpaqueData As String, ByVal sTax29OpaqueData As String, ByVal sTax30OpaqueData As String, ByVal sTax31OpaqueData As String, ByVal sTax32OpaqueData As String, ByVal sTax33OpaqueData As String, ByVal sTax34OpaqueData As String, ByVal sTax35OpaqueData As String, ByVal sTax36OpaqueData As String, ByVal sTax37OpaqueData As String, ByVal sTax38OpaqueData As String, ByVal sTax39OpaqueData As String, ByVal sTax40OpaqueData As String, ByVal sTax41OpaqueData As String, ByVal sTax42OpaqueData As String, ByVal sTax43OpaqueData As String, ByVal sTax44OpaqueData As String, ByVal sTax45OpaqueData As String, ByVal sTax46OpaqueData As String, ByVal sTax47OpaqueData As String, ByVal sTax48OpaqueData As String, ByVal sTax49OpaqueData As String, ByVal sTax50OpaqueData As String, ByVal bShipSeparately As Boolean, ByVal nMinYearValue As Global.System.Nullable(Of Integer), ByVal nMaxYearValue As Global.System.Nullable(Of Integer), ByVal bGeneratePopupPage As Boolean, ByVal sExtendedInfoLayout As String, ByVal sExtendedInfoText As String, ByVal bDisplayByImage As Boolean, ByVal bDisplayByLink As Boolean, ByVal bDisplayByButton As Boolean, ByVal sExtendedInfoWidth As String, ByVal sExtendedInfoHeight As String, ByVal sExtendedInfoPage As String, ByVal sExtendedInfoLinkText As String, ByVal bNoOrderLineForMainProduct As Boolean, ByVal Date_prompt_text As String, ByVal Other_info_prompt As String, ByVal bAutoShip As Boolean, ByVal nGroupID As Global.System.Nullable(Of Integer), ByVal nProductType As Global.System.Nullable(Of Integer), ByVal sOriginalProdRef As String, ByVal nDuplicateIndex As Global.System.Nullable(Of Integer), ByVal sLinkedItemID As String, ByVal nLinkedItemType As Global.System.Nullable(Of Integer), ByVal bLinked As Boolean, ByVal sFragmentText As String, ByVal bImageClickable As Boolean, ByVal sLinkText As String, ByVal sLayoutID As String, ByVal sFragmentImage As String, ByVal bExcludeFromFroogle As Boolean, ByVal nContentCategory As Global.System.Nullable(Of Integer), ByVal bIncludeInBestSellers As Boolean, ByVal bIncludeInNewProducts As Boolean, ByVal bIncludeInAlsoBought As Boolean, ByVal bExcludeFromShippingCalc As Boolean, ByVal bShareWithEpos As Boolean, ByVal sBarcode As String, ByVal bShipSupplAppliedOnce As Boolean, ByVal bHandSupplAppliedOnce As Boolean, ByVal dShippingSupplement As Global.System.Nullable(Of Double), ByVal dHandlingSupplement As Global.System.Nullable(Of Double), ByVal sAltWeight As String, ByVal sShippingCategory As String, ByVal nShippingQuantity As Global.System.Nullable(Of Integer), ByVal sDDFileName As String, ByVal Short_description As String, ByVal Image_FileName As String, ByVal sThumbnailImage As String, ByVal sDetailUrlOrFile As String, ByVal sExtendedInfoImage As String, ByVal nCostPrice As Global.System.Nullable(Of Integer), ByVal sFragmentTitle As String, ByVal sCreateDate As String, ByVal sPreviousRef As String, ByVal sPreviousShortDescription As String, ByVal nPreviousProductEntryFlags As Global.System.Nullable(Of Byte)) As Integer
            If (Magic_number.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Magic_number.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Version.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Version.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Update_prog_version_no Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Update_prog_version_no,String)
            End If
            If (Update_count.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Update_count.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Last_update Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Last_update,String)
            End If
            If (IP_Address Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(IP_Address,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Status,String)
            End If
            If (Catalog_reference Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Catalog_reference,String)
            End If
            If (nParentSectionID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(nParentSectionID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Product_sequence.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Product_sequence.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Product_Reference Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Product_Reference")
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Product_Reference,String)
            End If
            If (Full_description Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Full_description,String)
            End If
            If (Price.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Price.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(Can_be_ordered_online,Boolean)
            If (Max_quantity_orderable.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Max_quantity_orderable.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Min_quantity_orderable.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Min_quantity_orderable.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (TaxTreatment.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(TaxTreatment.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (sDetailLinkText Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(sDetailLinkText,String)
            End If
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(bSuppressHtml,Boolean)
            If (sProductTemplate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(sProductTemplate,String)
            End If
            If (ShippingOpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ShippingOpaqueData,String)
            End If
            If (sPriceText Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(sPriceText,String)
            End If
            If (sButtonText Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(sButtonText,String)
            End If
            If (sAlternateForRef Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(sAlternateForRef,String)
            End If
            If (nAttributeGroupID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(nAttributeGroupID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(bUseExternalData,Boolean)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(bStockEnabled,Boolean)
            If (nStockOnHand.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(nStockOnHand.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (nStockWarn.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(nStockWarn.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (nStockSuspend.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(nStockSuspend.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (sVariantOfRef Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(sVariantOfRef,String)
            End If
            Me.Adapter.InsertCommand.Parameters(31).Value = CType(bHasSubItems,Boolean)
            If (nPricingModel.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(nPricingModel.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (sReportDescription Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(sReportDescription,String)
            End If
            If (nPrintSequence.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(nPrintSequence.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (sTax1OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(sTax1OpaqueData,String)
            End If
            If (sTax2OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(sTax2OpaqueData,String)
            End If
            If (sTax3OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(sTax3OpaqueData,String)
            End If
            If (sTax4OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(sTax4OpaqueData,String)
            End If
            If (sTax5OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(sTax5OpaqueData,String)
            End If
            If (sTax6OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(sTax6OpaqueData,String)
            End If
            If (sTax7OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(sTax7OpaqueData,String)
            End If
            If (sTax8OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(sTax8OpaqueData,String)
            End If
            If (sTax9OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(sTax9OpaqueData,String)
            End If
            If (sTax10OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(sTax10OpaqueData,String)
            End If
            If (sTax11OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(sTax11OpaqueData,String)
            End If
            If (sTax12OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(sTax12OpaqueData,String)
            End If
            If (sTax13OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(sTax13OpaqueData,String)
            End If
            If (sTax14OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(sTax14OpaqueData,String)
            End If
            If (sTax15OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(sTax15OpaqueData,String)
            End If
            If (sTax16OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(sTax16OpaqueData,String)
            End If
            If (sTax17OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(sTax17OpaqueData,String)
            End If
            If (sTax18OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(sTax18OpaqueData,String)
            End If
            If (sTax19OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(sTax19OpaqueData,String)
            End If
            If (sTax20OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(sTax20OpaqueData,String)
            End If
            If (sTax21OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(sTax21OpaqueData,String)
            End If
            If (sTax22OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(sTax22OpaqueData,String)
            End If
            If (sTax23OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(sTax23OpaqueData,String)
            End If
            If (sTax24OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(sTax24OpaqueData,String)
            End If
            If (sTax25OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(sTax25OpaqueData,String)
            End If
            If (sTax26OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(sTax26OpaqueData,String)
            End If
            If (sTax27OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(sTax27OpaqueData,String)
            End If
            If (sTax28OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(sTax28OpaqueData,String)
            End If
            If (sTax29OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(sTax29OpaqueData,String)
            End If
            If (sTax30OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(sTax30OpaqueData,String)
            End If
            If (sTax31OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(sTax31OpaqueData,String)
            End If
            If (sTax32OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(sTax32OpaqueData,String)
            End If
            If (sTax33OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(sTax33OpaqueData,String)
            End If
            If (sTax34OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(sTax34OpaqueData,String)
            End If
            If (sTax35OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(sTax35OpaqueData,String)
            End If
            If (sTax36OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(sTax36OpaqueData,String)
            End If
            If (sTax37OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(sTax37OpaqueData,String)
            End If
            If (sTax38OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(sTax38OpaqueData,String)
            End If
            If (sTax39OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(sTax39OpaqueData,String)
            End If
            If (sTax40OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(sTax40OpaqueData,String)
            End If
            If (sTax41OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(sTax41OpaqueData,String)
            End If
            If (sTax42OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(sTax42OpaqueData,String)
            End If
            If (sTax43OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(sTax43OpaqueData,String)
            End If
            If (sTax44OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(sTax44OpaqueData,String)
            End If
            If (sTax45OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(sTax45OpaqueData,String)
            End If
            If (sTax46OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(sTax46OpaqueData,String)
            End If
            If (sTax47OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(sTax47OpaqueData,String)
            End If
            If (sTax48OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(sTax48OpaqueData,String)
            End If
            If (sTax49OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(sTax49OpaqueData,String)
            End If
            If (sTax50OpaqueData Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(sTax50OpaqueData,String)
            End If
            Me.Adapter.InsertCommand.Parameters(85).Value = CType(bShipSeparately,Boolean)
            If (nMinYearValue.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(nMinYearValue.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (nMaxYearValue.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(nMaxYearValue.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(88).Value = CType(bGeneratePopupPage,Boolean)
            If (sExtendedInfoLayout Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(sExtendedInfoLayout,String)
            End If
            If (sExtendedInfoText Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(sExtendedInfoText,String)
            End If
            Me.Adapter.InsertCommand.Parameters(91).Value = CType(bDisplayByImage,Boolean)
            Me.Adapter.InsertCommand.Parameters(92).Value = CType(bDisplayByLink,Boolean)
            Me.Adapter.InsertCommand.Parameters(93).Value = CType(bDisplayByButton,Boolean)
            If (sExtendedInfoWidth Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(sExtendedInfoWidth,String)
            End If
            If (sExtendedInfoHeight Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(sExtendedInfoHeight,String)
            End If
            If (sExtendedInfoPage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(sExtendedInfoPage,String)
            End If
            If (sExtendedInfoLinkText Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(sExtendedInfoLinkText,String)
            End If
            Me.Adapter.InsertCommand.Parameters(98).Value = CType(bNoOrderLineForMainProduct,Boolean)
            If (Date_prompt_text Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(Date_prompt_text,String)
            End If
            If (Other_info_prompt Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(Other_info_prompt,String)
            End If
            Me.Adapter.InsertCommand.Parameters(101).Value = CType(bAutoShip,Boolean)
            If (nGroupID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(nGroupID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (nProductType.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(nProductType.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (sOriginalProdRef Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(sOriginalProdRef,String)
            End If
            If (nDuplicateIndex.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(nDuplicateIndex.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (sLinkedItemID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(sLinkedItemID,String)
            End If
            If (nLinkedItemType.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(nLinkedItemType.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(108).Value = CType(bLinked,Boolean)
            If (sFragmentText Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(sFragmentText,String)
            End If
            Me.Adapter.InsertCommand.Parameters(110).Value = CType(bImageClickable,Boolean)
            If (sLinkText Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(sLinkText,String)
            End If
            If (sLayoutID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(sLayoutID,String)
            End If
            If (sFragmentImage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(sFragmentImage,String)
            End If
            Me.Adapter.InsertCommand.Parameters(114).Value = CType(bExcludeFromFroogle,Boolean)
            If (nContentCategory.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(nContentCategory.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(116).Value = CType(bIncludeInBestSellers,Boolean)
            Me.Adapter.InsertCommand.Parameters(117).Value = CType(bIncludeInNewProducts,Boolean)
            Me.Adapter.InsertCommand.Parameters(118).Value = CType(bIncludeInAlsoBought,Boolean)
            Me.Adapter.InsertCommand.Parameters(119).Value = CType(bExcludeFromShippingCalc,Boolean)
            Me.Adapter.InsertCommand.Parameters(120).Value = CType(bShareWithEpos,Boolean)
            If (sBarcode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(sBarcode,String)
            End If
            Me.Adapter.InsertCommand.Parameters(122).Value = CType(bShipSupplAppliedOnce,Boolean)
            Me.Adapter.InsertCommand.Parameters(123).Value = CType(bHandSupplAppliedOnce,Boolean)
            If (dShippingSupplement.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(dShippingSupplement.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (dHandlingSupplement.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(dHandlingSupplement.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (sAltWeight Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(sAltWeight,String)
            End If
            If (sShippingCategory Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(sShippingCategory,String)
            End If
            If (nShippingQuantity.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(nShippingQuantity.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (sDDFileName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(sDDFileName,String)
            End If
            If (Short_description Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(Short_description,String)
            End If
            If (Image_FileName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(Image_FileName,String)
            End If
            If (sThumbnailImage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(sThumbnailImage,String)
            End If
            If (sDetailUrlOrFile Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(133).Value = CType(sDetailUrlOrFile,String)
            End If
            If (sExtendedInfoImage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(sExtendedInfoImage,String)
            End If
            If (nCostPrice.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(nCostPrice.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (sFragmentTitle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(sFragmentTitle,String)
            End If
            If (sCreateDate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(137).Value = CType(sCreateDate,String)
            End If
            If (sPreviousRef Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(sPreviousRef,String)
            End If
            If (sPreviousShortDescription Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(139).Value = CType(sPreviousShortDescription,String)
            End If
            If (nPreviousProductEntryFlags.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(140).Value = CType(nPreviousProductEntryFlags.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
