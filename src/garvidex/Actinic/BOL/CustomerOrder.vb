' Holds one customer's order details (name, company, email, order number, value, items, address,
' phone and date) together with counts of successful and failed orders, all as plain read/write
' properties. No setter validates, trims or converts its input, so values are stored exactly as
' assigned. Unset strings stay Nothing and unset numbers stay 0. CustomerOrderList's predicate
' matches orders on EmailAddress, so that property is the lookup key there.
Namespace garvidex.Actinic.BOL
Public Class CustomerOrder
    Private _customerName As String
    Property CustomerName() As String
        Get
            Return _customerName
        End Get
        Set(ByVal value As String)
            _customerName = value
        End Set
    End Property

    Private _companyName As String
    Property CompanyName() As String
        Get
            Return _companyName
        End Get
        Set(ByVal value As String)
            _companyName = value
        End Set
    End Property

    Private _emailAddress As String
    Property EmailAddress() As String
        Get
            Return _emailAddress
        End Get
        Set(ByVal value As String)
            _emailAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a String rather than a number, so leading zeros and non-digit characters survive
    ''' unchanged.
    ''' </summary>
    Private _orderNumber As String
    Property OrderNumber() As String
        Get
            Return _orderNumber
        End Get
        Set(ByVal value As String)
            _orderNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The four order counters are plain Integers with no lower bound, so negative values are
    ''' accepted and overflow throws only in the arithmetic of callers.
    ''' </summary>
    Private _failedOrders As Integer
    Property FailedOrders() As Integer
        Get
            Return _failedOrders
        End Get
        Set(ByVal value As Integer)
            _failedOrders = value
        End Set
    End Property

    Private _failedOrderHistory As Integer
    Property FailedOrderHistory() As Integer
        Get
            Return _failedOrderHistory
        End Get
        Set(ByVal value As Integer)
            _failedOrderHistory = value
        End Set
    End Property

    Private _successOrderHistory As Integer
    Property SuccessOrderHistory() As Integer
        Get
            Return _successOrderHistory
        End Get
        Set(ByVal value As Integer)
            _successOrderHistory = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps money values exact, so sums of totals avoid the binary rounding drift a Double
    ''' would introduce.
    ''' </summary>
    Private _orderValue As Decimal
    Property OrderValue() As Decimal
        Get
            Return _orderValue
        End Get
        Set(ByVal value As Decimal)
            _orderValue = value
        End Set
    End Property

    ''' <summary>
    ''' All ordered items are held in one string rather than a collection, so any per-item split is
    ''' left to whoever reads it.
    ''' </summary>
    Private _itemsOrdered As String
    Property ItemsOrdered() As String
        Get
            Return _itemsOrdered
        End Get
        Set(ByVal value As String)
            _itemsOrdered = value
        End Set
    End Property

    ''' <summary>
    ''' The address is four independent free-text lines with the postcode held apart, and no line is
    ''' required to be filled.
    ''' </summary>
    Private _address1 As String
    Property Address1() As String
        Get
            Return _address1
        End Get
        Set(ByVal value As String)
            _address1 = value
        End Set
    End Property

    Private _address2 As String
    Property Address2() As String
        Get
            Return _address2
        End Get
        Set(ByVal value As String)
            _address2 = value
        End Set
    End Property


    Private _address3 As String
    Property Address3() As String
        Get
            Return _address3
        End Get
        Set(ByVal value As String)
            _address3 = value
        End Set
    End Property

    Private _address4 As String
    Property Address4() As String
        Get
            Return _address4
        End Get
        Set(ByVal value As String)
            _address4 = value
        End Set
    End Property

    Private _postCode As String
    Property PostCode() As String
        Get
            Return _postCode
        End Get
        Set(ByVal value As String)
            _postCode = value
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type and cannot be Nothing, so an order whose date was never set reads back
    ''' as Date.MinValue rather than empty.
    ''' </summary>
    Private _dateOrdered As Date
    Property DateOrdered() As Date
        Get
            Return _dateOrdered
        End Get
        Set(ByVal value As Date)
            _dateOrdered = value
        End Set
    End Property

    Private _telNo As String
    Property TelNo() As String
        Get
            Return _telNo
        End Get
        Set(ByVal value As String)
            _telNo = value
        End Set
    End Property

    Private _successOrders As Integer
    Property SuccessOrders() As Integer
        Get
            Return _successOrders
        End Get
        Set(ByVal value As Integer)
            _successOrders = value
        End Set
    End Property
End Class
End Namespace
