' Carries one order's header data: numbers, status, costs, dates, item counts and the IDs of its
' invoice and delivery contacts. On request it also holds the related Person and OrderDetailList
' objects. Callers set the ID properties first and then call PopulateOrderInfo, which fetches the
' linked objects through BLL.PersonManager and BLL.OrderDetailManager. The results go into
' InvoiceContact, DeliveryContact and OrderContents, which are Nothing until that call or a direct
' assignment.
Namespace garvidex.Actinic.BOL

Public Class Order

#Region "Class Properties"

    ''' <summary>
    ''' OrderSequenceNumber, not OrderNumber, is the key PopulateOrderInfo uses to fetch the order's
    ''' detail lines.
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

    Private _orderNumber As String
    Public Property OrderNumber() As String
        Get
            Return _orderNumber
        End Get
        Set(ByVal value As String)
            _orderNumber = value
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

    Private _totalCost As Decimal
    Public Property TotalCost() As Decimal
        Get
            Return _totalCost
        End Get
        Set(ByVal value As Decimal)
            _totalCost = value
        End Set
    End Property

    Private _orderTotalCost As Decimal
    Public Property OrderTotalCost() As Decimal
        Get
            Return _orderTotalCost
        End Get
        Set(ByVal value As Decimal)
            _orderTotalCost = value
        End Set
    End Property


    Private _totalLines As Integer
    Public Property TotalLines() As Integer
        Get
            Return _totalLines
        End Get
        Set(ByVal value As Integer)
            _totalLines = value
        End Set
    End Property

    ''' <summary>
    ''' Dates are held as strings, so sorting or comparing them needs a conversion that the class
    ''' does not perform.
    ''' </summary>
    Private _dateOrdered As String
    Public Property DateOrdered() As String
        Get
            Return _dateOrdered
        End Get
        Set(ByVal value As String)
            _dateOrdered = value
        End Set
    End Property

    Private _dateReceieved As String
    Public Property DateReceived() As String
        Get
            Return _dateReceieved
        End Get
        Set(ByVal value As String)
            _dateReceieved = value
        End Set
    End Property

    ''' <summary>
    ''' PopulateOrderInfo reads this to look up InvoiceContact, so it must be set before that call.
    ''' </summary>
    Private _invoiceContactID As Integer
    Public Property InvoiceContactID() As Integer
        Get
            Return _invoiceContactID
        End Get
        Set(ByVal value As Integer)
            _invoiceContactID = value
        End Set
    End Property

    ''' <summary>
    ''' PopulateOrderInfo reads this to look up DeliveryContact; the ID property is named
    ''' DeliverContactID while the loaded object is DeliveryContact.
    ''' </summary>
    Private _deliverContactID As Integer
    Public Property DeliverContactID() As Integer
        Get
            Return _deliverContactID
        End Get
        Set(ByVal value As Integer)
            _deliverContactID = value
        End Set
    End Property

    Private _nPaymentStatus As Integer
    Public Property nPaymentStatus() As Integer
        Get
            Return _nPaymentStatus
        End Get
        Set(ByVal value As Integer)
            _nPaymentStatus = value
        End Set
    End Property

    Private _nInvoiceStatus As Integer
    Public Property nInvoiceStatus() As Integer
        Get
            Return _nInvoiceStatus
        End Get
        Set(ByVal value As Integer)
            _nInvoiceStatus = value
        End Set
    End Property

    Private _nTotalItemsOrdered As Integer
    Public Property nTotalItemsOrdered() As Integer
        Get
            Return _nTotalItemsOrdered
        End Get
        Set(ByVal value As Integer)
            _nTotalItemsOrdered = value
        End Set
    End Property

    Private _nTotalItemsShipping As Integer
    Public Property nTotalItemsShipped() As Integer
        Get
            Return _nTotalItemsShipping
        End Get
        Set(ByVal value As Integer)
            _nTotalItemsShipping = value
        End Set
    End Property

    Private _nTotalItemsCancelled As Integer
    Public Property nTotalItemsCancelled() As Integer
        Get
            Return _nTotalItemsCancelled
        End Get
        Set(ByVal value As Integer)
            _nTotalItemsCancelled = value
        End Set
    End Property

    Private _nTotalItemsBackOrdered As Integer
    Public Property nTotalItemsBackOrdered() As Integer
        Get
            Return _nTotalItemsBackOrdered
        End Get
        Set(ByVal value As Integer)
            _nTotalItemsBackOrdered = value
        End Set
    End Property

    ''' <summary>
    ''' Each flag defaults to True and independently enables one lookup against the database named
    ''' by myConnectionString. For example, PopulateOrderInfo(cs, False) leaves InvoiceContact
    ''' untouched and loads only DeliveryContact and OrderContents. Calling it again replaces the
    ''' objects for the enabled flags with freshly fetched ones.
    ''' </summary>
    Public Sub PopulateOrderInfo(ByVal myConnectionString As String, Optional ByVal ContactInfo As Boolean = True, _
    Optional ByVal DeliveryInfo As Boolean = True, Optional ByVal OrderInfo As Boolean = True)
        If ContactInfo Then InvoiceContact = BLL.PersonManager.GetItem(myConnectionString, Me.InvoiceContactID)
        If DeliveryInfo Then DeliveryContact = BLL.PersonManager.GetItem(myConnectionString, Me.DeliverContactID)
        ' The detail lookup takes a string, so the integer sequence number is converted with CStr;
        ' for example, 1042 becomes "1042".
        If OrderInfo Then OrderContents = BLL.OrderDetailManager.GetListByOrderNumber(myConnectionString, CStr(Me.OrderSequenceNumber))
    End Sub

    ''' <summary>
    ''' Set only by PopulateOrderInfo or by direct assignment. It is not kept in step with
    ''' InvoiceContactID if that ID later changes.
    ''' </summary>
    Private _invoiceContact As Person
    Public Property InvoiceContact() As Person
        Get
            Return _invoiceContact
        End Get
        Set(ByVal value As Person)
            _invoiceContact = value
        End Set
    End Property

    Private _deliveryContact As Person
    Public Property DeliveryContact() As Person
        Get
            Return _deliveryContact
        End Get
        Set(ByVal value As Person)
            _deliveryContact = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the detail lines returned for this order's sequence number and is Nothing until they
    ''' are loaded.
    ''' </summary>
    Private _orderContents As OrderDetailList
    Public Property OrderContents() As OrderDetailList
        Get
            Return _orderContents
        End Get
        Set(ByVal value As OrderDetailList)
            _orderContents = value
        End Set
    End Property

#End Region

End Class

End Namespace
