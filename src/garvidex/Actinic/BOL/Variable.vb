Namespace garvidex.Actinic.BOL

''' <summary>
''' One row of the Variable table: the definition of a user-defined property (see
''' UserDefinedProperty.nVariableID).
''' </summary>
Public Class Variable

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

    Private _nValueProvider As Integer
    Public Property nValueProvider() As Integer
        Get
            Return _nValueProvider
        End Get
        Set(ByVal value As Integer)
            _nValueProvider = value
        End Set
    End Property

    Private _nValueType As Integer
    Public Property nValueType() As Integer
        Get
            Return _nValueType
        End Get
        Set(ByVal value As Integer)
            _nValueType = value
        End Set
    End Property

    ''' <summary>
    ''' Bit mask of the item types the variable can be set on: Site 1, Section 2, Brochure 4,
    ''' Product 8, Fragment 16, Component 32, Attribute 64, Choice 128, Permutation 1024. See
    ''' VariableManager.GetVariablesByItemType.
    ''' </summary>
    Private _nPlaceOfSetting As Integer
    Public Property nPlaceOfSetting() As Integer
        Get
            Return _nPlaceOfSetting
        End Get
        Set(ByVal value As Integer)
            _nPlaceOfSetting = value
        End Set
    End Property

#End Region

End Class


End Namespace
