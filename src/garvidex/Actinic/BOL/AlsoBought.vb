' Holds one also-bought link between two product references, with a display position and a lock
' flag. The parameterised constructor fills the link and the position through the properties and
' leaves nID and bLocked at their defaults.
Namespace garvidex.Actinic.BOL

Public Class AlsoBought

#Region "Class Properties"

    ''' <summary>
    ''' Starts at -1, so a link made by either constructor carries -1 until an ID is assigned.
    ''' </summary>
    Private _nID As Integer = -1
    Public Property nID() As Integer
        Get
            Return _nID
        End Get
        Set(ByVal value As Integer)
            _nID = value
        End Set
    End Property

    Private _sProductRef As String
    Public Property sProductRef() As String
        Get
            Return _sProductRef
        End Get
        Set(ByVal value As String)
            _sProductRef = value
        End Set
    End Property

    Private _sAlsoBoughtRef As String
    Public Property sAlsoBoughtRef() As String
        Get
            Return _sAlsoBoughtRef
        End Get
        Set(ByVal value As String)
            _sAlsoBoughtRef = value
        End Set
    End Property

    Private _nOrder As Integer
    Public Property nOrder() As Integer
        Get
            Return _nOrder
        End Get
        Set(ByVal value As Integer)
            _nOrder = value
        End Set
    End Property

    Private _bLocked As Boolean
    Public Property bLocked() As Boolean
        Get
            Return _bLocked
        End Get
        Set(ByVal value As Boolean)
            _bLocked = value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' bLocked stays False here, because this constructor never sets it.
    ''' </summary>
    Public Sub New(ByVal sProductRef As String, ByVal sAlsoBoughtRef As String, ByVal nOrder As Integer)
        Me.nOrder = nOrder
        Me.sProductRef = sProductRef
        Me.sAlsoBoughtRef = sAlsoBoughtRef
    End Sub


#End Region

End Class


End Namespace
