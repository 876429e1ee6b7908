' Holds one product line of a sales report: reference, name, size, quantity and total value.
' SalesReportItemList merges items that share a ProdRef by adding their Qty and Total, while
' keeping the first item's ProductName and Size.
Namespace garvidex.Actinic.BOL

Public Class SalesReportItem
    ''' <summary>
    ''' As the merge key in SalesReportItemList.addNewSaleItem, items with different sizes but the
    ''' same reference collapse into one line.
    ''' </summary>
    Property ProdRef() As String
        Get
            Return _prodRef
        End Get
        Set(ByVal Value As String)
            _prodRef = Value
        End Set
    End Property

    Property ProductName() As String
        Get
            Return _ProductName
        End Get
        Set(ByVal Value As String)
            _ProductName = Value
        End Set
    End Property

    Property Qty() As Integer
        Get
            Return _qty
        End Get
        Set(ByVal Value As Integer)
            _qty = Value
        End Set
    End Property

    Property Total() As Decimal
        Get
            Return _total
        End Get
        Set(ByVal Value As Decimal)
            _total = Value
        End Set
    End Property

    Private _prodRef As String
    Private _ProductName As String
    Private _qty As Integer
    Private _total As Decimal
    Private _size As String

    Property Size() As String
        Get
            Return _size
        End Get
        Set(ByVal Value As String)
            _size = Value
        End Set
    End Property
End Class

End Namespace
