-- Stands in for an empty ActinicCatalog.mdb (the shop's Access catalogue) as a SQLite schema;
-- makesite.sh loads it. Only the tables and columns the DAL (src/garvidex/Actinic/DAL) uses,
-- as a superset of every ActinicVersion setting (Catalog9, Catalog10, Catalog11, 2013, 2014).
-- Types are what the SQLite ODBC driver reports to System.Data.Odbc:
--   bit -> Boolean (Access Yes/No), integer -> Int32, text -> String, real/numeric -> Double.
-- No AUTOINCREMENT: the DAL computes max(id)+1 itself.
-- [Order] dates are text 'yyyy/MM/dd HH:mm' (the DAL compares them as text).
-- Yes/No as read back: the driver reads only 1..9 / 'T' / 'Y' as True, so the -1 that Access
-- (and the DAL's CInt(Boolean)) writes for True would read back False. The triggers at the end
-- turn any non-zero into 1 on insert where the DAL writes -1 (Product, ProductProperties).

CREATE TABLE [Catalog Section] (
 [Magic number] integer, Version integer, [Update prog version no] text, [Update count] integer,
 [Last update] text, [IP Address] text, Status text, [Catalog Reference] text,
 [Catalogue section sequence] integer, [Section text] text, sSectionDescription text,
 sDefaultProductTemplate text, nSectionID integer PRIMARY KEY, nParentSectionID integer,
 nPrintSequence integer, nPrintLevel integer, nChildSectionPlacement integer,
 nChildFirstRowColCount integer, nChildSubRowColCount integer, nImagesOnly integer,
 sMetaDescription text, sMetaKeywords text, bIncludeInSearch bit, bHideOnWebSite bit,
 bOverrideSectionLayout bit, sSectionTemplate text, bParentIsHiddenOnWebSite bit,
 sPrimaryTemplate text, bUseParentSettings bit, bSingleAddToCart bit,
 sExtendedInfoLayout text, sExtendedInfoWidth text, sExtendedInfoHeight text,
 nQuantityPlacement integer, sPageTitle text, bExcludeFromFroogle bit, nContentCategory integer,
 bIncludeToSiteMap bit, sSectionImageFile text, sPageName text,
 bDirtyForGeneration bit, bAlwaysRegeneratePage bit);

CREATE TABLE Product (
 [Magic number] integer, Version integer, [Update prog version no] text, [Update count] integer,
 [Last update] text, [IP Address] text, Status text, [Catalog reference] text,
 nParentSectionID integer, [Product sequence] integer, [Product Reference] text PRIMARY KEY,
 [Full description] text, Price integer, [Can be ordered online] bit,
 [Max quantity orderable] integer, [Min quantity orderable] integer, TaxTreatment integer,
 sDetailLinkText text, bSuppressHtml bit, sProductTemplate text, ShippingOpaqueData text,
 sPriceText text, sButtonText text, sAlternateForRef text, nAttributeGroupID integer,
 bUseExternalData bit, bStockEnabled bit, nStockOnHand integer, nStockWarn integer,
 nStockSuspend integer, sVariantOfRef text, bHasSubItems bit, nPricingModel integer,
 sReportDescription text, nPrintSequence integer, sTax1OpaqueData text, sTax2OpaqueData text,
 bShipSeparately bit, nMinYearValue integer, nMaxYearValue integer, bGeneratePopupPage bit,
 sExtendedInfoLayout text, sExtendedInfoText text, sExtendedInfoWidth text, sExtendedInfoHeight text,
 sExtendedInfoPage text, bNoOrderLineForMainProduct bit, [Date prompt text] text,
 [Other info prompt] text, bAutoShip bit, nGroupID integer, nProductType integer,
 sOriginalProdRef text, nDuplicateIndex integer, sLinkedItemID text, nLinkedItemType integer,
 bLinked bit, sFragmentText text, bImageClickable bit, sLinkText text, sLayoutID text,
 sFragmentImage text, bExcludeFromFroogle bit, nContentCategory integer,
 bIncludeInBestSellers bit, bIncludeInNewProducts bit, bIncludeInAlsoBought bit,
 bExcludeFromShippingCalc bit, bShareWithEpos bit, sBarcode text,
 bShipSupplAppliedOnce bit, bHandSupplAppliedOnce bit, dShippingSupplement integer,
 dHandlingSupplement integer, sAltWeight text, sShippingCategory text, nShippingQuantity integer,
 sDDFileName text, [Short description] text, [Image FileName] text, sThumbnailImage text,
 sDetailUrlOrFile text, sExtendedInfoImage text, nCostPrice integer, sFragmentTitle text,
 sCreateDate text, sPreviousRef text, sPreviousShortDescription text,
 nPreviousProductEntryFlags integer,
 bDisplayByImage bit, bDisplayByLink bit, bDisplayByButton bit, sExtendedInfoLinkText text,
 bGenerateSingleProductPage bit, sSingleProductPageName text, sSingleProductPageTitle text,
 sSPPMetaDescription text, sSPPMetaKeyWords text, bSPPIncludeInSiteMap bit,
 nDisplayByImage integer, nDisplayByLink integer, nDisplayByProductName integer,
 bSPPDisplayExtInfoByImage bit, bSPPDisplayExtInfoByBtn bit, bSPPDisplayExtInfoByLink bit,
 sSPPDisplayExtInfoByLinkTxt text, sProductListLinkText text);

CREATE TABLE ProductProperties (
 nPropertyID integer PRIMARY KEY, sProductRef text, nType integer, nValue1 integer, nValue2 integer,
 nSequence integer, bFlag1 bit, bFlag2 bit, nSectionID integer, sStatus text,
 nParentPropertyID integer, nValue3 integer, bFlag3 bit, bFlag4 bit, sReportDescription text,
 bFlag5 bit, bFlag6 bit, bFlag7 bit, nValue4 integer, nContentCategory integer,
 sString1 text, sString2 text, sString3 text, sString4 text, bFlag8 bit,
 bFlag9 bit, bFlag10 bit, bFlag11 bit);

CREATE TABLE UserDefinedProperties (nID integer PRIMARY KEY, nVariableID integer,
 nUseParentSetting integer, sValue text, sContentID text, nContentLevel integer, sStatus text);

CREATE TABLE Variable (nID integer PRIMARY KEY, sName text, nValueType integer,
 nValueProvider integer, nPlaceOfSetting integer);

CREATE TABLE SetupInfo (nID integer PRIMARY KEY, nGroupID integer, sName text, nType integer,
 sData text, sLargeData text, dMin real, dMax real);

CREATE TABLE AlsoBought (nID integer PRIMARY KEY, sProductRef text, sAlsoBoughtRef text,
 nOrder integer, bLocked bit);

CREATE TABLE RelatedProducts (nID integer PRIMARY KEY, sProductRef text, sRelatedProductRef text,
 nOrder integer);

CREATE TABLE Person (ContactID integer PRIMARY KEY, Name text, Salutation text, Company text,
 [Phone Number] text, [Fax Number] text, [Web site] text, [Address Country] text,
 [Email Address] text, [Address Line 1] text, [Address Line 2] text, [Address Line 3] text,
 [Address Line 4] text, Title text, [Postal Code] text, sFirstName text, sLastName text,
 sMobileNumber text);

CREATE TABLE [Order] ([Order Sequence Number] integer PRIMARY KEY, [Order Number] text,
 Status text, [Total Cost] numeric, [Order Total Cost] numeric, [Total Lines] integer,
 [Date Ordered] text, [Date Received] text, InvoiceContactID integer, DeliverContactID integer,
 nPaymentStatus integer, nInvoiceStatus integer, nTotalItemsOrdered integer,
 nTotalItemsShipped integer, nTotalItemsCancelled integer, nTotalItemsBackOrdered integer);

CREATE TABLE OrderDetail (OrderDetailID integer PRIMARY KEY, Status text,
 OrderSequenceNumber integer, ProductReference text, QuantityOrdered integer, Price numeric,
 TotalCost numeric, DateInput text, QuantityShipped text, QuantityCancelled text,
 TaxTreatment numeric, [Tax 1] numeric, [Tax 2] numeric, nSequenceNumber integer,
 sProductDescription text, nComponentParentID integer, bIsComponent bit);

-- Column order matters: the DAL inserts into these two by position (INSERT ... VALUES (?,..)).
CREATE TABLE [Additional Files] (bIncludeFlag bit, sFileName text, sComment text,
 nID integer PRIMARY KEY);
CREATE TABLE [Price Schedules] (sName text, sCurrency text, bAllowDefault bit,
 nBaseSchedule integer, nCalculationMethod integer, dCalculationFactor numeric,
 nID integer PRIMARY KEY);

-- Yes/No written as -1 (see top) becomes 1.
CREATE TRIGGER ProductYesNo AFTER INSERT ON Product BEGIN
 UPDATE Product SET [Can be ordered online] = [Can be ordered online] <> 0,
  bSuppressHtml = bSuppressHtml <> 0, bUseExternalData = bUseExternalData <> 0,
  bStockEnabled = bStockEnabled <> 0, bHasSubItems = bHasSubItems <> 0,
  bShipSeparately = bShipSeparately <> 0, bGeneratePopupPage = bGeneratePopupPage <> 0,
  bNoOrderLineForMainProduct = bNoOrderLineForMainProduct <> 0, bAutoShip = bAutoShip <> 0,
  bLinked = bLinked <> 0, bImageClickable = bImageClickable <> 0,
  bExcludeFromFroogle = bExcludeFromFroogle <> 0, bIncludeInBestSellers = bIncludeInBestSellers <> 0,
  bIncludeInNewProducts = bIncludeInNewProducts <> 0, bIncludeInAlsoBought = bIncludeInAlsoBought <> 0,
  bExcludeFromShippingCalc = bExcludeFromShippingCalc <> 0, bShareWithEpos = bShareWithEpos <> 0,
  bShipSupplAppliedOnce = bShipSupplAppliedOnce <> 0, bHandSupplAppliedOnce = bHandSupplAppliedOnce <> 0
 WHERE rowid = NEW.rowid;
END;
CREATE TRIGGER ProductPropertiesYesNo AFTER INSERT ON ProductProperties BEGIN
 UPDATE ProductProperties SET bFlag1 = bFlag1 <> 0, bFlag2 = bFlag2 <> 0, bFlag3 = bFlag3 <> 0,
  bFlag4 = bFlag4 <> 0, bFlag5 = bFlag5 <> 0, bFlag6 = bFlag6 <> 0, bFlag7 = bFlag7 <> 0,
  bFlag8 = bFlag8 <> 0, bFlag9 = bFlag9 <> 0, bFlag10 = bFlag10 <> 0, bFlag11 = bFlag11 <> 0
 WHERE rowid = NEW.rowid;
END;

-- Setup rows the upsell form looks up by name (sData goes through CBool/CDbl/CInt: "1", not
-- "True", since CDbl("True") throws). nGroupID has no NULL check in the DAL, so none is NULL.
INSERT INTO SetupInfo (nID, nGroupID, sName, nType, sData, sLargeData, dMin, dMax) VALUES
 (215, 0, 'bAlsoBoughtEnabled', 0, '1', '', 0, 0),
 (216, 0, 'nAlsoBoughtNumOfProds', 0, '10', '', 0, 0),
 (225, 0, 'bRelProdEnabled', 0, '1', '', 0, 0),
 (226, 0, 'nRelProdNumOfCartProds', 0, '10', '', 0, 0);
