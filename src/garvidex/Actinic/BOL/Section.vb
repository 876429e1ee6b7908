Namespace garvidex.Actinic.BOL

''' <summary>
''' One row of the [Catalog Section] table: a section of the catalogue tree, placed under its
''' parent by ParentSectionID. Lists of sections sort by Sequence, lowest first.
''' </summary>
Public Class Section
    Implements IComparable(Of Section)

#Region "Catalog Section database fields"

    ''' <summary>
    ''' nSectionID. 0 means the section is not in the database: a new Section has 0, and so does
    ''' the empty Section that SectionDB returns when no row matches. SectionDB.Insert does not read
    ''' it; it writes the next free id instead.
    ''' </summary>
    Private _sectionID As Integer
    Public Property SectionID() As Integer
        Get
            Return _sectionID
        End Get
        Set(ByVal value As Integer)
            _sectionID = value
        End Set
    End Property

    Private _magicNumber As Integer
    Public Property MagicNumber() As Integer
        Get
            Return _magicNumber
        End Get
        Set(ByVal value As Integer)
            _magicNumber = value
        End Set
    End Property

    Private _version As Integer
    Public Property Version() As Integer
        Get
            Return _version
        End Get
        Set(ByVal value As Integer)
            _version = value
        End Set
    End Property

    Private _updateCount As Integer
    Public Property UpdateCount() As Integer
        Get
            Return _updateCount
        End Get
        Set(ByVal value As Integer)
            _updateCount = value
        End Set
    End Property

    Private _lastUpdate As String
    Public Property LastUpdate() As String
        Get
            Return _lastUpdate
        End Get
        Set(ByVal value As String)
            _lastUpdate = value
        End Set
    End Property

    Private _ipAddress As String
    Public Property IPAddress() As String
        Get
            Return _ipAddress
        End Get
        Set(ByVal value As String)
            _ipAddress = value
        End Set
    End Property

    ''' <summary>
    ''' "D" marks a deleted section; SectionList.DeletedsectionCount counts those.
    ''' </summary>
    Private _status As String
    Public Property Status() As String
        Get
            Return _status
        End Get
        Set(ByVal value As String)
            _status = value
        End Set
    End Property

    Private _catalogReference As String
    Public Property CatalogReference() As String
        Get
            Return _catalogReference
        End Get
        Set(ByVal value As String)
            _catalogReference = value
        End Set
    End Property

    ''' <summary>
    ''' [Catalogue section sequence]: the place among the sections that share a parent. CompareTo
    ''' uses only this value, so a sorted list runs from the lowest sequence to the highest.
    ''' </summary>
    Private _sequence As Integer
    Public Property Sequence() As Integer
        Get
            Return _sequence
        End Get
        Set(ByVal value As Integer)
            _sequence = value
        End Set
    End Property

    ''' <summary>
    ''' The section's name. SectionManager.Save matches sections by this text, not by SectionID.
    ''' </summary>
    Private _sectionText As String
    Public Property SectionText() As String
        Get
            Return _sectionText
        End Get
        Set(ByVal value As String)
            _sectionText = value
        End Set
    End Property

    Private _sectionDescription As String
    Public Property SectionDescription() As String
        Get
            Return _sectionDescription
        End Get
        Set(ByVal value As String)
            _sectionDescription = value
        End Set
    End Property

    Private _defaultProductTemplate As String
    Public Property DefaultProductTemplate() As String
        Get
            Return _defaultProductTemplate
        End Get
        Set(ByVal value As String)
            _defaultProductTemplate = value
        End Set
    End Property

    ''' <summary>
    ''' nParentSectionID. 0 puts the section at the top level of the catalogue.
    ''' </summary>
    Private _parentSectionID As Integer
    Public Property ParentSectionID() As Integer
        Get
            Return _parentSectionID
        End Get
        Set(ByVal value As Integer)
            _parentSectionID = value
        End Set
    End Property

    Private _printSequence As Integer
    Public Property PrintSequence() As Integer
        Get
            Return _printSequence
        End Get
        Set(ByVal value As Integer)
            _printSequence = value
        End Set
    End Property

    Private _printLevel As Integer
    Public Property PrintLevel() As Integer
        Get
            Return _printLevel
        End Get
        Set(ByVal value As Integer)
            _printLevel = value
        End Set
    End Property

    Private _childSectionPlacement As Integer
    Public Property ChildSectionPlacement() As Integer
        Get
            Return _childSectionPlacement
        End Get
        Set(ByVal value As Integer)
            _childSectionPlacement = value
        End Set
    End Property

    Private _childFirstRowColCount As Integer
    Public Property ChildFirstRowColCount() As Integer
        Get
            Return _childFirstRowColCount
        End Get
        Set(ByVal value As Integer)
            _childFirstRowColCount = value
        End Set
    End Property

    Private _childSubRowColCount As Integer
    Public Property ChildSubRowColCount() As Integer
        Get
            Return _childSubRowColCount
        End Get
        Set(ByVal value As Integer)
            _childSubRowColCount = value
        End Set
    End Property

    Private _imagesOnly As Integer
    Public Property ImagesOnly() As Integer
        Get
            Return _imagesOnly
        End Get
        Set(ByVal value As Integer)
            _imagesOnly = value
        End Set
    End Property

    Private _metaDescription As String
    Public Property MetaDescription() As String
        Get
            Return _metaDescription
        End Get
        Set(ByVal value As String)
            _metaDescription = value
        End Set
    End Property

    Private _metaKeywords As String
    Public Property MetaKeywords() As String
        Get
            Return _metaKeywords
        End Get
        Set(ByVal value As String)
            _metaKeywords = value
        End Set
    End Property

    Private _includeInSearch As Boolean
    Public Property IncludeInSearch() As Boolean
        Get
            Return _includeInSearch
        End Get
        Set(ByVal value As Boolean)
            _includeInSearch = value
        End Set
    End Property

    ''' <summary>
    ''' bHideOnWebSite; SectionList.HiddensectionCount counts the sections that have it set.
    ''' </summary>
    Private _hideOnWebsite As Boolean
    Public Property HideOnWebsite() As Boolean
        Get
            Return _hideOnWebsite
        End Get
        Set(ByVal value As Boolean)
            _hideOnWebsite = value
        End Set
    End Property

    Private _overrideSectionLayout As Boolean
    Public Property OverrideSectionLayout() As Boolean
        Get
            Return _overrideSectionLayout
        End Get
        Set(ByVal value As Boolean)
            _overrideSectionLayout = value
        End Set
    End Property

    Private _sectionTemplate As String
    Public Property SectionTemplate() As String
        Get
            Return _sectionTemplate
        End Get
        Set(ByVal value As String)
            _sectionTemplate = value
        End Set
    End Property

    ''' <summary>
    ''' Stored in the bParentIsHiddenOnWebSite column.
    ''' </summary>
    Private _parentIsHidden As Boolean
    Public Property ParentIsHidden() As Boolean
        Get
            Return _parentIsHidden
        End Get
        Set(ByVal value As Boolean)
            _parentIsHidden = value
        End Set
    End Property

    Private _primaryTemplate As String
    Public Property PrimaryTemplate() As String
        Get
            Return _primaryTemplate
        End Get
        Set(ByVal value As String)
            _primaryTemplate = value
        End Set
    End Property

    Private _useParentSettings As Boolean
    Public Property UseParentSettings() As Boolean
        Get
            Return _useParentSettings
        End Get
        Set(ByVal value As Boolean)
            _useParentSettings = value
        End Set
    End Property

    Private _singleAddToCart As Boolean
    Public Property SingleAddToCart() As Boolean
        Get
            Return _singleAddToCart
        End Get
        Set(ByVal value As Boolean)
            _singleAddToCart = value
        End Set
    End Property

    Private _extendedInfoLayout As String
    Public Property ExtendedInfoLayout() As String
        Get
            Return _extendedInfoLayout
        End Get
        Set(ByVal value As String)
            _extendedInfoLayout = value
        End Set
    End Property

    Private _extendedInfoWidth As String
    Public Property ExtendedInfoWidth() As String
        Get
            Return _extendedInfoWidth
        End Get
        Set(ByVal value As String)
            _extendedInfoWidth = value
        End Set
    End Property

    Private _extendedInfoHeight As String
    Public Property ExtendedInfoHeight() As String
        Get
            Return _extendedInfoHeight
        End Get
        Set(ByVal value As String)
            _extendedInfoHeight = value
        End Set
    End Property

    Private _quantityPlacement As Integer
    Public Property QuantityPlacement() As Integer
        Get
            Return _quantityPlacement
        End Get
        Set(ByVal value As Integer)
            _quantityPlacement = value
        End Set
    End Property

    Private _pageTitle As String
    Public Property PageTitle() As String
        Get
            Return _pageTitle
        End Get
        Set(ByVal value As String)
            _pageTitle = value
        End Set
    End Property

    Private _excludeFromFroogle As Boolean
    Public Property ExcludeFromFroogle() As Boolean
        Get
            Return _excludeFromFroogle
        End Get
        Set(ByVal value As Boolean)
            _excludeFromFroogle = value
        End Set
    End Property

    Private _contentCategory As Integer
    Public Property ContentCategory() As Integer
        Get
            Return _contentCategory
        End Get
        Set(ByVal value As Integer)
            _contentCategory = value
        End Set
    End Property

    Private _includeToSiteMap As Boolean
    Public Property IncludeToSiteMap() As Boolean
        Get
            Return _includeToSiteMap
        End Get
        Set(ByVal value As Boolean)
            _includeToSiteMap = value
        End Set
    End Property

    Private _sectionImageFile As String
    Public Property SectionImageFile() As String
        Get
            Return _sectionImageFile
        End Get
        Set(ByVal value As String)
            _sectionImageFile = value
        End Set
    End Property

    Private _pageName As String
    Public Property PageName() As String
        Get
            Return _pageName
        End Get
        Set(ByVal value As String)
            _pageName = value
        End Set
    End Property

