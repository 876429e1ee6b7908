' Static methods for orders. Most forward a connection string and filters such as status, date
' range, product references or invoice ID to DAL.OrderDB. Two helpers work only in memory.
' GetProductOrdersByDays totals one product's ordered quantity across an OrderList already loaded.
' OrderDateToString builds a year/month/day hour:minute:second string without zero padding.
' Filtering by date can therefore happen either in the database or over a list the caller has
' already fetched.
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic

Namespace garvidex.Actinic.BLL


	Public Class OrderManager

		Shared Function ActinicOrderReporter(ByVal myForm As CyviTiaForm) As String
			Dim bim As BOL.PersonList = BLL.PersonManager.GetList(myForm.myDatabaseManager.ConnString)

			Return "Success"
		End Function

		Shared Function GetList(ByVal myConnectionString As String) As BOL.OrderList
			Return DAL.OrderDB.GetList(myConnectionString)
		End Function

		Shared Function GetListByStatus(ByVal myConnectionString As String, ByVal sStatus As String) As BOL.OrderList
			Return DAL.OrderDB.GetListByStatus(myConnectionString, sStatus)
		End Function

		Shared Function GetListByStatusBetweenDates(ByVal myConnectionString As String, ByVal sStatus As String, startDate As DateTime, EndDate As DateTime) As BOL.OrderList
			Return DAL.OrderDB.GetListByStatusBetweenDates(myConnectionString, sStatus, startDate, EndDate)
		End Function

		Shared Function GetListBetweenDates(ByVal myConnectionString As String, startDate As DateTime, EndDate As DateTime) As BOL.OrderList
			Return DAL.OrderDB.GetListBetweenDates(myConnectionString, startDate, EndDate)
		End Function

		Shared Function GetIncompleteListByStatusBetweenDates(ByVal myConnectionString As String, startDate As DateTime, EndDate As DateTime) As BOL.OrderList
			Return DAL.OrderDB.GetIncompleteListByStatusBetweenDates(myConnectionString, startDate, EndDate)
		End Function

        ''' <summary>
        ''' When no status is given, orderStatus is "F"; it is passed to the data layer together
        ''' with the date range.
        ''' </summary>
        Shared Function GetCompletedOrderListBetweenDates(ByVal myConnectionString As String, startDate As DateTime, EndDate As DateTime, Optional ByVal orderStatus As String = "F") As BOL.OrderList
            Return DAL.OrderDB.GetCompletedOrderListBetweenDates(myConnectionString, startDate, EndDate, orderStatus)
        End Function

        ''' <summary>
        ''' When no status is given, orderStatus defaults to "F". ProdRefStrings is passed unchanged
        ''' to the data layer. completedOnly False takes orders of any payment status.
        ''' </summary>
        Shared Function GetCompletedOrderListBetweenDatesByProdRef(ByVal myConnectionString As String, startDate As DateTime, EndDate As DateTime, ProdRefStrings() As String, Optional ByVal orderStatus As String = "F", Optional ByVal completedOnly As Boolean = True) As BOL.OrderList
            Return DAL.OrderDB.GetCompletedOrderListBetweenDatesByProdRef(myConnectionString, startDate, EndDate, ProdRefStrings, orderStatus, completedOnly)
        End Function

        ''' <summary>
        ''' Returns contact IDs as integers rather than full orders.
        ''' </summary>
        Shared Function GetContactIDsForCompletedOrdersBetweenDates(ByVal myConnectionString As String, startDate As DateTime, EndDate As DateTime) As List(Of Integer)
            Return DAL.OrderDB.GetContactIDsForCompletedOrdersBetweenDates(myConnectionString, startDate, EndDate)
        End Function

		''' <summary>
		''' Filters by invoice ID; this method names its connection parameter myConnString, unlike
		''' the others.
		''' </summary>
		Shared Function GetListByInvoiceID(ByVal myConnString As String, ByVal InvoiceID As Integer) As BOL.OrderList
			Return DAL.OrderDB.GetListByInvoiceID(myConnString, InvoiceID)
		End Function

		Shared Function Update(ByVal myConnectionString As String, ByVal aOrder As BOL.Order) As Integer
			Return DAL.OrderDB.Update(myConnectionString, aOrder)
		End Function

		Shared Function Insert(ByVal myConnectionString As String, ByVal aOrder As BOL.Order) As Integer
			Return DAL.OrderDB.Insert(myConnectionString, aOrder)
		End Function


#Region " CRUD methods "

		Shared Function GetItem(ByVal myConnectionString As String, ByVal nOrderID As Integer) As BOL.Order
			Return DAL.OrderDB.GetItem(myConnectionString, nOrderID)
		End Function


#End Region

		''' <summary>
		''' get the sold quantity of the product specified within the date constraint.
		''' </summary>
		''' <param name="oList">OrderList, containing the orders</param>
		''' <param name="prodRef">product reference</param>
		''' <param name="numDays">number of days to sepecify the time range.</param>
		''' <param name="endDate">end date of the range.</param>
		''' <returns>Sold quantity of the specified product from the specified date</returns>
		Shared Function GetProductOrdersByDays(ByVal oList As BOL.OrderList, ByVal prodRef As String, ByVal numDays As Integer, ByVal endDate As Date) As Integer
			Dim ordersNumber As Integer = 0
			For Each o As BOL.Order In oList
                ' Both bounds are exclusive, so an order exactly at endDate, or exactly numDays
                ' days before it, is not counted. A negative numDays puts the lower bound after
                ' endDate, so no order matches and the result is 0. CDate must be able to convert
                ' DateOrdered or it throws.
                If CDate(o.DateOrdered) < endDate And CDate(o.DateOrdered) > endDate.AddDays(numDays * (-1)) Then
					' Every detail line of a matching order is checked, not only the first one.
					For Each od As BOL.OrderDetail In o.OrderContents
						If od.ProductReference = prodRef Then
							' Quantities from all matching lines in all matching orders are added:
							' lines of 2 and 3 give 5.
							ordersNumber = ordersNumber + od.QuantityOrdered
						End If
					Next
				End If
			Next
			Return ordersNumber
		End Function

		''' <summary>
		''' Parts are not zero-padded: month 3 and minute 5 appear as "3" and "5". The hour comes
		''' from Hour, which runs from 0 to 23.
		''' </summary>
		Shared Function OrderDateToString(ByVal oDate As DateTime) As String
			Dim dateString As String = String.Empty

			dateString = oDate.Year.ToString
			dateString += "/"
			dateString += oDate.Month.ToString
			dateString += "/"
			dateString += oDate.Day.ToString

			dateString += " " + oDate.Hour.ToString
			dateString += ":" + oDate.Minute.ToString
			dateString += ":" + oDate.Second.ToString

			Return dateString
		End Function

	End Class
End Namespace
