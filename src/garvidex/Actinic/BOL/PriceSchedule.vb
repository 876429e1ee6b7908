' Describes one price schedule: its ID, name, currency, whether a default is allowed, a base
' schedule, and a calculation method with its factor. The class has no logic; the constructor only
' sets starting values, which callers overwrite as needed.
Namespace garvidex.Actinic.BOL

Public Class PriceSchedule

#Region "Class Properties"

    Private _nID As Integer
    Public Property nID() As Integer
        Get
            Return _nID
        End Get
        Set(ByVal value As Integer)
            _nID = value
        End Set
    End Property

    Private _sName As String
    Public Property sName() As String
        Get
            Return _sName
        End Get
        Set(ByVal value As String)
            _sName = value
        End Set
    End Property

    Private _sCurrency As String
    Public Property sCurrency() As String
        Get
            Return _sCurrency
        End Get
        Set(ByVal value As String)
            _sCurrency = value
        End Set
    End Property

    Private _bAllowDefault As Boolean
    Public Property bAllowDefault() As Boolean
        Get
            Return _bAllowDefault
        End Get
        Set(ByVal value As Boolean)
            _bAllowDefault = value
        End Set
    End Property

    Private _nBaseSchedule As Integer
    Public Property nBaseSchedule() As Integer
        Get
            Return _nBaseSchedule
        End Get
        Set(ByVal value As Integer)
            _nBaseSchedule = value
        End Set
    End Property

    Private _nCalculationMethod As Integer
    Public Property nCalculationMethod() As Integer
        Get
            Return _nCalculationMethod
        End Get
        Set(ByVal value As Integer)
            _nCalculationMethod = value
        End Set
    End Property

    ''' <summary>
    ''' Because this is a Decimal, the factor keeps exact decimal fractions such as 0.15 without
    ''' binary rounding.
    ''' </summary>
    Private _dCalculationFactor As Decimal
    Public Property dCalculationFactor() As Decimal
        Get
            Return _dCalculationFactor
        End Get
        Set(ByVal value As Decimal)
            _dCalculationFactor = value
        End Set
    End Property
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Leaves sName as Nothing and nID at 0, unlike the -1 that AlsoBought and RelatedProduct start
    ''' from. Every other field gets an explicit value, including a currency code of "GBP" and a
    ''' base schedule of 1.
    ''' </summary>
    Public Sub New()
        Me.dCalculationFactor = 0
        Me.nCalculationMethod = 0
        Me.nBaseSchedule = 1
        Me.bAllowDefault = True
        Me.sCurrency = "GBP"
    End Sub

#End Region

End Class


End Namespace
