Namespace garvidex.Actinic.BOL

''' <summary>
''' One row of the UserDefinedProperties table: the value of one Variable for one catalogue item.
''' </summary>
Public Class UserDefinedProperty

#Region "Class Properties"

    ''' <summary>
    ''' nID. 0 marks a property that is not in the database yet: UserDefinedPropertyManager.Save
    ''' inserts when it is 0 (the insert takes the next free nID and sets it here) and updates
    ''' otherwise. Neither constructor sets it.
    ''' </summary>
    Private _nId As Integer
    Public Property nId() As Integer
        Get
            Return _nId
        End Get
        Set(ByVal value As Integer)
            _nId = value
        End Set
    End Property

    ''' <summary>
    ''' nID of the Variable this value belongs to.
    ''' </summary>
    Private _nVariableID As Integer
    Public Property nVariableID() As Integer
        Get
            Return _nVariableID
        End Get
        Set(ByVal value As Integer)
            _nVariableID = value
        End Set
    End Property

    Private _nUseParentSetting As Integer
    Public Property nUseParentSetting() As Integer
        Get
            Return _nUseParentSetting
        End Get
        Set(ByVal value As Integer)
            _nUseParentSetting = value
        End Set
    End Property

    Private _sValue As String
    Public Property sValue() As String
        Get
            Return _sValue
        End Get
        Set(ByVal value As String)
            _sValue = value
        End Set
    End Property

    ''' <summary>
    ''' The item the value belongs to, as text: a product reference or a section id.
    ''' </summary>
    Private _sContentID As String
    Public Property sContentID() As String
        Get
            Return _sContentID
        End Get
        Set(ByVal value As String)
            _sContentID = value
        End Set
    End Property

    ''' <summary>
    ''' The kind of item sContentID names, as stored in the table. See UserDefindPropertyLevels.
    ''' </summary>
    Private _nContentLevel As Integer
    Public Property nContentLevel() As Integer
        Get
            Return _nContentLevel
        End Get
        Set(ByVal value As Integer)
            _nContentLevel = value
        End Set
    End Property

    Private _sStatus As String
    Public Property sStatus() As String
        Get
            Return _sStatus
        End Get
        Set(ByVal value As String)
            _sStatus = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' An empty property: nId 0 (new), numbers 0 and strings empty rather than Nothing, so
    ''' inserting it unchanged binds no Nothing. The DAL returns one of these when no row
    ''' matches, so callers test nId, not Nothing.
    ''' </summary>
    Public Sub New()
        sValue = String.Empty
        sContentID = String.Empty
        sStatus = String.Empty
    End Sub

    ''' <summary>
    ''' A new property (nId stays 0) with nUseParentSetting 0 and the given values.
    ''' </summary>
    Public Sub New(ByVal nVariableID As Integer, ByVal sValue As String, ByVal sContentID As String, ByVal nContentLevel As Integer, ByVal sStatus As String)
        Me.New()
        Me.nVariableID = nVariableID
        Me.sValue = sValue
        Me.sContentID = sContentID
        Me.nContentLevel = nContentLevel
        Me.sStatus = sStatus
    End Sub

#End Region

End Class


End Namespace
