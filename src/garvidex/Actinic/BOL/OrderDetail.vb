' Represents one line of an order: the product and its description, quantities, price, cost and
' tax figures, the owning order's sequence number, and component links. OrderDetailID is the only
' thing CompareTo looks at, so a list of these lines can be sorted by ID with a parameterless
' Sort.
Namespace garvidex.Actinic.BOL

Public Class OrderDetail
    Implements IComparable

#Region "Class Properties"

    Private _orderDetailID As Integer
    Public Property OrderDetailID() As Integer
        Get
            Return _orderDetailID
        End Get
        Set(ByVal value As Integer)
            _orderDetailID = value
        End Set
    End Property

    Private _status As String
    Public Property Status() As String
        Get
            Return _status
        End Get
        Set(ByVal value As String)
            _status = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the sequence number of the owning order, the same kind of value
    ''' Order.PopulateOrderInfo uses to fetch its lines.
    ''' </summary>
    Private _orderSequenceNumber As Integer
    Public Property OrderSequenceNumber() As Integer
        Get
            Return _orderSequenceNumber
        End Get
        Set(ByVal value As Integer)
            _orderSequenceNumber = value
        End Set
    End Property

    Private _productReference As String
    Public Property ProductReference() As String
        Get
            Return _productReference
        End Get
        Set(ByVal value As String)
            _productReference = value
        End Set
    End Property

    Private _quantityOrdered As Integer
    Public Property QuantityOrdered() As Integer
        Get
            Return _quantityOrdered
        End Get
        Set(ByVal value As Integer)
            _quantityOrdered = value
        End Set
    End Property

    Private _price As Decimal
    Public Property Price() As Decimal
        Get
            Return _price
        End Get
        Set(ByVal value As Decimal)
            _price = value
        End Set
    End Property

    ''' <summary>
    ''' TotalCost is stored, not computed from Price and QuantityOrdered, so changing either of
    ''' those does not update it.
    ''' </summary>
    Private _totalCost As Decimal
    Public Property TotalCost() As Decimal
        Get
            Return _totalCost
        End Get
        Set(ByVal value As Decimal)
            _totalCost = value
        End Set
    End Property

    Private _dateInput As String
    Public Property DateInput() As String
        Get
            Return _dateInput
        End Get
        Set(ByVal value As String)
            _dateInput = value
        End Set
    End Property

    ''' <summary>
    ''' Shipped and cancelled quantities are strings while QuantityOrdered is an Integer, so
    ''' comparing or totalling them needs a conversion first.
    ''' </summary>
    Private _quantityShipped As String
    Public Property QuantityShipped() As String
        Get
            Return _quantityShipped
        End Get
        Set(ByVal value As String)
            _quantityShipped = value
        End Set
    End Property

    Private _quantityCancelled As String
    Public Property QuantityCancelled() As String
        Get
            Return _quantityCancelled
        End Get
        Set(ByVal value As String)
            _quantityCancelled = value
        End Set
    End Property


    ''' <summary>
    ''' TaxTreatment, Tax1 and Tax2 are plain stored values; nothing in the class derives them from
    ''' Price or TotalCost.
    ''' </summary>
    Private _taxTreatment As Decimal
    Public Property TaxTreatment() As Decimal
        Get
            Return _taxTreatment
        End Get
        Set(ByVal value As Decimal)
            _taxTreatment = value
        End Set
    End Property

    Private _tax1 As Decimal
    Public Property Tax1() As Decimal
        Get
            Return _tax1
        End Get
        Set(ByVal value As Decimal)
            _tax1 = value
        End Set
    End Property

    Private _tax2 As Decimal
    Public Property Tax2() As Decimal
        Get
            Return _tax2
        End Get
        Set(ByVal value As Decimal)
            _tax2 = value
        End Set
    End Property

    Private _nSequenceNumber As Integer
    Public Property nSequenceNumber() As Integer
        Get
            Return _nSequenceNumber
        End Get
        Set(ByVal Value As Integer)
            _nSequenceNumber = Value
        End Set
    End Property

    Private _sProductDescription As String
    Public Property sProductDescription() As String
        Get
            Return _sProductDescription
        End Get
        Set(ByVal Value As String)
            _sProductDescription = Value
        End Set
    End Property

    ''' <summary>
    ''' nComponentParentID and bIsComponent are set independently, and the class does not check that
    ''' one agrees with the other.
    ''' </summary>
    Private _nComponentParentID As Integer
    Public Property nComponentParentID() As Integer
        Get
            Return _nComponentParentID
        End Get
        Set(ByVal Value As Integer)
            _nComponentParentID = Value
        End Set
    End Property

    Private _bIsComponent As Boolean
    Public Property bIsComponent() As Boolean
        Get
            Return _bIsComponent
        End Get
        Set(ByVal Value As Boolean)
            _bIsComponent = Value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' A new line starts with OrderDetailID -1, which sorts before every line with a non-negative
    ''' ID.
    ''' </summary>
    Public Sub New()
        Me.OrderDetailID = -1
    End Sub

    ''' <summary>
    ''' Orders lines by OrderDetailID, ascending; for IDs 5, -1 and 3, a sort yields -1, 3, 5. All
    ''' other properties are ignored, so two lines with the same ID compare as equal.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo

        ' An object that is not an OrderDetail makes CType throw InvalidCastException. Nothing
        ' leaves u as Nothing, and the next line then throws NullReferenceException.
        Dim u As OrderDetail = CType(obj, OrderDetail)

        Return Me.OrderDetailID.CompareTo(u.OrderDetailID)

    End Function

#End Region

End Class

End Namespace