#End Region

#Region "Catalog11, 2013 and 2014 only"

    ''' <summary>
    ''' This column and bAlwaysRegeneratePage exist only in the databases of the versions named in
    ''' the region title. SectionDB reads and updates them only for those versions and never
    ''' inserts them; for other versions they keep the values set here.
    ''' </summary>
    Private _dirtyForGeneration As Boolean
    Public Property DirtyForGeneration() As Boolean
        Get
            Return _dirtyForGeneration
        End Get
        Set(ByVal value As Boolean)
            _dirtyForGeneration = value
        End Set
    End Property

    Private _alwaysRegeneratePage As Boolean
    Public Property AlwaysRegeneratePage() As Boolean
        Get
            Return _alwaysRegeneratePage
        End Get
        Set(ByVal value As Boolean)
            _alwaysRegeneratePage = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Change flag for the whole record. SectionManager saves only sections that have it set. No
    ''' setter here touches it: a new section starts with it set, SectionDB clears it on a section it
    ''' has just read, and code that edits a section must set it itself.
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

#Region "Constructors"

    ''' <summary>
    ''' A section that is not in the database yet: SectionID 0 and HasChanged set. Strings start
    ''' empty rather than Nothing, Status starts as "N", and the numbers and flags keep their type
    ''' defaults (0 and False), so a new section is neither hidden nor deleted.
    ''' </summary>
    Public Sub New()
        SectionID = 0
        MagicNumber = 0
        Version = 0
        UpdateCount = 0
        ' The same text as Product.New writes: short date and short time of the current culture.
        LastUpdate = DateTime.Now.ToShortDateString & " " & DateTime.Now.ToShortTimeString
        IPAddress = ""
        Status = "N"
        CatalogReference = ""
        Sequence = 0
        SectionText = ""
        SectionDescription = ""
        DefaultProductTemplate = ""
        ParentSectionID = 0
        MetaDescription = ""
        MetaKeywords = ""
        SectionTemplate = ""
        PrimaryTemplate = ""
        ExtendedInfoLayout = ""
        ExtendedInfoWidth = ""
        ExtendedInfoHeight = ""
        PageTitle = ""
        SectionImageFile = ""
        PageName = ""
        HasChanged = True
    End Sub

    ''' <summary>
    ''' A new section named sectionText under the section parentSectionID (0 for the top level),
    ''' as the import builds its section path. sectionDescription goes into SectionDescription;
    ''' the import passes "". Everything else is as New() leaves it.
    ''' </summary>
    Public Sub New(ByVal sectionText As String, ByVal parentSectionID As Integer, ByVal sectionDescription As String)
        Me.New()
        Me.SectionText = sectionText
        Me.ParentSectionID = parentSectionID
        Me.SectionDescription = sectionDescription
    End Sub

#End Region

    ''' <summary>
    ''' Orders by Sequence ascending, the order SectionDB.GetListByParentID reads children in:
    ''' sequences 5, 1, 3 sort as 1, 3, 5. Equal sequences compare as 0, and List(Of T).Sort is not
    ''' stable, so sections that share a sequence have no fixed order. other must not be Nothing.
    ''' </summary>
    Public Function CompareTo(ByVal other As Section) As Integer Implements IComparable(Of Section).CompareTo
        Return Me.Sequence.CompareTo(other.Sequence)
    End Function

End Class


End Namespace
