' Holds one site's ID, name, folders and software version, and orders sites by ID through
' IComparable.
Imports System
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL
Public Class ActinicSite
    Implements IComparable(Of ActinicSite)

    Private _id As Integer
    Private _siteName As String
    Private _siteFolder As String
    Private _version As ActinicSoftwareVersion
    Private _siteHTMLFolder As String

    Public Property ID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public Property SiteName() As String
        Get
            Return _siteName
        End Get
        Set(ByVal Value As String)
            _siteName = Value
        End Set
    End Property
    Public Property SiteFolder() As String
        Get
            Return _siteFolder
        End Get
        Set(ByVal Value As String)
            _siteFolder = Value
        End Set
    End Property
    Public Property Version() As ActinicSoftwareVersion
        Get
            Return _version
        End Get
        Set(ByVal Value As ActinicSoftwareVersion)
            _version = Value
        End Set
    End Property
    Public Property SiteHTMLFolder() As String
        Get
            Return _siteHTMLFolder
        End Get
        Set(ByVal Value As String)
            _siteHTMLFolder = Value
        End Set
    End Property

    Public Sub New()
        ' -1 marks a site built with the empty constructor; the other constructors leave ID at the
        ' Integer default of 0.
        _id = -1
    End Sub

    Public Sub New(ByVal siteName As String, ByVal version As String, ByVal siteFolder As String)
        _siteName = siteName
        ' The version arrives as text and is converted with CType, so the text must be a value
        ' that converts to ActinicSoftwareVersion.
        _version = CType(version, ActinicSoftwareVersion)
        _siteFolder = siteFolder
    End Sub
    Public Sub New(ByVal siteName As String, ByVal version As String, ByVal siteFolder As String, ByVal siteHTMLFolder As String)
        _siteName = siteName
        _version = CType(version, ActinicSoftwareVersion)
        _siteFolder = siteFolder
        ' Same as the three-argument constructor, plus the HTML folder, which otherwise stays
        ' Nothing.
        _siteHTMLFolder = siteHTMLFolder
    End Sub


    Public Function CompareTo(ByVal other As ActinicSite) As Integer Implements System.IComparable(Of ActinicSite).CompareTo
        ' Sorts ascending by ID, so a site with ID -1 sorts before those with 0 or higher; other
        ' must not be Nothing.
        Return Me.ID.CompareTo(other.ID)
    End Function
End Class

End Namespace
