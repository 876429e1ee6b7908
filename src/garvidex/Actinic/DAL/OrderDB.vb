' Reads and writes rows of the [Order] table over ODBC and turns them into Order objects and
' OrderList collections. Each public method opens its own connection from the given string, runs
' one command, and lets Using blocks close the reader and the connection. Query methods pass each
' row through FillDataRecord, except the product-reference search, which gathers sequence numbers
' and loads each order through GetItem. Date-range methods first turn their Date arguments into
' text with SQLDateFormatter, the start as midnight and the end as 23:59. Insert uses
' GetNextOrderID before the write and GetMostRecentOrderID after it.
Imports System.Data.Odbc
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.DAL

''' <summary>
''' All members are Shared and the class holds no fields, so no state carries over between calls and
''' each call stands alone.
''' </summary>
Public Class OrderDB

    ''' <summary>
    ''' Returns every order, lowest sequence number first; an empty table gives an empty OrderList.
    ''' </summary>
    Public Shared Function GetList(ByVal myConnectionString As String) As OrderList

        Dim aOrders As New OrderList

        Dim aConnection As New OdbcConnection(myConnectionString)

        aConnection.Open()
        ' The Using block disposes the connection even when the command or a row conversion
        ' throws, so an exception does not leave this connection open.
        Using aConnection

            Dim aCommand As New OdbcCommand("SELECT * FROM [Order] ORDER BY [Order Sequence Number] ASC")
            aCommand.Connection = aConnection

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                ' Each row is mapped through FillDataRecord, which looks columns up by name, so
                ' the SELECT * must return every column it reads.
                While dr.Read()

                    aOrders.Add(FillDataRecord(dr))

                End While

            End Using
            dr.Close()

        End Using

        Return aOrders

    End Function

    ''' <summary>
    ''' Filters on an exact Status match; when no order has that status the reader yields no rows
    ''' and the list comes back empty.
    ''' </summary>
    Public Shared Function GetListByStatus(ByVal myConnectionString As String, ByVal sStatus As String) As OrderList

        Dim aOrders As New OrderList

        Dim aConnection As New OdbcConnection(myConnectionString)

        aConnection.Open()
        Using aConnection

            Dim aCommand As New OdbcCommand("SELECT * FROM [Order] WHERE Status = ? ORDER BY [Order Sequence Number] ASC")
            aCommand.Connection = aConnection
            ' OdbcCommand binds ? placeholders by position, not by name, so the name given here is
            ' only a label and the Add order must match the placeholder order.
            aCommand.Parameters.AddWithValue("@Status", sStatus)

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                While dr.Read()

                    aOrders.Add(FillDataRecord(dr))

                End While

            End Using
            dr.Close()

        End Using

        Return aOrders


    End Function

    ''' <summary>
    ''' Uses the same date window as the other range queries, but sorts by highest sequence number
    ''' first instead of lowest.
    ''' </summary>
    Public Shared Function GetListBetweenDates(ByVal myConnectionString As String, ByVal startDate As Date, ByVal EndDate As Date) As OrderList

        Dim aOrders As New OrderList

        Dim asDate As String = ""
        Dim aeDate As String = ""

        ' The start bound becomes that day at 00:00 and the end bound that day at 23:59, so the
        ' whole end day falls inside the inclusive BETWEEN; the bounds are sent as text, leaving
        ' the comparison with the date column to the driver.
        asDate = SQLDateFormatter(startDate)
        aeDate = SQLDateFormatter(EndDate, False)

        Dim aConnection As New OdbcConnection(myConnectionString)

        aConnection.Open()
        Using aConnection

            Dim aCommand As New OdbcCommand("SELECT * FROM [Order] WHERE  [Date Ordered] BETWEEN ? AND ? ORDER BY [Order Sequence Number] DESC")
            aCommand.Connection = aConnection
            aCommand.Parameters.AddWithValue("@StartDate", asDate)
            aCommand.Parameters.AddWithValue("@EndDate", aeDate)

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                While dr.Read()

                    aOrders.Add(FillDataRecord(dr))

                End While

            End Using
            dr.Close()

        End Using

        Return aOrders

    End Function


    ''' <summary>
    ''' Combines the Status filter with the date window; the three parameters are added as Status,
    ''' start, end to match the placeholder order in the SQL.
    ''' </summary>
    Public Shared Function GetListByStatusBetweenDates(ByVal myConnectionString As String, ByVal sStatus As String, ByVal startDate As Date, ByVal EndDate As Date) As OrderList

        Dim aOrders As New OrderList

        Dim asDate As String = ""
        Dim aeDate As String = ""

        asDate = SQLDateFormatter(startDate)
        aeDate = SQLDateFormatter(EndDate, False)

        Dim aConnection As New OdbcConnection(myConnectionString)

        aConnection.Open()
        Using aConnection

            Dim aCommand As New OdbcCommand("SELECT * FROM [Order] WHERE Status = ? AND [Date Ordered] BETWEEN ? AND ? ORDER BY [Order Sequence Number] ASC")
            aCommand.Connection = aConnection
            aCommand.Parameters.AddWithValue("@Status", sStatus)
            aCommand.Parameters.AddWithValue("@StartDate", asDate)
            aCommand.Parameters.AddWithValue("@EndDate", aeDate)

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                While dr.Read()

                    aOrders.Add(FillDataRecord(dr))

                End While

            End Using
            dr.Close()

        End Using

        Return aOrders

    End Function

    ''' <summary>
    ''' Takes no status argument: it keeps orders whose nPaymentStatus is below 10 inside the date
    ''' window, the opposite of the nPaymentStatus = 10 test used for completed orders elsewhere in
    ''' this class.
    ''' </summary>
    Public Shared Function GetIncompleteListByStatusBetweenDates(ByVal myConnectionString As String, ByVal startDate As Date, ByVal EndDate As Date) As OrderList

        Dim aOrders As New OrderList

        Dim asDate As String = ""
        Dim aeDate As String = ""

        asDate = SQLDateFormatter(startDate)
        aeDate = SQLDateFormatter(EndDate, False)

        Dim aConnection As New OdbcConnection(myConnectionString)

        aConnection.Open()
        Using aConnection

            ' The nPaymentStatus limit is a literal in the SQL, so only the two date placeholders
            ' are bound.
            Dim aCommand As New OdbcCommand("SELECT * FROM [Order] WHERE nPaymentStatus < 10 AND [Date Ordered] BETWEEN ? AND ? ORDER BY [Order Sequence Number] ASC")
            aCommand.Connection = aConnection
            aCommand.Parameters.AddWithValue("@StartDate", asDate)
            aCommand.Parameters.AddWithValue("@EndDate", aeDate)

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                While dr.Read()

                    aOrders.Add(FillDataRecord(dr))

                End While

            End Using
            dr.Close()

        End Using

        Return aOrders

    End Function

    ''' <summary>
    ''' Filters on Status alone within the dates, with "N" as the default status; nPaymentStatus is
    ''' not tested here.
    ''' </summary>
    Public Shared Function GetCompletedOrderListBetweenDates(ByVal myConnectionString As String, ByVal startDate As Date, ByVal EndDate As Date, Optional ByVal orderStatus As String = "N") As OrderList

        Dim aOrders As New OrderList

        Dim asDate As String = ""
        Dim aeDate As String = ""

        asDate = SQLDateFormatter(startDate)
        aeDate = SQLDateFormatter(EndDate, False)

        Dim aConnection As New OdbcConnection(myConnectionString)

        aConnection.Open()
        Using aConnection

            Dim aCommand As New OdbcCommand("SELECT * FROM [Order] WHERE Status = ? AND [Date Ordered] BETWEEN ? AND ? ORDER BY [Order Sequence Number] ASC")
            aCommand.Connection = aConnection
            ' A Nothing status is sent as an empty string, which matches only orders whose Status
            ' is empty.
            aCommand.Parameters.AddWithValue("@Status", If(orderStatus, String.Empty))
            aCommand.Parameters.AddWithValue("@StartDate", asDate)
            aCommand.Parameters.AddWithValue("@EndDate", aeDate)

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                While dr.Read()

                    aOrders.Add(FillDataRecord(dr))

                End While

            End Using
            dr.Close()

        End Using

        Return aOrders

    End Function

    ''' <summary>
    ''' Returns orders with Status = orderStatus and nPaymentStatus = 10 in the date range that
    ''' contain at least one of the given product references; with completedOnly False, orders of
    ''' any payment status.
    ''' </summary>
    Public Shared Function GetCompletedOrderListBetweenDatesByProdRef(ByVal myConnectionString As String, ByVal startDate As Date, ByVal EndDate As Date, ByVal ProdRefStrings() As String, Optional ByVal orderStatus As String = "F", Optional ByVal completedOnly As Boolean = True) As OrderList

        Dim aOrders As New OrderList

        Dim asDate As String = ""
        Dim aeDate As String = ""

        asDate = SQLDateFormatter(startDate)
        aeDate = SQLDateFormatter(EndDate, False)

        ' One placeholder is built per reference: three references give "?,?,?," and the trailing
        ' comma is trimmed to "?,?,?". The reference values themselves never enter the SQL text.
        Dim prodRefIN As String = "" ' This has form (?,?)
        For Each pr As String In ProdRefStrings
            prodRefIN &= "?,"
        Next
        prodRefIN = prodRefIN.TrimEnd(","c)

        Dim aConnection As New OdbcConnection(myConnectionString)

        aConnection.Open()
        Using aConnection

            ' DISTINCT collapses an order with several matching detail lines into one sequence
            ' number. With completedOnly True the nPaymentStatus = 10 test is spliced in as a
            ' literal, adding no placeholder, so the parameter order stays the same either way.
            Dim aCommand As New OdbcCommand("SELECT DISTINCT [Order Sequence Number] FROM [Order] INNER JOIN OrderDetail ON OrderDetail.OrderSequenceNumber = [Order].[Order Sequence Number] WHERE OrderDetail.ProductReference IN (" & prodRefIN & ") AND [Order].Status = ?" & If(completedOnly, " AND [Order].nPaymentStatus = 10", "") & " AND [Order].[Date Ordered] BETWEEN ? AND ? ORDER BY [Order].[Order Sequence Number] ASC")
            aCommand.Connection = aConnection
            Dim prodRefIndex As Integer = 0
            ' Reference values are added first, in array order, because their placeholders come
            ' before Status and the dates in the SQL; Nothing entries are sent as empty strings.
            For Each pr As String In ProdRefStrings
                aCommand.Parameters.AddWithValue("@ProdRef" & prodRefIndex, If(pr, String.Empty))
                prodRefIndex += 1
            Next
            aCommand.Parameters.AddWithValue("@Status", If(orderStatus, String.Empty))
            aCommand.Parameters.AddWithValue("@StartDate", asDate)
            aCommand.Parameters.AddWithValue("@EndDate", aeDate)

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                While dr.Read()

                    ' Only the sequence number is selected, so FillDataRecord cannot map this row;
                    ' GetItem loads the full order on its own connection, one extra query per
                    ' matching order while this reader is still open.
                    aOrders.Add(GetItem(myConnectionString, CInt(dr("Order Sequence number"))))

                End While

            End Using
            dr.Close()

        End Using
        Return aOrders
    End Function

    ''' <summary>
    ''' Status 'F' and nPaymentStatus 10 are fixed in the SQL here. DISTINCT yields each invoice
    ''' contact once however many orders it has, and with no ORDER BY the list follows whatever
    ''' order the driver returns.
    ''' </summary>
    Public Shared Function GetContactIDsForCompletedOrdersBetweenDates(ByVal myConnectionString As String, ByVal startDate As Date, ByVal EndDate As Date) As List(Of Integer)

        Dim aOrders As New List(Of Integer)

        Dim asDate As String = ""
        Dim aeDate As String = ""

        asDate = SQLDateFormatter(startDate)
        aeDate = SQLDateFormatter(EndDate, False)

        Dim aConnection As New OdbcConnection(myConnectionString)

        aConnection.Open()
        Using aConnection

            Dim aCommand As New OdbcCommand("SELECT DISTINCT InvoiceContactID FROM [Order] WHERE Status = 'F' AND nPaymentStatus = 10 AND [Date Ordered] BETWEEN ? AND ?")
            aCommand.Connection = aConnection
            aCommand.Parameters.AddWithValue("@StartDate", asDate)
            aCommand.Parameters.AddWithValue("@EndDate", aeDate)

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                While dr.Read()

                    ' The first and only column is the contact ID; CInt throws if it is NULL.
                    aOrders.Add(CInt(dr(0)))

                End While

            End Using
            dr.Close()

        End Using

        Return aOrders

    End Function

    ''' <summary>
    ''' Builds "year/MM/dd" with month and day padded to two digits, then appends a time. For month
    ''' 3 and day 5 the date part ends in "/03/05"; UseAMAsTime True adds " 00:00" and False adds "
    ''' 23:59". Seconds are never written.
    ''' </summary>
    Public Shared Function SQLDateFormatter(ByVal aDate As Date, Optional ByVal UseAMAsTime As Boolean = True) As String
        Dim sDate As String = String.Empty

        Dim Month As String = aDate.Month.ToString
        If Month.Length = 1 Then Month = "0" + Month

        Dim Day As String = aDate.Day.ToString
        If Day.Length = 1 Then Day = "0" + Day


        sDate = aDate.Year.ToString() + "/" + Month + "/" + Day
        If UseAMAsTime = True Then
            sDate &= " 00:00"
        Else
            sDate &= " 23:59"
        End If
        Return sDate
    End Function


    ''' <summary>
    ''' Matches InvoiceID against the InvoiceContactID column, returning every order invoiced to
    ''' that contact, lowest sequence number first.
    ''' </summary>
    Public Shared Function GetListByInvoiceID(ByVal myConnString As String, ByVal InvoiceID As Integer) As OrderList

        Dim aOrders As New OrderList

        Dim aConnection As New OdbcConnection(myConnString)

        aConnection.Open()
        Using aConnection

            Dim aCommand As New OdbcCommand("SELECT * FROM [Order] WHERE InvoiceContactID = ? ORDER BY [Order Sequence Number] ASC")
            aCommand.Connection = aConnection
            aCommand.Parameters.AddWithValue("@InvoiceContactID", InvoiceID)

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                While dr.Read()

                    aOrders.Add(FillDataRecord(dr))

                End While

            End Using
            dr.Close()

        End Using
        Return aOrders

    End Function
    ''' <summary>
    ''' The FromDate bound is that day at 00:00 and the test is a strict greater-than, so an order
    ''' stamped exactly at that midnight is left out while later times on the same day are kept.
    ''' </summary>
    Public Shared Function GetListByInvoiceIDFromDate(ByVal myConnString As String, ByVal InvoiceID As Integer, ByVal FromDate As Date) As OrderList

        Dim aOrders As New OrderList

        Dim aConnection As New OdbcConnection(myConnString)

        aConnection.Open()
        Using aConnection

            Dim aCommand As New OdbcCommand("SELECT * FROM [Order] WHERE InvoiceContactID = ? AND [Date Ordered] > ? ORDER BY [Order Sequence Number] ASC")
            aCommand.Connection = aConnection
            aCommand.Parameters.AddWithValue("@InvoiceContactID", InvoiceID)
            aCommand.Parameters.AddWithValue("@FromDate", SQLDateFormatter(FromDate))

            Dim dr As OdbcDataReader = aCommand.ExecuteReader()
            Using dr

                While dr.Read()

                    aOrders.Add(FillDataRecord(dr))

                End While

            End Using

            dr.Close()

        End Using
        Return aOrders
    End Function

    ''' <summary>
    ''' Counts orders for one email address inside a history window tied to the form's date picker.
    ''' BlIncompleted True counts orders with nPaymentStatus below 10; False counts those equal to
    ''' 10.
    ''' </summary>
    Public Shared Function OrderCountByEmail(ByRef myForm As CyviTiaForm, strEmail As String, Optional ByVal BlIncompleted As Boolean = True) As Integer


        Dim aStrConnString As String = myForm.myDatabaseManager.ConnString
        Dim OrderCount As Integer = 0
        Dim aOdbcConnection As OdbcConnection

        Dim aString As String = ""

        Dim aCommand As OdbcCommand
        ' The window starts at the picker date minus My.Settings.HistoryDays at 00:00 and ends at
        ' the picker date minus one day at 23:59. With HistoryDays 30 it covers the 30 days before
        ' the picker's day, leaving the picker's own day out.
        Dim aDateString As String = SQLDateFormatter(((myForm.DateTimePicker1.Value).AddDays(My.Settings.HistoryDays * -1)))
        Dim EndDateString As String = SQLDateFormatter((myForm.DateTimePicker1.Value).AddDays(-1), False)

        aString = String.Empty
        ' The LEFT JOIN is filtered on Person.[Email Address] in the WHERE clause, so an order
        ' with no matching Person row is never counted.
        aString = "SELECT  COUNT([Order].[Order Sequence Number]) as orderCount FROM [Order] " & _
            "LEFT JOIN Person ON [Order].[InvoiceContactID] = Person.ContactID WHERE Person.[Email Address] = ?"
        If BlIncompleted Then
            aString &= " AND  [Order].nPaymentStatus < 10"
        Else
            aString &= "  AND [Order].nPaymentStatus = 10"
        End If
        aString &= " AND [Order].[Date Ordered] BETWEEN ? AND ?"

        ' Grouping by the single email gives one row when anything matches and no row otherwise;
        ' ExecuteScalar then returns Nothing, which CInt turns into 0.
        aString &= " GROUP BY Person.[Email Address]"
        aOdbcConnection = New OdbcConnection(aStrConnString)

        aOdbcConnection.Open()
        Using aOdbcConnection

            aCommand = New OdbcCommand(aString)
            aCommand.Connection = aOdbcConnection
            aCommand.Parameters.AddWithValue("@Email", If(strEmail, String.Empty))
            aCommand.Parameters.AddWithValue("@StartDate", aDateString)
            aCommand.Parameters.AddWithValue("@EndDate", EndDateString)


            OrderCount = CInt(aCommand.ExecuteScalar())
        End Using
        Return OrderCount
    End Function
    ''' <summary>
    ''' Writes only [Order Number] and Status, keyed on the order's sequence number. It returns that
    ''' sequence number whenever the command does not throw and -1 when it does.
    ''' </summary>
    Public Shared Function Update(ByVal myConnectionString As String, ByVal aOrder As Order) As Integer

        Dim aConnection As New OdbcConnection(myConnectionString)

        Dim Result As Integer = 0

        aConnection.Open()

        Using aConnection

            Dim aSQLString As String = "UPDATE [Order] SET [Order Number]= ?, Status= ? WHERE [Order Sequence Number] = " & aOrder.OrderSequenceNumber
            Dim aCommand As New OdbcCommand(aSQLString, aConnection)

            aCommand.Parameters.Add("@OrderNumber", OdbcType.VarChar)
            aCommand.Parameters("@OrderNumber").Value = aOrder.OrderNumber

            aCommand.Parameters.Add("@Status", OdbcType.VarChar)
            aCommand.Parameters("@Status").Value = aOrder.Status

            Try

                ' RowsAffected is not checked, so a sequence number with no matching row still
                ' returns the sequence number rather than -1.
                Dim RowsAffected As Integer = aCommand.ExecuteNonQuery()
                Result = aOrder.OrderSequenceNumber

            Catch ex As Exception

                Result = -1

            End Try

        End Using

        aConnection.Close()

        Return Result

    End Function

    ''' <summary>
    ''' Returns -1 when the insert throws. Otherwise it returns the highest [Order Sequence Number]
    ''' read back after the insert.
    ''' </summary>
    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aOrder As Order) As Integer

        Dim aConnection As New OdbcConnection(myConnectionString)

        Dim Result As Integer = 0

        ' The new key is read on a separate connection before this one opens, as the current
        ' maximum plus one, and is written into [Order Sequence Number] below.
        Dim nSequenceNumber As Integer = GetNextOrderID(myConnectionString)

        aConnection.Open()

        Using aConnection

            Dim aSQLString As String = "INSERT INTO [Order] ([Order Sequence Number],[Order Number],Status,[Total Cost],[Order Total Cost],[Total Lines],[Date Ordered],[Date Received],InvoiceContactID,DeliverContactID,nPaymentStatus,nInvoiceStatus,nTotalItemsOrdered,nTotalItemsShipped,nTotalItemsCancelled,nTotalItemsBackOrdered) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Dim aCommand As New OdbcCommand(aSQLString, aConnection)

            ' Parameters are added in the column order of the INSERT list, since the sixteen
            ' placeholders are bound by position; moving one Add shifts every value after it into
            ' the wrong column.
            aCommand.Parameters.Add("@OrderSequenceNumber", OdbcType.VarChar)
            aCommand.Parameters("@OrderSequenceNumber").Value = nSequenceNumber

            aCommand.Parameters.Add("@OrderNumber", OdbcType.VarChar)
            aCommand.Parameters("@OrderNumber").Value = aOrder.OrderNumber

            aCommand.Parameters.Add("@Status", OdbcType.VarChar)
            aCommand.Parameters("@Status").Value = aOrder.Status

            aCommand.Parameters.Add("@TotalCost", OdbcType.VarChar)
            aCommand.Parameters("@TotalCost").Value = aOrder.TotalCost

            aCommand.Parameters.Add("@OrderTotalCost", OdbcType.VarChar)
            aCommand.Parameters("@OrderTotalCost").Value = aOrder.OrderTotalCost

            aCommand.Parameters.Add("@TotalLines", OdbcType.VarChar)
            aCommand.Parameters("@TotalLines").Value = aOrder.TotalLines

            aCommand.Parameters.Add("@DateOrdered", OdbcType.VarChar)
            aCommand.Parameters("@DateOrdered").Value = aOrder.DateOrdered

            aCommand.Parameters.Add("@DateReceived", OdbcType.VarChar)
            aCommand.Parameters("@DateReceived").Value = aOrder.DateReceived

            aCommand.Parameters.Add("@InvoiceContactID", OdbcType.VarChar)
            aCommand.Parameters("@InvoiceContactID").Value = aOrder.InvoiceContactID

            aCommand.Parameters.Add("@DeliverContactID", OdbcType.VarChar)
            aCommand.Parameters("@DeliverContactID").Value = aOrder.DeliverContactID

            aCommand.Parameters.Add("@nPaymentStatus", OdbcType.VarChar)
            aCommand.Parameters("@nPaymentStatus").Value = aOrder.nPaymentStatus

            aCommand.Parameters.Add("@nInvoiceStatus", OdbcType.VarChar)
            aCommand.Parameters("@nInvoiceStatus").Value = aOrder.nInvoiceStatus

            aCommand.Parameters.Add("@nTotalItemsOrdered", OdbcType.VarChar)
            aCommand.Parameters("@nTotalItemsOrdered").Value = aOrder.nTotalItemsOrdered

            aCommand.Parameters.Add("@nTotalItemsShipped", OdbcType.VarChar)
            aCommand.Parameters("@nTotalItemsShipped").Value = aOrder.nTotalItemsShipped

            aCommand.Parameters.Add("@nTotalItemsCancelled", OdbcType.VarChar)
            aCommand.Parameters("@nTotalItemsCancelled").Value = aOrder.nTotalItemsCancelled

            aCommand.Parameters.Add("@nTotalItemsBackOrdered", OdbcType.VarChar)
            aCommand.Parameters("@nTotalItemsBackOrdered").Value = aOrder.nTotalItemsBackOrdered

            Try

                Dim RowsAffected As Integer = aCommand.ExecuteNonQuery()
                Result = GetMostRecentOrderID(myConnectionString)

            Catch ex As Exception

                Result = -1

            End Try

        End Using

        aConnection.Close()

        Return Result

    End Function

    ''' <summary>
    ''' Reads only the first row of the descending sort, so the result is the current maximum plus
    ''' one. An empty table gives 1.
    ''' </summary>
    Public Shared Function GetNextOrderID(ByVal myConnectionString As String) As Integer

        Dim Result As Integer = -1

        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()

        Using myConnection

            ' Only the first row of the descending sort is read: if the highest existing number is
            ' 41, the result is 42.
            Dim myCommand As New OdbcCommand("SELECT [Order Sequence Number] FROM [Order] ORDER BY [Order Sequence Number] DESC")
            myCommand.Connection = myConnection

            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader

                If myDataReader.Read() Then
                    Result = CInt(myDataReader("Order Sequence Number")) + 1
                Else
                    Result = 1
                End If

            End Using
            myDataReader.Close()

        End Using

        Return Result

    End Function

    ''' <summary>
    ''' Returns the current maximum [Order Sequence Number] without adding 1. It throws on an empty
    ''' table.
    ''' </summary>
    Public Shared Function GetMostRecentOrderID(ByVal myConnectionString As String) As Integer

        Dim Result As Integer = -1

        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()

        Using myConnection

            ' Selects every column but reads only the sequence number from the first, highest row.
            Dim myCommand As New OdbcCommand("SELECT * FROM [Order] ORDER BY [Order Sequence Number] DESC")
            myCommand.Connection = myConnection

            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader

                myDataReader.Read()

                Result = CInt(myDataReader("Order Sequence Number"))

            End Using
            myDataReader.Close()

        End Using

        Return Result

    End Function

    ''' <summary>
    ''' Loads one order by sequence number. The result of Read is not checked, so when no row
    ''' matches, FillDataRecord reads from a reader with no current row and throws.
    ''' </summary>
    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nOrderID As Integer) As Order

        Dim myOrder As New Order

        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()

        Using myConnection

            Dim myCommand As New OdbcCommand("SELECT * FROM [Order] WHERE [Order Sequence Number] = ?")
            myCommand.Connection = myConnection
            myCommand.Parameters.AddWithValue("@nOrderID", nOrderID)

            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader

                myDataReader.Read()

                myOrder = FillDataRecord(myDataReader)

            End Using
            myDataReader.Close()

        End Using

        Return myOrder

    End Function



    ''' <summary>
    ''' Maps the current row to a new Order by column name. [Order Sequence Number] is read with
    ''' GetInt32 and must be a non-null integer; every other column is copied only when not NULL, so
    ''' a NULL leaves that Order property at its initial value.
    ''' </summary>
    Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As Order

        Dim myOrder As New Order()
        myOrder.OrderSequenceNumber = myDataRecord.GetInt32(myDataRecord.GetOrdinal("Order Sequence Number"))

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Order Number")) Then myOrder.OrderNumber = CStr(myDataRecord.GetValue(myDataRecord.GetOrdinal("Order Number")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Status")) Then myOrder.Status = CStr(myDataRecord.GetValue(myDataRecord.GetOrdinal("Status")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Total Cost")) Then myOrder.TotalCost = CDec(myDataRecord.GetValue(myDataRecord.GetOrdinal("Total Cost")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Order Total Cost")) Then myOrder.OrderTotalCost = CDec(myDataRecord.GetValue(myDataRecord.GetOrdinal("Order Total Cost")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Total Lines")) Then myOrder.TotalLines = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("Total Lines")))
        ' Both date columns are copied as text through CStr, so their format follows the driver's
        ' conversion of the stored value.
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Date Ordered")) Then myOrder.DateOrdered = CStr(myDataRecord.GetValue(myDataRecord.GetOrdinal("Date Ordered")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Date Received")) Then myOrder.DateReceived = CStr(myDataRecord.GetValue(myDataRecord.GetOrdinal("Date Received")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("InvoiceContactID")) Then myOrder.InvoiceContactID = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("InvoiceContactID")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("DeliverContactID")) Then myOrder.DeliverContactID = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("DeliverContactID")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nPaymentStatus")) Then myOrder.nPaymentStatus = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nPaymentStatus")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nInvoiceStatus")) Then myOrder.nInvoiceStatus = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nInvoiceStatus")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nTotalItemsOrdered")) Then myOrder.nTotalItemsOrdered = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nTotalItemsOrdered")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nTotalItemsShipped")) Then myOrder.nTotalItemsShipped = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nTotalItemsShipped")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nTotalItemsCancelled")) Then myOrder.nTotalItemsCancelled = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nTotalItemsCancelled")))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nTotalItemsBackOrdered")) Then myOrder.nTotalItemsBackOrdered = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nTotalItemsBackOrdered")))

        Return myOrder

    End Function

End Class

End Namespace
