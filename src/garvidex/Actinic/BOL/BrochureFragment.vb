' Plain data object for one fragment of a brochure page: its identity, owning page, sequence,
' title and text, image, layout, link details and display flags. Each property reads or writes one
' private field with no checks, so empty or Nothing values pass straight through.
Imports System
Imports System.ComponentModel

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class BrochureFragment
'-----------------------------------------------------------------------------

    Private _nFragmentID As Int32
    ''' <summary>
    ''' Until assigned, the Int32 fields hold 0, the Boolean fields hold False and the String fields
    ''' hold Nothing, so a new fragment reports page 0 and sequence 0.
    ''' </summary>
    Private _nPageID As Int32
    Private _nSequence As Int32
    Private _sFragmentTitle As String
    ''' <summary>
    ''' _nParentType is a String despite its n prefix, and the nParentType property exposes it as a
    ''' String.
    ''' </summary>
    Private _nParentType As String
    Private _bLinked As Boolean
    Private _nLinkedItemType As Int32
    Private _sFragmentImage1 As String
    Private _sFragmentState As String
    ''' <summary>
    ''' _sFragnentText1 is the store behind the sFragmentText property, so search for both spellings
    ''' when changing it.
    ''' </summary>
    Private _sFragnentText1 As String
    Private _sLayoutID As String
    Private _sLinkText As String
    Private _bImageClickable As Boolean
    Private _bHidden As Boolean
    Private _nContentCategory As Int32
    ''' <summary>
    ''' The linked item's ID is kept as a String, while its type in _nLinkedItemType is an Int32.
    ''' </summary>
    Private _sLinkedItemID As String

    '_________________________________________________________________________
    ' Properties
    '-------------------------------------------------------------------------

    ' Brochure Article ID
    Public Property nFragementID() As Int32
        Get
            ' The property is spelled nFragementID while its field is _nFragmentID, and callers
            ' bind to the property spelling.
            Return _nFragmentID
        End Get
        Set(ByVal Value As Int32)
            _nFragmentID = Value
        End Set
    End Property
    ' Brochure ID
    Public Property nPageID() As Int32
        Get
            Return _nPageID
        End Get
        Set(ByVal Value As Int32)
            _nPageID = Value
        End Set
    End Property
    ' Sequence
    Public Property nSequence() As Int32
        Get
            Return _nSequence
        End Get
        Set(ByVal Value As Int32)
            _nSequence = Value
        End Set
    End Property
    ' Brochure Article short description
    Public Property sFragmentTitle() As String
        Get
            Return _sFragmentTitle
        End Get
        Set(ByVal Value As String)
            _sFragmentTitle = Value
        End Set
    End Property
    Public Property nParentType() As String
        Get
            Return _nParentType
        End Get
        Set(ByVal Value As String)
            _nParentType = Value
        End Set
    End Property
    ''' <summary>
    ''' bLinked is not tied to the link fields: setting it neither clears nor checks
    ''' nLinkedItemType, sLinkedItemID or sLinkText.
    ''' </summary>
    Public Property bLinked() As Boolean
        Get
            Return _bLinked
        End Get
        Set(ByVal Value As Boolean)
            _bLinked = Value
        End Set
    End Property
    Public Property nLinkedItemType() As Int32
        Get
            Return _nLinkedItemType
        End Get
        Set(ByVal Value As Int32)
            _nLinkedItemType = Value
        End Set
    End Property

    Public Property sFragmentImage1() As String
        Get
            Return _sFragmentImage1
        End Get
        Set(ByVal Value As String)
            _sFragmentImage1 = Value
        End Set
    End Property

    Public Property sFragmentState() As String
        Get
            Return _sFragmentState
        End Get
        Set(ByVal Value As String)
            _sFragmentState = Value
        End Set
    End Property

    Public Property sFragmentText() As String
        Get
            Return _sFragnentText1
        End Get
        Set(ByVal Value As String)
            _sFragnentText1 = Value
        End Set
    End Property

    Public Property sLayoutID() As String
        Get
            Return _sLayoutID
        End Get
        Set(ByVal Value As String)
            _sLayoutID = Value
        End Set
    End Property

    Public Property sLinkText() As String
        Get
            Return _sLinkText
        End Get
        Set(ByVal Value As String)
            _sLinkText = Value
        End Set
    End Property

    Public Property bImageClickable() As Boolean
        Get
            Return _bImageClickable
        End Get
        Set(ByVal Value As Boolean)
            _bImageClickable = Value
        End Set
    End Property

    ''' <summary>
    ''' bHidden is independent of sFragmentState, and neither setter changes the other.
    ''' </summary>
    Public Property bHidden() As Boolean
        Get
            Return _bHidden
        End Get
        Set(ByVal Value As Boolean)
            _bHidden = Value
        End Set
    End Property
    Public Property nContentCategory() As Int32
        Get
            Return _nContentCategory
        End Get
        Set(ByVal Value As Int32)
            _nContentCategory = Value
        End Set
    End Property
    Public Property sLinkedItemID() As String
        Get
            Return _sLinkedItemID
        End Get
        Set(ByVal Value As String)
            _sLinkedItemID = Value
        End Set
    End Property

End Class
End Namespace
'=============================================================================
