' Holds one catalogue product or fragment record as a plain in-memory object, with one private
' backing field per public property and no persistence or validation of its own. The constructor
' gives every field a starting value, so a new instance is a complete default record, flagged as
' changed and unchecked in the tree view. PriceInPounds is the only derived value; it is
' recomputed on every read from the stored integer Price. CompareTo sorts instances by
' ProductSequence, with the highest sequence first. SetTreeviewCheck and TreeViewChecked share one
' field, so either one can be used to set the check state through IActinicContentTree.
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BOL

    ''' <summary>
    ''' BusObj.Product stores information about products and fragments
    ''' </summary>
    Public Class Product
        Implements IComparable(Of Product), IActinicContentTree

#Region "Inherited from Actinic"

#Region "product database fields"

        ''' <summary>
        ''' Backing field for MagicNumber; the constructor sets it to 7 and no member of this class
        ''' reads it, so any meaning it carries is up to the code that stores or loads records.
        ''' </summary>
        Private _magicNumber As Integer
        Public Property MagicNumber() As Integer
            Get
                Return _magicNumber
            End Get
            Set(ByVal Value As Integer)
                _magicNumber = Value
            End Set
        End Property

        ''' <summary>
        ''' Backing field for Version; it starts at 0, and nothing here changes it when other
        ''' properties are set, so a caller that tracks revisions must update it explicitly.
        ''' </summary>
        Private _version As Integer
        Public Property Version() As Integer
            Get
                Return _version
            End Get
            Set(ByVal Value As Integer)
                _version = Value
            End Set
        End Property

        Private _progVersionNumber As String
        Public Property ProgVersionNumber() As String
            Get
                Return _progVersionNumber
            End Get
            Set(ByVal Value As String)
                _progVersionNumber = Value
            End Set
        End Property

        ''' <summary>
        ''' Backing field for UpdateCount; it starts at 0 and is never incremented by any setter, so
        ''' it counts only what callers record.
        ''' </summary>
        Private _updateCount As Integer
        Public Property UpdateCount() As Integer
            Get
                Return _updateCount
            End Get
            Set(ByVal Value As Integer)
                _updateCount = Value
            End Set
        End Property

        ''' <summary>
        ''' LastUpdate is stored as text, not as a DateTime, so comparing or sorting two values
        ''' compares strings, and the format depends on the culture that was active when the value
        ''' was written.
        ''' </summary>
        Private _lastUpdate As String
        Public Property LastUpdate() As String
            Get
                Return _lastUpdate
            End Get
            Set(ByVal Value As String)
                _lastUpdate = Value
            End Set
        End Property

        ''' <summary>
        ''' Backing field for IpAddress; the constructor sets it to an empty string, and the class
        ''' never fills it.
        ''' </summary>
        Private _ipAddress As String
        Public Property IpAddress() As String
            Get
                Return _ipAddress
            End Get
            Set(ByVal Value As String)
                _ipAddress = Value
            End Set
        End Property

        Private _status As String
        Public Property Status() As String
            Get
                Return _status
            End Get
            Set(ByVal Value As String)
                _status = Value
            End Set
        End Property

        Private _catalogReference As String
        Public Property CatalogReference() As String
            Get
                Return _catalogReference
            End Get
            Set(ByVal Value As String)
                _catalogReference = Value
            End Set
        End Property

        ''' <summary>
        ''' Parent section identifier; the constructor sets it to 0, and this class does not check
        ''' that the identifier refers to anything.
        ''' </summary>
        Private _nParentSectionID As Integer
        Public Property nParentSectionID() As Integer
            Get
                Return _nParentSectionID
            End Get
            Set(ByVal Value As Integer)
                _nParentSectionID = Value
            End Set
        End Property

        Private _productSequence As Integer
        ''' <summary>
        ''' ProductSequence is the only value CompareTo reads, so changing it after a list has been
        ''' sorted leaves that list out of order until it is sorted again.
        ''' </summary>
        Public Property ProductSequence() As Integer
            Get
                Return _productSequence
            End Get
            Set(ByVal Value As Integer)
                _productSequence = Value
            End Set
        End Property

        ''' <summary>
        ''' ProductReference is a String, yet the constructor assigns the integer -1, which Visual
        ''' Basic converts to the text "-1"; code testing for an unset reference sees "-1", not an
        ''' empty string.
        ''' </summary>
        Private _productReference As String
        Public Property ProductReference() As String
            Get
                Return _productReference
            End Get
            Set(ByVal Value As String)
                _productReference = Value
            End Set
        End Property

        Private _fullDescription As String
        Public Property FullDescription() As String
            Get
                Return _fullDescription
            End Get
            Set(ByVal Value As String)
                _fullDescription = Value
            End Set
        End Property

        ''' <summary>
        ''' Price holds whole pence as an Integer, so fractions of a penny cannot be stored, and
        ''' PriceInPounds is derived from this field on every read.
        ''' </summary>
        Private _price As Integer
        Public Property Price() As Integer
            Get
                Return _price
            End Get
            Set(ByVal Value As Integer)
                _price = Value
            End Set
        End Property

        ''' <summary>
        ''' Gets the price in pounds. Use Price to get or set price in pence.
        ''' </summary>
        Public ReadOnly Property PriceInPounds() As Decimal
            Get
                ' The value is divided by 100.0 as a Double, formatted as currency text with two
                ' decimals in the current culture, and then parsed back with CDec, which drops the
                ' symbol again; for example, a Price of 1999 gives 19.99 and then 19.99D. Both the
                ' formatting and the parsing use the thread's current culture.
                Return CDec(FormatCurrency(_price / 100.0, 2))
            End Get
        End Property

        Private _canBeOrdered As Boolean
        Public Property CanBeOrdered() As Boolean
            Get
                Return _canBeOrdered
            End Get
            Set(ByVal Value As Boolean)
                _canBeOrdered = Value
            End Set
        End Property

        ''' <summary>
        ''' Upper order limit; the constructor sets it to 0. Nothing in this class relates it to
        ''' MinQuantityOrderable, so any meaning of 0 and any min-versus-max check belong to the
        ''' callers.
        ''' </summary>
        Private _maxQuantityOrderable As Integer
        Public Property MaxQuantityOrderable() As Integer
            Get
                Return _maxQuantityOrderable
            End Get
            Set(ByVal Value As Integer)
                _maxQuantityOrderable = Value
            End Set
        End Property

        ''' <summary>
        ''' Lower order limit; it starts at 1. The setter accepts any Integer, including values
        ''' above MaxQuantityOrderable or below zero.
        ''' </summary>
        Private _minQuantityOrderable As Integer
        Public Property MinQuantityOrderable() As Integer
            Get
                Return _minQuantityOrderable
            End Get
            Set(ByVal Value As Integer)
                _minQuantityOrderable = Value
            End Set
        End Property

        ''' <summary>
        ''' Tax treatment is an integer code with a default of 2; the class only stores it and never
        ''' interprets it.
        ''' </summary>
        Private _taxTreatment As Integer
        Public Property TaxTreatment() As Integer
            Get
                Return _taxTreatment
            End Get
            Set(ByVal Value As Integer)
                _taxTreatment = Value
            End Set
        End Property

        Private _sDetailLinkText As String
        Public Property sDetailLinkText() As String
            Get
                Return _sDetailLinkText
            End Get
            Set(ByVal Value As String)
                _sDetailLinkText = Value
            End Set
        End Property

        ''' <summary>
        ''' Plain flag with a default of False; no member of this class reads it, so it has no
        ''' effect on the text properties stored here.
        ''' </summary>
        Private _bSuppressHTML As Boolean
        Public Property bSuppressHTML() As Boolean
            Get
                Return _bSuppressHTML
            End Get
            Set(ByVal Value As Boolean)
                _bSuppressHTML = Value
            End Set
        End Property

        Private _sProductTemplate As String
        Public Property sProductTemplate() As String
            Get
                Return _sProductTemplate
            End Get
            Set(ByVal Value As String)
                _sProductTemplate = Value
            End Set
        End Property

        ''' <summary>
        ''' Shipping data is kept as an opaque string and is never parsed or validated here, so it
        ''' is passed on unchanged to whatever reads it.
        ''' </summary>
        Private _shippingOpaqueData As String
        Public Property ShippingOpaqueData() As String
            Get
                Return _shippingOpaqueData
            End Get
            Set(ByVal Value As String)
                _shippingOpaqueData = Value
            End Set
        End Property

        Private _sPriceText As String
        Public Property sPriceText() As String
            Get
                Return _sPriceText
            End Get
            Set(ByVal Value As String)
                _sPriceText = Value
            End Set
        End Property

        Private _sButtonText As String
        Public Property sButtonText() As String
            Get
                Return _sButtonText
            End Get
            Set(ByVal Value As String)
                _sButtonText = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike most text fields, this one defaults to a single space rather than an empty
        ''' string, so an emptiness test such as String.IsNullOrEmpty returns False for a new
        ''' product.
        ''' </summary>
        Private _sAlternateForRef As String
        Public Property sAlternateForRef() As String
            Get
                Return _sAlternateForRef
            End Get
            Set(ByVal Value As String)
                _sAlternateForRef = Value
            End Set
        End Property

        Private _nAttributeGroupID As Integer
        Public Property nAttributeGroupID() As Integer
            Get
                Return _nAttributeGroupID
            End Get
            Set(ByVal Value As Integer)
                _nAttributeGroupID = Value
            End Set
        End Property

        Private _bUseExternalData As Boolean
        Public Property bUseExternalData() As Boolean
            Get
                Return _bUseExternalData
            End Get
            Set(ByVal Value As Boolean)
                _bUseExternalData = Value
            End Set
        End Property

        ''' <summary>
        ''' Stock tracking is on by default, while nStockOnHand starts at -1. No member ties the
        ''' stock values to CanBeOrdered.
        ''' </summary>
        Private _bStockEnabled As Boolean
        Public Property bStockEnabled() As Boolean
            Get
                Return _bStockEnabled
            End Get
            Set(ByVal Value As Boolean)
                _bStockEnabled = Value
            End Set
        End Property

        ''' <summary>
        ''' Stock level as an Integer with a default of -1; this class never changes it when orders
        ''' happen, so it holds only what a caller last assigned.
        ''' </summary>
        Private _nStockOnHand As Integer
        Public Property nStockOnHand() As Integer
            Get
                Return _nStockOnHand
            End Get
            Set(ByVal Value As Integer)
                _nStockOnHand = Value
            End Set
        End Property

        ''' <summary>
        ''' Stock warning threshold with a default of 0; it is not compared with nStockOnHand
        ''' anywhere in this class.
        ''' </summary>
        Private _nStockWarn As Integer
        Public Property nStockWarn() As Integer
            Get
                Return _nStockWarn
            End Get
            Set(ByVal Value As Integer)
                _nStockWarn = Value
            End Set
        End Property

        ''' <summary>
        ''' Stock suspend threshold with a default of 0; like the warning threshold, it is only
        ''' stored here.
        ''' </summary>
        Private _nStockSuspend As Integer
        Public Property nStockSuspend() As Integer
            Get
                Return _nStockSuspend
            End Get
            Set(ByVal Value As Integer)
                _nStockSuspend = Value
            End Set
        End Property

        Private _sVariantOfRef As String
        Public Property sVariantOfRef() As String
            Get
                Return _sVariantOfRef
            End Get
            Set(ByVal Value As String)
                _sVariantOfRef = Value
            End Set
        End Property

        ''' <summary>
        ''' Flag with a default of False; it is independent of sVariantOfRef, and neither one is
        ''' updated when the other changes.
        ''' </summary>
        Private _bHasSubItems As Boolean
        Public Property bHasSubItems() As Boolean
            Get
                Return _bHasSubItems
            End Get
            Set(ByVal Value As Boolean)
                _bHasSubItems = Value
            End Set
        End Property

        ''' <summary>
        ''' Pricing model code with a default of 1; PriceInPounds ignores it and always derives its
        ''' value from Price alone.
        ''' </summary>
        Private _nPricingModel As Integer
        Public Property nPricingModel() As Integer
            Get
                Return _nPricingModel
            End Get
            Set(ByVal Value As Integer)
                _nPricingModel = Value
            End Set
        End Property

        Private _sReportDescription As String
        Public Property sReportDescription() As String
            Get
                Return _sReportDescription
            End Get
            Set(ByVal Value As String)
                _sReportDescription = Value
            End Set
        End Property

        Private _nPrintSequence As Integer
        Public Property nPrintSequence() As Integer
            Get
                Return _nPrintSequence
            End Get
            Set(ByVal Value As Integer)
                _nPrintSequence = Value
            End Set
        End Property

        ''' <summary>
        ''' The tax data string defaults to a fixed delimited literal and is stored without being
        ''' split or checked; its format is whatever the reading code expects.
        ''' </summary>
        Private _sTax1OpaqueData As String
        Public Property sTax1OpaqueData() As String
            Get
                Return _sTax1OpaqueData
            End Get
            Set(ByVal Value As String)
                _sTax1OpaqueData = Value
            End Set
        End Property

        ''' <summary>
        ''' The second tax data string has its own default literal and, like the first, is not
        ''' interpreted in this class.
        ''' </summary>
        Private _sTax2OpaqueData As String
        Public Property sTax2OpaqueData() As String
            Get
                Return _sTax2OpaqueData
            End Get
            Set(ByVal Value As String)
                _sTax2OpaqueData = Value
            End Set
        End Property

        Private _bShipSeparately As Boolean
        Public Property bShipSeparately() As Boolean
            Get
                Return _bShipSeparately
            End Get
            Set(ByVal Value As Boolean)
                _bShipSeparately = Value
            End Set
        End Property

        ''' <summary>
        ''' Year range lower bound; both bounds start at 0, and no check keeps nMinYearValue at or
        ''' below nMaxYearValue.
        ''' </summary>
        Private _nMinYearValue As Integer
        Public Property nMinYearValue() As Integer
            Get
                Return _nMinYearValue
            End Get
            Set(ByVal Value As Integer)
                _nMinYearValue = Value
            End Set
        End Property

        ''' <summary>
        ''' Year range upper bound with a default of 0; it is only ever set, never read, by members
        ''' of this class.
        ''' </summary>
        Private _nMaxYearValue As Integer
        Public Property nMaxYearValue() As Integer
            Get
                Return _nMaxYearValue
            End Get
            Set(ByVal Value As Integer)
                _nMaxYearValue = Value
            End Set
        End Property

        Private _bGeneratePopupPage As Boolean
        Public Property bGeneratePopupPage() As Boolean
            Get
                Return _bGeneratePopupPage
            End Get
            Set(ByVal Value As Boolean)
                _bGeneratePopupPage = Value
            End Set
        End Property

        Private _sExtendedInfoLayout As String
        Public Property sExtendedInfoLayout() As String
            Get
                Return _sExtendedInfoLayout
            End Get
            Set(ByVal Value As String)
                _sExtendedInfoLayout = Value
            End Set
        End Property

        Private _sExtendedInfoText As String
        Public Property sExtendedInfoText() As String
            Get
                Return _sExtendedInfoText
            End Get
            Set(ByVal Value As String)
                _sExtendedInfoText = Value
            End Set
        End Property

        ''' <summary>
        ''' The three Boolean display flags default to False and are independent of one another, so
        ''' several can be True at once. They are also separate from the Integer fields
        ''' nDisplayByImage and nDisplayByLink further down, and setting one kind does not change
        ''' the other.
        ''' </summary>
        Private _bDisplayByImage As Boolean
        Public Property bDisplayByImage() As Boolean
            Get
                Return _bDisplayByImage
            End Get
            Set(ByVal Value As Boolean)
                _bDisplayByImage = Value
            End Set
        End Property

        Private _bDisplayByLink As Boolean
        Public Property bDisplayByLink() As Boolean
            Get
                Return _bDisplayByLink
            End Get
            Set(ByVal Value As Boolean)
                _bDisplayByLink = Value
            End Set
        End Property

        Private _bDisplayByButton As Boolean
        Public Property bDisplayByButton() As Boolean
            Get
                Return _bDisplayByButton
            End Get
            Set(ByVal Value As Boolean)
                _bDisplayByButton = Value
            End Set
        End Property

        ''' <summary>
        ''' Width is stored as text, so a value such as "400" or an empty string is kept exactly as
        ''' given and never converted to a number.
        ''' </summary>
        Private _sExtendedInfoWidth As String
        Public Property sExtendedInfoWidth() As String
            Get
                Return _sExtendedInfoWidth
            End Get
            Set(ByVal Value As String)
                _sExtendedInfoWidth = Value
            End Set
        End Property

        ''' <summary>
        ''' Height is stored as text with an empty default and, like the width, is not parsed here.
        ''' </summary>
        Private _sExtendedInfoHeight As String
        Public Property sExtendedInfoHeight() As String
            Get
                Return _sExtendedInfoHeight
            End Get
            Set(ByVal Value As String)
                _sExtendedInfoHeight = Value
            End Set
        End Property

        Private _sExtendedInfoPage As String
        Public Property sExtendedInfoPage() As String
            Get
                Return _sExtendedInfoPage
            End Get
            Set(ByVal Value As String)
                _sExtendedInfoPage = Value
            End Set
        End Property

        Private _sExtendedInfoLinkText As String
        Public Property sExtendedInfoLinkText() As String
            Get
                Return _sExtendedInfoLinkText
            End Get
            Set(ByVal Value As String)
                _sExtendedInfoLinkText = Value
            End Set
        End Property

        ''' <summary>
        ''' This flag defaults to True, unlike most flags in the class, so a new product has it set
        ''' until a caller clears it.
        ''' </summary>
        Private _bNoOrderLineForMainProduct As Boolean
        Public Property bNoOrderLineForMainProduct() As Boolean
            Get
                Return _bNoOrderLineForMainProduct
            End Get
            Set(ByVal Value As Boolean)
                _bNoOrderLineForMainProduct = Value
            End Set
        End Property

        Private _datePromptText As String
        Public Property DatePromptText() As String
            Get
                Return _datePromptText
            End Get
            Set(ByVal Value As String)
                _datePromptText = Value
            End Set
        End Property

        Private _otherInfoPrompt As String
        Public Property OtherInfoPrompt() As String
            Get
                Return _otherInfoPrompt
            End Get
            Set(ByVal Value As String)
                _otherInfoPrompt = Value
            End Set
        End Property

        Private _bAutoShip As Boolean
        Public Property bAutoShip() As Boolean
            Get
                Return _bAutoShip
            End Get
            Set(ByVal Value As Boolean)
                _bAutoShip = Value
            End Set
        End Property

        ''' <summary>
        ''' Group identifier with a default of -1 rather than 0; the class does not say which value
        ''' marks an ungrouped product.
        ''' </summary>
        Private _nGroupID As Integer
        Public Property nGroupID() As Integer
            Get
                Return _nGroupID
            End Get
            Set(ByVal Value As Integer)
                _nGroupID = Value
            End Set
        End Property

        Private _nProductType As Integer
        Public Property nProductType() As Integer
            Get
                Return _nProductType
            End Get
            Set(ByVal Value As Integer)
                _nProductType = Value
            End Set
        End Property

        Private _sOriginalProdRef As String
        Public Property sOriginalProdRef() As String
            Get
                Return _sOriginalProdRef
            End Get
            Set(ByVal Value As String)
                _sOriginalProdRef = Value
            End Set
        End Property

        ''' <summary>
        ''' Duplicate index with a default of -1; nothing here sets it relative to sOriginalProdRef.
        ''' </summary>
        Private _nDuplicateIndex As Integer
        Public Property nDuplicateIndex() As Integer
            Get
                Return _nDuplicateIndex
            End Get
            Set(ByVal Value As Integer)
                _nDuplicateIndex = Value
            End Set
        End Property

        Private _sLinkedItemID As String
        Public Property sLinkedItemID() As String
            Get
                Return _sLinkedItemID
            End Get
            Set(ByVal Value As String)
                _sLinkedItemID = Value
            End Set
        End Property

        ''' <summary>
        ''' Linked item type with a default of -1; it, sLinkedItemID and bLinked are separate
        ''' fields, and setting one does not update the others.
        ''' </summary>
        Private _nLinkedItemType As Integer
        Public Property nLinkedItemType() As Integer
            Get
                Return _nLinkedItemType
            End Get
            Set(ByVal Value As Integer)
                _nLinkedItemType = Value
            End Set
        End Property

        ''' <summary>
        ''' Flag with a default of False; nothing in this class derives it from sLinkedItemID being
        ''' empty or not.
        ''' </summary>
        Private _bLinked As Boolean
        Public Property bLinked() As Boolean
            Get
                Return _bLinked
            End Get
            Set(ByVal Value As Boolean)
                _bLinked = Value
            End Set
        End Property

        Private _sFragmentText As String
        Public Property sFragmentText() As String
            Get
                Return _sFragmentText
            End Get
            Set(ByVal Value As String)
                _sFragmentText = Value
            End Set
        End Property

        Private _bImageClickable As Boolean
        Public Property bImageClickable() As Boolean
            Get
                Return _bImageClickable
            End Get
            Set(ByVal Value As Boolean)
                _bImageClickable = Value
            End Set
        End Property

        Private _sLinkText As String
        Public Property sLinkText() As String
            Get
                Return _sLinkText
            End Get
            Set(ByVal Value As String)
                _sLinkText = Value
            End Set
        End Property

        Private _sLayoutID As String
        Public Property sLayoutID() As String
            Get
                Return _sLayoutID
            End Get
            Set(ByVal Value As String)
                _sLayoutID = Value
            End Set
        End Property

        Private _sFragmentImage As String
        Public Property sFragmentImage() As String
            Get
                Return _sFragmentImage
            End Get
            Set(ByVal Value As String)
                _sFragmentImage = Value
            End Set
        End Property

        ''' <summary>
        ''' Feed exclusion flag with a default of False; it is only stored here.
        ''' </summary>
        Private _bExcludeFromFroogle As Boolean
        Public Property bExcludeFromFroogle() As Boolean
            Get
                Return _bExcludeFromFroogle
            End Get
            Set(ByVal Value As Boolean)
                _bExcludeFromFroogle = Value
            End Set
        End Property

        Private _nContentCategory As Integer
        Public Property nContentCategory() As Integer
            Get
                Return _nContentCategory
            End Get
            Set(ByVal Value As Integer)
                _nContentCategory = Value
            End Set
        End Property

        ''' <summary>
        ''' The best-sellers, new-products and also-bought inclusion flags all default to True, so a
        ''' new product is opted in to each one until a caller clears it.
        ''' </summary>
        Private _bIncludeInBestSellers As Boolean
        Public Property bIncludeInBestSellers() As Boolean
            Get
                Return _bIncludeInBestSellers
            End Get
            Set(ByVal Value As Boolean)
                _bIncludeInBestSellers = Value
            End Set
        End Property

        Private _bIncludeInNewProducts As Boolean
        Public Property bIncludeInNewProducts() As Boolean
            Get
                Return _bIncludeInNewProducts
            End Get
            Set(ByVal Value As Boolean)
                _bIncludeInNewProducts = Value
            End Set
        End Property

        Private _bIncludeInAlsoBought As Boolean
        Public Property bIncludeInAlsoBought() As Boolean
            Get
                Return _bIncludeInAlsoBought
            End Get
            Set(ByVal Value As Boolean)
                _bIncludeInAlsoBought = Value
            End Set
        End Property

        ''' <summary>
        ''' The constructor never assigns this flag, so it keeps the Boolean default of False.
        ''' </summary>
        Private _bExcludeFromShippingCalc As Boolean
        Public Property bExcludeFromShippingCalc() As Boolean
            Get
                Return _bExcludeFromShippingCalc
            End Get
            Set(ByVal Value As Boolean)
                _bExcludeFromShippingCalc = Value
            End Set
        End Property

        Private _bShareWithEpos As Boolean
        Public Property bShareWithEpos() As Boolean
            Get
                Return _bShareWithEpos
            End Get
            Set(ByVal Value As Boolean)
                _bShareWithEpos = Value
            End Set
        End Property

        Private _sBarcode As String
        Public Property sBarcode() As String
            Get
                Return _sBarcode
            End Get
            Set(ByVal Value As String)
                _sBarcode = Value
            End Set
        End Property

        ''' <summary>
        ''' The two applied-once flags default to False and are paired with the supplement amounts
        ''' below; this class applies no supplement itself.
        ''' </summary>
        Private _bShipSupplAppliedOnce As Boolean
        Public Property bShipSupplAppliedOnce() As Boolean
            Get
                Return _bShipSupplAppliedOnce
            End Get
            Set(ByVal Value As Boolean)
                _bShipSupplAppliedOnce = Value
            End Set
        End Property

        Private _bHandSupplAppliedOnce As Boolean
        Public Property bHandSupplAppliedOnce() As Boolean
            Get
                Return _bHandSupplAppliedOnce
            End Get
            Set(ByVal Value As Boolean)
                _bHandSupplAppliedOnce = Value
            End Set
        End Property

        ''' <summary>
        ''' The supplement is an Integer with a default of 0, so it holds whole units only, like
        ''' Price.
        ''' </summary>
        Private _dShippingSupplement As Integer
        Public Property dShippingSupplement() As Integer
            Get
                Return _dShippingSupplement
            End Get
            Set(ByVal Value As Integer)
                _dShippingSupplement = Value
            End Set
        End Property

        Private _dHandlingSupplement As Integer
        Public Property dHandlingSupplement() As Integer
            Get
                Return _dHandlingSupplement
            End Get
            Set(ByVal Value As Integer)
                _dHandlingSupplement = Value
            End Set
        End Property

        ''' <summary>
        ''' Alternative weight is kept as text and is not converted to a number here.
        ''' </summary>
        Private _sAltWeight As String
        Public Property sAltWeight() As String
            Get
                Return _sAltWeight
            End Get
            Set(ByVal Value As String)
                _sAltWeight = Value
            End Set
        End Property

        Private _sShippingCategory As String
        Public Property sShippingCategory() As String
            Get
                Return _sShippingCategory
            End Get
            Set(ByVal Value As String)
                _sShippingCategory = Value
            End Set
        End Property

        ''' <summary>
        ''' Shipping quantity defaults to 1, whereas most numeric fields start at 0 or -1.
        ''' </summary>
        Private _nShippingQuantity As Integer
        Public Property nShippingQuantity() As Integer
            Get
                Return _nShippingQuantity
            End Get
            Set(ByVal Value As Integer)
                _nShippingQuantity = Value
            End Set
        End Property

        Private _sDDFileName As String
        Public Property sDDFileName() As String
            Get
                Return _sDDFileName
            End Get
            Set(ByVal Value As String)
                _sDDFileName = Value
            End Set
        End Property

        Private _shortDescription As String
        Public Property ShortDescription() As String
            Get
                Return _shortDescription
            End Get
            Set(ByVal Value As String)
                _shortDescription = Value
            End Set
        End Property

        Private _imageFileName As String
        Public Property ImageFileName() As String
            Get
                Return _imageFileName
            End Get
            Set(ByVal Value As String)
                _imageFileName = Value
            End Set
        End Property

        Private _sThumbnailImage As String
        Public Property sThumbnailImage() As String
            Get
                Return _sThumbnailImage
            End Get
            Set(ByVal Value As String)
                _sThumbnailImage = Value
            End Set
        End Property

        Private _sDetailUrlOrFile As String
        Public Property sDetailUrlOrFile() As String
            Get
                Return _sDetailUrlOrFile
            End Get
            Set(ByVal Value As String)
                _sDetailUrlOrFile = Value
            End Set
        End Property

        Private _sExtendedInfoImage As String
        Public Property sExtendedInfoImage() As String
            Get
                Return _sExtendedInfoImage
            End Get
            Set(ByVal Value As String)
                _sExtendedInfoImage = Value
            End Set
        End Property

        ''' <summary>
        ''' Cost price is an Integer like Price, but unlike Price it has no derived pounds property.
        ''' </summary>
        Private _nCostPrice As Integer
        Public Property nCostPrice() As Integer
            Get
                Return _nCostPrice
            End Get
            Set(ByVal Value As Integer)
                _nCostPrice = Value
            End Set
        End Property

        Private _sFragmentTitle As String
        Public Property sFragmentTitle() As String
            Get
                Return _sFragmentTitle
            End Get
            Set(ByVal Value As String)
                _sFragmentTitle = Value
            End Set
        End Property

        ''' <summary>
        ''' The creation date is a string that starts empty, unlike LastUpdate, which the
        ''' constructor fills with the current date and time.
        ''' </summary>
        Private _sCreateDate As String
        Public Property sCreateDate() As String
            Get
                Return _sCreateDate
            End Get
            Set(ByVal Value As String)
                _sCreateDate = Value
            End Set
        End Property

        ''' <summary>
        ''' The Previous fields default to empty or zero, and no member copies the current
        ''' reference, description or flags into them, so they hold only what a caller assigns.
        ''' </summary>
        Private _sPreviousRef As String
        Public Property sPreviousRef() As String
            Get
                Return _sPreviousRef
            End Get
            Set(ByVal Value As String)
                _sPreviousRef = Value
            End Set
        End Property

        Private _sPreviousShortDescription As String
        Public Property sPreviousShortDescription() As String
            Get
                Return _sPreviousShortDescription
            End Get
            Set(ByVal Value As String)
                _sPreviousShortDescription = Value
            End Set
        End Property

        ''' <summary>
        ''' Previous entry flags are stored as an Integer with a default of 0; no bit meanings are
        ''' defined in this class.
        ''' </summary>
        Private _nPreviousProductEntryFlags As Integer
        Public Property nPreviousProductEntryFlags() As Integer
            Get
                Return _nPreviousProductEntryFlags
            End Get
            Set(ByVal Value As Integer)
                _nPreviousProductEntryFlags = Value
            End Set
        End Property

#End Region

#End Region

#Region "Generate Single Product Page"
        ''' <summary>
        ''' Switch for generating a single product page, with a default of False; the page name,
        ''' title and meta fields below are only stored and are not checked against this switch.
        ''' </summary>
        Private _bGenerateSingleProductPage As Boolean
        Public Property bGenerateSingleProductPage() As Boolean
            Get
                Return _bGenerateSingleProductPage
            End Get
            Set(ByVal value As Boolean)
                _bGenerateSingleProductPage = value
            End Set
        End Property

        ''' <summary>
        ''' The page name starts as String.Empty, so a new product has no page name even though the
        ''' switch can later be set to True.
        ''' </summary>
        Private _sSingleProductPageName As String
        Public Property sSingleProductPageName() As String
            Get
                Return _sSingleProductPageName
            End Get
            Set(ByVal value As String)
                _sSingleProductPageName = value
            End Set
        End Property

        Private _sSingleProductPageTitle As String
        Public Property sSingleProductPageTitle() As String
            Get
                Return _sSingleProductPageTitle
            End Get
            Set(ByVal value As String)
                _sSingleProductPageTitle = value
            End Set
        End Property

        Private _sSPPMetaDescription As String
        Public Property sSPPMetaDescription() As String
            Get
                Return _sSPPMetaDescription
            End Get
            Set(ByVal value As String)
                _sSPPMetaDescription = value
            End Set
        End Property

        Private _sSPPMetaKeyWords As String
        Public Property sSPPMetaKeyWords() As String
            Get
                Return _sSPPMetaKeyWords
            End Get
            Set(ByVal value As String)
                _sSPPMetaKeyWords = value
            End Set
        End Property

        ''' <summary>
        ''' Site map inclusion defaults to True, unlike the page-generation switch, which defaults
        ''' to False.
        ''' </summary>
        Private _bSPPIncludeInSiteMap As Boolean
        Public Property bSPPIncludeInSiteMap() As Boolean
            Get
                Return _bSPPIncludeInSiteMap
            End Get
            Set(ByVal value As Boolean)
                _bSPPIncludeInSiteMap = value
            End Set
        End Property

#Region "Optional Info in Category template"
        ''' <summary>
        ''' Integer display option for the category template with a default of 0; it is separate
        ''' from the Boolean bDisplayByImage, and the two are never synchronised.
        ''' </summary>
        Private _nDisplayByImage As Integer
        Public Property nDisplayByImage() As Integer
            Get
                Return _nDisplayByImage
            End Get
            Set(ByVal value As Integer)
                _nDisplayByImage = value
            End Set
        End Property

        Private _nDisplayByLink As Integer
        Public Property nDisplayByLink() As Integer
            Get
                Return _nDisplayByLink
            End Get
            Set(ByVal value As Integer)
                _nDisplayByLink = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 1 while the other two Integer display options default to 0.
        ''' </summary>
        Private _nDisplayByProductName As Integer
        Public Property nDisplayByProductName() As Integer
            Get
                Return _nDisplayByProductName
            End Get
            Set(ByVal value As Integer)
                _nDisplayByProductName = value
            End Set
        End Property

        ''' <summary>
        ''' The three extended-info display flags for the single product page default to False and
        ''' are independent of the similar Boolean flags in the database field region.
        ''' </summary>
        Private _bSPPDisplayExtInfoByImage As Boolean
        Public Property bSPPDisplayExtInfoByImage() As Boolean
            Get
                Return _bSPPDisplayExtInfoByImage
            End Get
            Set(ByVal value As Boolean)
                _bSPPDisplayExtInfoByImage = value
            End Set
        End Property

        Private _bSPPDisplayExtInfoByBtn As Boolean
        Public Property bSPPDisplayExtInfoByBtn() As Boolean
            Get
                Return _bSPPDisplayExtInfoByBtn
            End Get
            Set(ByVal value As Boolean)
                _bSPPDisplayExtInfoByBtn = value
            End Set
        End Property

        Private _bSPPDisplayExtInfoByLink As Boolean
        Public Property bSPPDisplayExtInfoByLink() As Boolean
            Get
                Return _bSPPDisplayExtInfoByLink
            End Get
            Set(ByVal value As Boolean)
                _bSPPDisplayExtInfoByLink = value
            End Set
        End Property

        ''' <summary>
        ''' Link text with a default of "more..."; sProductListLinkText has the same default but is
        ''' a separate field.
        ''' </summary>
        Private _sSPPDisplayExtInfoByLinkTxt As String
        Public Property sSPPDisplayExtInfoByLinkTxt() As String
            Get
                Return _sSPPDisplayExtInfoByLinkTxt
            End Get
            Set(ByVal value As String)
                _sSPPDisplayExtInfoByLinkTxt = value
            End Set
        End Property

