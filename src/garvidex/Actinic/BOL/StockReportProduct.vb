' Carries one product's stock figures: stock on hand, three sales counts named for 7, 14 and 30
' days, a total sold, revenue held as a string, and a sell-out estimate. The estimate is stored as
' a day count. Assigning SellOutDays also recomputes the sell-out date from the current clock, and
' reading SellOutDate drops its time part.
Namespace garvidex.Actinic.BOL
Public Class StockReportProduct
    Private _productReference As String
    Property productReference() As String
        Get
            Return _productReference
        End Get
        Set(ByVal value As String)
            _productReference = value
        End Set
    End Property

    Private _stockOnHand As Integer
    Property StockOnHand() As Integer
        Get
            Return _stockOnHand
        End Get
        Set(ByVal value As Integer)
            _stockOnHand = value
        End Set
    End Property

    Private _totalSalesRevenue As String
    Property TotalSalesRevenue() As String
        Get
            Return _totalSalesRevenue
        End Get
        Set(ByVal value As String)
            _totalSalesRevenue = value
        End Set
    End Property
#Region "Sales Vars"

    Private _sevenDays As Integer
    Private _fourteenDays As Integer
    Private _thirtyDays As Integer

    Private _totalSold As Integer
    Private _sellOutDate As Date
    Private _sellOutDays As Integer

#End Region

#Region "Props"

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Parameters share their property's name case-insensitively, which is why each assignment is
    ''' qualified with Me. The sell-out date is stamped when SellOutDays is assigned here, so it is
    ''' relative to construction time.
    ''' </summary>
    Public Sub New(ByVal prodRef As String, ByVal sevenDays As Integer, ByVal fourteendays As Integer, _
                   ByVal thirtydays As Integer, ByVal total As Integer, ByVal selloutby As Integer, _
                   ByVal stockonhand As Integer, ByVal TotalSalesRevenue As String)

        productReference = prodRef
        Me.SevenDays = sevenDays
        Me.FourteenDays = fourteendays
        Me.ThirtyDays = thirtydays
        Me.SellOutDays = selloutby
        Me.TotalSold = total
        Me.StockOnHand = stockonhand
        Me.TotalSalesRevenue = TotalSalesRevenue

    End Sub

    Property SevenDays() As Integer
        Get
            Return _sevenDays
        End Get
        Set(ByVal value As Integer)
            _sevenDays = value
        End Set
    End Property

    Property FourteenDays() As Integer
        Get
            Return _fourteenDays
        End Get
        Set(ByVal value As Integer)
            _fourteenDays = value
        End Set
    End Property

    Property ThirtyDays() As Integer
        Get
            Return _thirtyDays
        End Get
        Set(ByVal value As Integer)
            _thirtyDays = value
        End Set
    End Property

    Property TotalSold() As Integer
        Get
            Return _totalSold
        End Get
        Set(ByVal value As Integer)
            _totalSold = value
        End Set
    End Property

    Property SellOutDate() As Date
        Get
            ' Round-trips through a short date string under the current culture to strip the time,
            ' so a value stamped at 14:35 reads back as midnight of that same day.
            Return CDate(_sellOutDate.ToShortDateString)
        End Get
        Set(ByVal value As Date)
            _sellOutDate = value
        End Set
    End Property

    Property SellOutDays() As Integer
        Get
            Return _sellOutDays
        End Get
        Set(ByVal value As Integer)
            _sellOutDays = value

            ' Zero maps to the fixed sentinel CDate parses from "01/01/01" rather than to today.
            ' Any other value, negatives included, is added to Now, so 10 set at 14:35 gives ten
            ' days ahead at 14:35.
            If SellOutDays = 0 Then
                _sellOutDate = CDate("01/01/01")
            Else
                _sellOutDate = Now.AddDays(SellOutDays)
            End If
        End Set
    End Property

#End Region

End Class
End Namespace
