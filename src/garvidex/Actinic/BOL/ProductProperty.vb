Namespace garvidex.Actinic.BOL

    ''' <summary>
    ''' Holds one product property as a flat set of public read-write values. Apart from the Type
    ''' mapping and the constructor's defaults there is no logic, and no setter checks or converts
    ''' what it is given, so any range or consistency rule must be kept by the code that fills the
    ''' object.
    ''' </summary>
    Public Class ProductProperty
        ''' <summary>
        ''' Maps the stored nType code to the enum. Only 4 to 8 are mapped. Any other value,
        ''' including the 0 a new instance starts with, leaves the Select without a Return, so the
        ''' getter yields the enum's zero value instead of throwing.
        ''' </summary>
        Public ReadOnly Property Type() As ProductPropertyType
            Get
                ' Worked case: with nType set to 6 the third Case matches and Type returns
                ' Attribute; set it to 9 and no Case matches, so the same object now reports the
                ' enum's zero value. Each Case is a single exact integer, so a new code reaches
                ' Type only through a matching Case line here.
                Select Case nType
                    Case 4 : Return ProductPropertyType.ProductPricing
                    Case 5 : Return ProductPropertyType.Component
                    Case 6 : Return ProductPropertyType.Attribute
                    Case 7 : Return ProductPropertyType.Choice
                    Case 8 : Return ProductPropertyType.Permutation
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Starts as Nothing from the declaration. It is "" only because the constructor assigns
        ''' it, and the setter will still accept Nothing later.
        ''' </summary>
        Private _sProductReference As String
        Public Property sProductReference() As String
            Get
                Return _sProductReference
            End Get
            Set(ByVal Value As String)
                _sProductReference = Value
            End Set
        End Property

        ''' <summary>
        ''' Raw type code. Type is derived from it on every read, so there is no second field to
        ''' keep in step when this changes.
        ''' </summary>
        Private _nType As Integer
        ''' <summary>
        ''' The setter stores any Integer without a range check, so a value outside 4 to 8 is kept
        ''' as given and only shows up when Type is read.
        ''' </summary>
        Public Property nType() As Integer
            Get
                Return _nType
            End Get
            Set(ByVal Value As Integer)
                _nType = Value
            End Set
        End Property

        ''' <summary>
        ''' Like the other ID fields, it is 0 after construction, and nothing in the class ties it
        ''' to nParentPropertyID or nSectionID.
        ''' </summary>
        Private _nPropertyID As Integer
        Public Property nPropertyID() As Integer
            Get
                Return _nPropertyID
            End Get
            Set(ByVal Value As Integer)
                _nPropertyID = Value
            End Set
        End Property

        ''' <summary>
        ''' nValue1 to nValue4 are plain integer slots. The class gives them no meaning and no
        ''' limits, so their sense comes only from the code that reads and writes them.
        ''' </summary>
        Private _nValue1 As Integer
        Public Property nValue1() As Integer
            Get
                Return _nValue1
            End Get
            Set(ByVal Value As Integer)
                _nValue1 = Value
            End Set
        End Property

        Private _nValue2 As Integer
        Public Property nValue2() As Integer
            Get
                Return _nValue2
            End Get
            Set(ByVal Value As Integer)
                _nValue2 = Value
            End Set
        End Property

        Private _nSequence As Integer
        Public Property nSequence() As Integer
            Get
                Return _nSequence
            End Get
            Set(ByVal Value As Integer)
                _nSequence = Value
            End Set
        End Property

        ''' <summary>
        ''' bFlag1 to bFlag11 are Integer, not Boolean, and start at 0 through their field
        ''' initialisers. The constructor does not assign them.
        ''' </summary>
        Private _bFlag1 As Integer = 0
        ''' <summary>
        ''' Any Integer is stored, not only 0 and 1, so a caller that sets 2 or -1 gets that value
        ''' back unchanged. Tests on these flags cannot assume only two states.
        ''' </summary>
        Public Property bFlag1() As Integer
            Get
                Return _bFlag1
            End Get
            Set(ByVal Value As Integer)
                _bFlag1 = Value
            End Set
        End Property

        Private _bFlag2 As Integer = 0
        Public Property bFlag2() As Integer
            Get
                Return _bFlag2
            End Get
            Set(ByVal Value As Integer)
                _bFlag2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored exactly as given; the class does not check it against any other field.
        ''' </summary>
        Private _nSectionID As Integer
        Public Property nSectionID() As Integer
            Get
                Return _nSectionID
            End Get
            Set(ByVal Value As Integer)
                _nSectionID = Value
            End Set
        End Property

        ''' <summary>
        ''' The status defaults to "N" through its initialiser, the same default Product.Status
        ''' gets. The constructor does not assign it.
        ''' </summary>
        Private _sStatus As String = "N"
        ''' <summary>
        ''' The setter accepts any string, including Nothing, which would replace the "N" default
        ''' without complaint.
        ''' </summary>
        Public Property sStatus() As String
            Get
                Return _sStatus
            End Get
            Set(ByVal Value As String)
                _sStatus = Value
            End Set
        End Property

        ''' <summary>
        ''' A plain integer with no link to another ProductProperty instance. It is 0 after
        ''' construction, and nothing checks that it differs from nPropertyID.
        ''' </summary>
        Private _nParentPropertyID As Integer
        Public Property nParentPropertyID() As Integer
            Get
                Return _nParentPropertyID
            End Get
            Set(ByVal Value As Integer)
                _nParentPropertyID = Value
            End Set
        End Property

        ''' <summary>
        ''' Declared apart from nValue1 and nValue2 but works the same way: it starts at 0 and
        ''' stores any Integer.
        ''' </summary>
        Private _nValue3 As Integer
        Public Property nValue3() As Integer
            Get
                Return _nValue3
            End Get
            Set(ByVal Value As Integer)
                _nValue3 = Value
            End Set
        End Property

        ''' <summary>
        ''' bFlag3 and bFlag4 follow the same rule as bFlag1: they start at 0 and are stored without
        ''' range checks.
        ''' </summary>
        Private _bFlag3 As Integer = 0
        Public Property bFlag3() As Integer
            Get
                Return _bFlag3
            End Get
            Set(ByVal Value As Integer)
                _bFlag3 = Value
            End Set
        End Property

        Private _bFlag4 As Integer = 0
        Public Property bFlag4() As Integer
            Get
                Return _bFlag4
            End Get
            Set(ByVal Value As Integer)
                _bFlag4 = Value
            End Set
        End Property

        ''' <summary>
        ''' The constructor sets it to "", but as with the other text fields, a later assignment of
        ''' Nothing is kept as is.
        ''' </summary>
        Private _sReportDescription As String
        Public Property sReportDescription() As String
            Get
                Return _sReportDescription
            End Get
            Set(ByVal Value As String)
                _sReportDescription = Value
            End Set
        End Property

        Private _bFlag5 As Integer = 0
        Public Property bFlag5() As Integer
            Get
                Return _bFlag5
            End Get
            Set(ByVal Value As Integer)
                _bFlag5 = Value
            End Set
        End Property

        Private _bFlag6 As Integer = 0
        Public Property bFlag6() As Integer
            Get
                Return _bFlag6
            End Get
            Set(ByVal Value As Integer)
                _bFlag6 = Value
            End Set
        End Property

        Private _bFlag7 As Integer = 0
        Public Property bFlag7() As Integer
            Get
                Return _bFlag7
            End Get
            Set(ByVal Value As Integer)
                _bFlag7 = Value
            End Set
        End Property

        Private _nValue4 As Integer
        Public Property nValue4() As Integer
            Get
                Return _nValue4
            End Get
            Set(ByVal Value As Integer)
                _nValue4 = Value
            End Set
        End Property

        ''' <summary>
        ''' Starts at 0 after construction; the class attaches no meaning or limit to the number.
        ''' </summary>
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
        ''' sString1 to sString4 are generic text slots, each "" after construction. Their content
        ''' and format are left entirely to callers.
        ''' </summary>
        Private _sString1 As String
        Public Property sString1() As String
            Get
                Return _sString1
            End Get
            Set(ByVal Value As String)
                _sString1 = Value
            End Set
        End Property

        Private _sString2 As String
        Public Property sString2() As String
            Get
                Return _sString2
            End Get
            Set(ByVal Value As String)
                _sString2 = Value
            End Set
        End Property

        Private _sString3 As String
        Public Property sString3() As String
            Get
                Return _sString3
            End Get
            Set(ByVal Value As String)
                _sString3 = Value
            End Set
        End Property

        Private _sString4 As String
        Public Property sString4() As String
            Get
                Return _sString4
            End Get
            Set(ByVal Value As String)
                _sString4 = Value
            End Set
        End Property

        ''' <summary>
        ''' bFlag8 to bFlag11 behave like the earlier flags, so a fresh object has all eleven flags
        ''' at 0.
        ''' </summary>
        Private _bFlag8 As Integer = 0
        Public Property bFlag8() As Integer
            Get
                Return _bFlag8
            End Get
            Set(ByVal Value As Integer)
                _bFlag8 = Value
            End Set
        End Property

        Private _bFlag9 As Integer = 0
        Public Property bFlag9() As Integer
            Get
                Return _bFlag9
            End Get
            Set(ByVal Value As Integer)
                _bFlag9 = Value
            End Set
        End Property

        Private _bFlag10 As Integer = 0
        Public Property bFlag10() As Integer
            Get
                Return _bFlag10
            End Get
            Set(ByVal Value As Integer)
                _bFlag10 = Value
            End Set
        End Property

        Private _bFlag11 As Integer = 0
        Public Property bFlag11() As Integer
            Get
                Return _bFlag11
            End Get
            Set(ByVal Value As Integer)
                _bFlag11 = Value
            End Set
        End Property

        ''' <summary>
        ''' Sets every text field to "" so a new property has no Nothing strings. The integer
        ''' assignments restate the type default of 0. They run after the field initialisers, so any
        ''' initialiser value given to these fields would be overwritten here.
        ''' </summary>
        Public Sub New()
            ' The six text fields are set through their properties, whose setters write straight
            ' to the backing fields. A reader therefore sees "" rather than Nothing for each of
            ' them right after New.
            sProductReference = ""
            sReportDescription = ""
            sString1 = ""
            sString2 = ""
            sString3 = ""
            sString4 = ""
            ' No order is needed among these assignments, because no setter reads or changes any
            ' field other than its own.
            nContentCategory = 0
            nParentPropertyID = 0
            nPropertyID = 0
            nSectionID = 0
            nSequence = 0
            nType = 0
            nValue1 = 0
            nValue2 = 0
            nValue3 = 0
            ' After this line sStatus is the only field a new object holds with a value other than
            ' 0 or "": it keeps "N" from its initialiser.
            nValue4 = 0
        End Sub
    End Class
End Namespace
