Option Strict Off
Option Explicit On

Namespace ActinicCatalogDataSetTableAdapters
    
    Partial Public Class ProductTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=""C:\Users\Public\Documents\Actinic v" & _
                "9\Sites\Gallevia Development\ActinicCatalog.mdb"""
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [Magic number], Version, [Update prog version no], [Update count], [Last u"& _
                "pdate], [IP Address], Status, [Catalog reference], nParentSectionID, [Product s"& _
                "equence], [Product Reference], [Full description], Price, [Can be ordered onlin"& _
                "e], [Max quantity orderable], [Min quantity orderable], TaxTreatment, sDetailLin"& _
                "kText, bSuppressHtml, sProductTemplate, ShippingOpaqueData, sPriceText, sButtonT"& _
                "ext, sAlternateForRef, nAttributeGroupID, bUseExternalData, bStockEnabled, nStoc"& _
                "kOnHand, nStockWarn, nStockSuspend, sVariantOfRef, bHasSubItems, nPricingModel,"& _
                " sReportDescription, nPrintSequence, sTax1OpaqueData, sTax2OpaqueData, sTax3Opaq"& _
                "ueData, sTax4OpaqueData, sTax5OpaqueData, sTax6OpaqueData, sTax7OpaqueData, sTax"& _
                "8OpaqueData, sTax9OpaqueData, sTax10OpaqueData, sTax11OpaqueData, sTax12OpaqueDa"& _
                "ta, sTax13OpaqueData, sTax14OpaqueData, sTax15OpaqueData, sTax16OpaqueData, sTax1"& _
                "7OpaqueData, sTax18OpaqueData, sTax19OpaqueData, sTax20OpaqueData, sTax21OpaqueD"& _
                "ata, sTax22OpaqueData, sTax23OpaqueData, sTax24OpaqueData, sTax25OpaqueData, sTa"& _
                "x26OpaqueData, sTax27OpaqueData, sTax28OpaqueData, sTax29OpaqueData, sTax30Opaqu"& _
                "eData, sTax31OpaqueData, sTax32OpaqueData, sTax33OpaqueData, sTax34OpaqueData, s"& _
                "Tax35OpaqueData, sTax36OpaqueData, sTax37OpaqueData, sTax38OpaqueData, sTax39Opa"& _
                "queData, sTax40OpaqueData, sTax41OpaqueData, sTax42OpaqueData, sTax43OpaqueData,"& _
                " sTax44OpaqueData, sTax45OpaqueData, sTax46OpaqueData, sTax47OpaqueData, sTax48Op"& _
                "aqueData, sTax49OpaqueData, sTax50OpaqueData, bShipSeparately, nMinYearValue, nM"& _
                "axYearValue, bGeneratePopupPage, sExtendedInfoLayout, sExtendedInfoText, bDispla"& _
                "yByImage, bDisplayByLink, bDisplayByButton, sExtendedInfoWidth, sExtendedInfoHei"& _
                "ght, sExtendedInfoPage, sExtendedInfoLinkText, bNoOrderLineForMainProduct, [Date"& _
                " prompt text], [Other info prompt], bAutoShip, nGroupID, nProductType, sOriginal"& _
                "ProdRef, nDuplicateIndex, sLinkedItemID, nLinkedItemType, bLinked, sFragmentText"& _
                ", bImageClickable, sLinkText, sLayoutID, sFragmentImage, bExcludeFromFroogle, nCo"& _
                "ntentCategory, bIncludeInBestSellers, bIncludeInNewProducts, bIncludeInAlsoBough"& _
                "t, bExcludeFromShippingCalc, bShareWithEpos, sBarcode, bShipSupplAppliedOnce, bH"& _
                "andSupplAppliedOnce, dShippingSupplement, dHandlingSupplement, sAltWeight, sShip"& _
                "pingCategory, nShippingQuantity, sDDFileName, [Short description], [Image FileNa"& _
                "me], sThumbnailImage, sDetailUrlOrFile, sExtendedInfoImage, nCostPrice, sFragment"& _
                "Title, sCreateDate, sPreviousRef, sPreviousShortDescription, nPreviousProductEnt"& _
                "ryFlags FROM Product"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As ActinicCatalogDataSet.ProductDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Overloads Function GetData() As ActinicCatalogDataSet.ProductDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ActinicCatalogDataSet.ProductDataTable = New ActinicCatalogDataSet.ProductDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataTable As ActinicCatalogDataSet.ProductDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataSet As ActinicCatalogDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Product")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
