Namespace garvidex.Actinic.BOL

''' <summary>
''' One row of the SetupInfo table: a named setting with its data as text. Nothing is set on a
''' new record, so its strings start as Nothing and its numbers at 0.
''' </summary>
Public Class SetupInfoRecord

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

    Private _nGroupID As Integer
    Public Property nGroupID() As Integer
        Get
            Return _nGroupID
        End Get
        Set(ByVal value As Integer)
            _nGroupID = value
        End Set
    End Property

    ''' <summary>
    ''' The setting's name, e.g. "bAlsoBoughtEnabled"; SetupInfoDB looks records up by it.
    ''' </summary>
    Private _sName As String
    Public Property sName() As String
        Get
            Return _sName
        End Get
        Set(ByVal value As String)
            _sName = value
        End Set
    End Property

    Private _nType As Integer
    Public Property nType() As Integer
        Get
            Return _nType
        End Get
        Set(ByVal value As Integer)
            _nType = value
        End Set
    End Property

    ''' <summary>
    ''' The setting's value as text. Callers convert it themselves (CBool, CDbl, CInt).
    ''' </summary>
    Private _sData As String
    Public Property sData() As String
        Get
            Return _sData
        End Get
        Set(ByVal value As String)
            _sData = value
        End Set
    End Property

    Private _sLargeData As String
    Public Property sLargeData() As String
        Get
            Return _sLargeData
        End Get
        Set(ByVal value As String)
            _sLargeData = value
        End Set
    End Property

    ''' <summary>
    ''' SetupInfoDB rounds dMin and dMax to whole numbers (CInt) when it reads them.
    ''' </summary>
    Private _dMin As Double
    Public Property dMin() As Double
        Get
            Return _dMin
        End Get
        Set(ByVal value As Double)
            _dMin = value
        End Set
    End Property

    Private _dMax As Double
    Public Property dMax() As Double
        Get
            Return _dMax
        End Get
        Set(ByVal value As Double)
            _dMax = value
        End Set
    End Property

#End Region

End Class


End Namespace