#End Region

        Private _sProductListLinkText As String
        Public Property sProductListLinkText() As String
            Get
                Return _sProductListLinkText
            End Get
            Set(ByVal value As String)
                _sProductListLinkText = value
            End Set
        End Property

        ''' <summary>
        ''' HasChanged is not set by any property setter in this class, so editing a field leaves it
        ''' unchanged; a caller that edits a product must set it explicitly.
        ''' </summary>
        Private _hasChanged As Boolean
        Public Property HasChanged() As Boolean
            Get
                Return _hasChanged
            End Get
            Set(ByVal value As Boolean)
                _hasChanged = value
            End Set
        End Property

        ''' <summary>
        ''' Gives every field a starting value, so every String property is non-Nothing and UDPList
        ''' holds a new list on a freshly built product.
        ''' </summary>
        Public Sub New()
            ' The tree view check state is cleared first, so a new product appears unchecked
            ' through IActinicContentTree.
            TreeViewChecked = False
            MagicNumber = 7
            Version = 0
            ProgVersionNumber = "FNPA"
            UpdateCount = 0
            ' DateTime.Now is read twice, once for the date part and once for the time part, and
            ' both parts are formatted with the current culture's short patterns and joined with a
            ' single space.
            LastUpdate = DateTime.Now.ToShortDateString & " " & DateTime.Now.ToShortTimeString
            IpAddress = ""
            Status = "N"
            CatalogReference = "A000"
            nParentSectionID = 0
            ProductSequence = 0
            ' The integer -1 is converted to the string "-1" here, because ProductReference is a
            ' String property.
            ProductReference = -1
            FullDescription = ""
            Price = 0
            CanBeOrdered = True
            MaxQuantityOrderable = 0
            MinQuantityOrderable = 1
            TaxTreatment = 2
            sDetailLinkText = ""
            bSuppressHTML = False
            sProductTemplate = ""
            ShippingOpaqueData = ""
            sPriceText = ""
            sButtonText = ""
            ' A single space, not an empty string, is the deliberate starting value for this
            ' field.
            sAlternateForRef = " "
            nAttributeGroupID = 0
            bUseExternalData = False
            bStockEnabled = True
            ' Stock on hand starts at -1 while stock tracking is enabled on the line above.
            nStockOnHand = -1
            nStockWarn = 0
            nStockSuspend = 0
            sVariantOfRef = ""
            bHasSubItems = False
            nPricingModel = 1
            sReportDescription = ""
            nPrintSequence = 0
            ' Both tax data strings start as fixed delimited literals that are copied in as they
            ' stand.
            sTax1OpaqueData = "301=2000.00=0="
            sTax2OpaqueData = "0=0=0="
            bShipSeparately = False
            nMinYearValue = 0
            nMaxYearValue = 0
            bGeneratePopupPage = False
            sExtendedInfoLayout = ""
            sExtendedInfoText = ""
            bDisplayByImage = False
            bDisplayByLink = False
            bDisplayByButton = False
            sExtendedInfoWidth = ""
            sExtendedInfoHeight = ""
            sExtendedInfoPage = ""
            sExtendedInfoLinkText = ""
            ' This is one of the few Boolean fields that starts as True.
            bNoOrderLineForMainProduct = True
            DatePromptText = ""
            OtherInfoPrompt = ""
            bAutoShip = False
            nGroupID = -1
            nProductType = 0
            sOriginalProdRef = ""
            nDuplicateIndex = -1
            sLinkedItemID = ""
            nLinkedItemType = -1
            bLinked = False
            sFragmentText = ""
            bImageClickable = False
            sLinkText = ""
            sLayoutID = ""
            sFragmentImage = ""
            bExcludeFromFroogle = False
            nContentCategory = 2
            bIncludeInBestSellers = True
            bIncludeInNewProducts = True
            bIncludeInAlsoBought = True
            bExcludeFromFroogle = False
            bShareWithEpos = False
            sBarcode = ""
            bShipSupplAppliedOnce = False
            bHandSupplAppliedOnce = False
            dShippingSupplement = 0
            dHandlingSupplement = 0
            sAltWeight = ""
            sShippingCategory = ""
            nShippingQuantity = 1
            sDDFileName = ""
            ShortDescription = ""
            ImageFileName = ""
            sThumbnailImage = ""
            sDetailUrlOrFile = ""
            sExtendedInfoImage = ""
            nCostPrice = 0
            sFragmentTitle = ""
            sCreateDate = ""
            sPreviousRef = ""
            sPreviousShortDescription = ""
            nPreviousProductEntryFlags = 0
            ' A fresh UserDefinedPropertyList is created for each instance, so two new products
            ' never share one list unless a caller assigns the same list to both.
            UDPList = New UserDefinedPropertyList()
            bGenerateSingleProductPage = False
            sSingleProductPageName = String.Empty
            sSingleProductPageTitle = String.Empty
            sSPPMetaDescription = String.Empty
            sSPPMetaKeyWords = String.Empty
            bSPPIncludeInSiteMap = True
            nDisplayByImage = 0
            nDisplayByLink = 0
            nDisplayByProductName = 1
            bSPPDisplayExtInfoByImage = False
            bSPPDisplayExtInfoByBtn = False
            bSPPDisplayExtInfoByLink = False
            sSPPDisplayExtInfoByLinkTxt = "more..."
            sProductListLinkText = "more..."
            ' Set last, so a freshly built product counts as changed.
            HasChanged = True
        End Sub

        ''' <summary>
        ''' Holds the product's user-defined properties; after construction it is not Nothing unless
        ''' a caller assigns Nothing.
        ''' </summary>
        Private _udpList As UserDefinedPropertyList
        Public Property UDPList() As UserDefinedPropertyList
            Get
                Return _udpList
            End Get
            Set(ByVal value As UserDefinedPropertyList)
                _udpList = value
            End Set
        End Property

        ''' <summary>
        ''' Orders products by ProductSequence in descending order. For example, with Me at 5 and
        ''' other at 3, 5 &lt; 3 is False and the values differ, so the result is -1 and Me sorts
        ''' first. Passing Nothing throws a NullReferenceException when other.ProductSequence is
        ''' read.
        ''' </summary>
        Public Function CompareTo(ByVal other As Product) As Integer Implements IComparable(Of Product).CompareTo
            ' The comparison is reversed on purpose: a smaller sequence returns 1, so sorting puts
            ' higher sequence numbers first.
            If (Me.ProductSequence < other.ProductSequence) Then
                Return 1
            ElseIf (Me.ProductSequence = other.ProductSequence) Then
                Return 0
            Else
                Return -1
            End If
        End Function

#Region "TreeView populating methods"
        ''' <summary>
        ''' Forwards to the TreeViewChecked property, so both interface members read and write the
        ''' same backing field.
        ''' </summary>
        Public Sub SetTreeviewCheck(ByVal blValue As Boolean) Implements IActinicContentTree.SetTreeviewCheck
            TreeViewChecked = blValue
        End Sub

        ''' <summary>
        ''' Backing field shared by SetTreeviewCheck and TreeViewChecked; the constructor clears it
        ''' before setting any other field.
        ''' </summary>
        Private _treeViewChecked As Boolean
        Public Property TreeViewChecked() As Boolean Implements IActinicContentTree.TreeViewChecked
            Get
                Return _treeViewChecked
            End Get
            Set(ByVal value As Boolean)
                _treeViewChecked = value
            End Set
        End Property
#End Region

#End Region

    End Class

End Namespace
