' Reads, updates and inserts rows of the OrderDetail table over ODBC, turning each result row into
' a BOL.OrderDetail. Every public method opens its own connection from the given connection string
' and closes it before returning, so calls share no state. The read methods pass every row through
' FillDataRecord, which expects the full column set that SELECT * returns. Update and Insert bind
' their values to positional ? markers and return -1 when execution throws. A failure to open the
' connection still throws to the caller.
Imports System.Data.Odbc

Namespace garvidex.Actinic.DAL
Public Class OrderDetailDB


#Region "Get"

    ''' <summary>
    ''' Returns every order detail in ascending OrderDetailID order; an empty table gives an empty
    ''' list, not Nothing.
    ''' </summary>
    Public Shared Function GetList(ByVal myConnectionString As String) As BOL.OrderDetailList
        Dim ret As New BOL.OrderDetailList()

        Const sqlQuery As String = "SELECT * FROM [OrderDetail] ORDER BY [OrderDetailID] ASC"
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open runs before the Using block, so if it throws there is nothing to dispose yet and
        ' the exception goes to the caller.
        myConnection.Open()
        Using myConnection


            Dim myCommand As New OdbcCommand(sqlQuery)
            myCommand.Connection = myConnection


            ' The command runs only after its Connection has been set on the line above; without
            ' it, ExecuteReader has no connection to run on.
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader


            Using myDataReader


                ' Each Read moves to one new row, and FillDataRecord maps the row the reader is on
                ' at that moment, so it must not advance the reader itself.
                While myDataReader.Read

                    ret.Add(FillDataRecord(myDataReader))
                End While

            End Using

            myDataReader.Close()

        End Using
        Return ret
    End Function


    ''' <summary>
    ''' Returns the details whose OrderSequenceNumber equals OrderNumber, compared as text, in
    ''' OrderDetailID order; no match gives an empty list.
    ''' </summary>
    Public Shared Function GetListByOrderNumber(ByVal myConnectionString As String, ByVal OrderNumber As String) As BOL.OrderDetailList
        Dim ret As New BOL.OrderDetailList()

        Const sqlQuery As String = "SELECT * FROM [OrderDetail] WHERE OrderSequenceNumber = ? ORDER BY [OrderDetailID] ASC"
        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection
            Dim param As System.Data.Odbc.OdbcParameter

            Dim myCommand As New OdbcCommand(sqlQuery)
            myCommand.Connection = myConnection

            ' ODBC binds parameters by position, not by name, so this name is only a label; the
            ' single value fills the one ? marker.
            param = myCommand.Parameters.Add("@OrderNumber", System.Data.Odbc.OdbcType.VarChar)
            param.Value = OrderNumber
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader


            Using myDataReader


                While myDataReader.Read

                    ret.Add(FillDataRecord(myDataReader))
                End While

            End Using

            myDataReader.Close()

        End Using
        Return ret
    End Function


#End Region

#Region "Update"

    ''' <summary>
    ''' Writes the detail's OrderSequenceNumber and Status onto the row with its OrderDetailID;
    ''' other columns keep their stored values.
    ''' </summary>
    Public Shared Function Update(ByVal myConnectionString As String, ByVal aOrderDetail As BOL.OrderDetail) As Integer
        Dim myConnection As New OdbcConnection(myConnectionString)
        Dim updatedRows As Integer = 0
        myConnection.Open()
        Using myConnection
            Dim param As System.Data.Odbc.OdbcParameter

            Dim sqlQuery As String = "UPDATE [OrderDetail] SET                 " & _
                                         "OrderSequenceNumber= ?, " & _
                                         "Status= ? " & _
                                   "WHERE [OrderDetailID] = ?"

            ' The three parameters below must be added in the same order as the ? markers:
            ' sequence number, status, then ID.
            Dim myCommand As New OdbcCommand(sqlQuery, myConnection)

            param = myCommand.Parameters.Add("@OrderNumber", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aOrderDetail.OrderSequenceNumber


            param = myCommand.Parameters.Add("@Status", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aOrderDetail.Status

            myCommand.Parameters.AddWithValue("@OrderDetailID", aOrderDetail.OrderDetailID)

            ' Only execution is guarded here; an error from the earlier Open call is not caught
            ' and reaches the caller.
            Try
                Dim rowCount As Integer = myCommand.ExecuteNonQuery()
                ' On success the result is the detail's OrderSequenceNumber converted to Integer,
                ' whatever the affected row count was, so an update that matched no row also takes
                ' this path.
                updatedRows = aOrderDetail.OrderSequenceNumber
            Catch ex As Exception
                updatedRows = -1 ' Invalid human id, used as the error code

            End Try
        End Using
        myConnection.Close()
        Return updatedRows
    End Function

#End Region

#Region "Insert"
    ''' <summary>
    ''' Adds a row built from five of the detail's fields; OrderDetailID, TotalCost and the other
    ''' columns are not given by this statement. Returns 0 on success and -1 if execution throws.
    ''' </summary>
    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aOrderDetail As BOL.OrderDetail) As Integer

        Dim myConnection As New OdbcConnection(myConnectionString)
        Dim insertedRows As Integer = 0

        myConnection.Open()
        Using myConnection

            Dim param As System.Data.Odbc.OdbcParameter


            Dim sqlQuery As String = "INSERT INTO [OrderDetail] (OrderSequenceNumber, " & _
                                      "Status, ProductReference, QuantityOrdered, Price) VALUES (?,?,?,?,?)"

            Dim myCommand As New OdbcCommand(sqlQuery, myConnection)


            param = myCommand.Parameters.Add("@OrderNumber", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aOrderDetail.OrderSequenceNumber

            param = myCommand.Parameters.Add("@Status", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aOrderDetail.Status

            ' AddWithValue infers the ODBC type from each value's .NET type; these three calls
            ' fill the last three ? markers in order.
            myCommand.Parameters.AddWithValue("@ProductReference", aOrderDetail.ProductReference)
            myCommand.Parameters.AddWithValue("@QuantityOrdered", aOrderDetail.QuantityOrdered)
            myCommand.Parameters.AddWithValue("@Price", aOrderDetail.Price)

            Try

                Dim rowCount As Integer = myCommand.ExecuteNonQuery()
                insertedRows = 0
            Catch ex As Exception
                insertedRows = -1

            End Try
        End Using

        myConnection.Close()
        Return insertedRows

    End Function

#End Region

#Region "Fill From Reader"

    ''' <summary>
    ''' Never returns Nothing: with no matching row, the caller gets a new OrderDetail with its
    ''' default field values.
    ''' </summary>
    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal OrderDetailID As Integer) As BOL.OrderDetail
        Dim ret As New BOL.OrderDetail

        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection
            Dim sqlquery As String = "SELECT * FROM [OrderDetail] WHERE [OrderDetailID] = ?"
            Dim myCommand As New OdbcCommand(sqlquery)
            myCommand.Connection = myConnection
            myCommand.Parameters.AddWithValue("@OrderDetailID", OrderDetailID)
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader
            ' HasRows guards the single Read; if several rows matched, only the first is mapped.
            If myDataReader.HasRows Then
                myDataReader.Read()
                ret = FillDataRecord(myDataReader)
            End If
            myDataReader.Close()
        End Using
        Return ret

    End Function
    ''' <summary>
    ''' Builds an OrderDetail from the reader's current row. GetOrdinal throws if a named column is
    ''' missing, so the query must return every column read here, including the names with spaces,
    ''' "Tax 1" and "Tax 2".
    ''' </summary>
    Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As BOL.OrderDetail
        Dim myOrderDetail As New BOL.OrderDetail()




        ' OrderDetailID is read with no null check, so it must hold a non-null integer. The other
        ' columns are read only when non-null and otherwise keep the object's default.
        myOrderDetail.OrderDetailID = myDataRecord.GetInt32(myDataRecord.GetOrdinal("OrderDetailID"))

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Status"))) Then
            myOrderDetail.Status = myDataRecord.GetValue(myDataRecord.GetOrdinal("Status"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("OrderSequenceNumber"))) Then
            myOrderDetail.OrderSequenceNumber = myDataRecord.GetValue(myDataRecord.GetOrdinal("OrderSequenceNumber"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("ProductReference"))) Then
            myOrderDetail.ProductReference = myDataRecord.GetValue(myDataRecord.GetOrdinal("ProductReference"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("QuantityOrdered"))) Then
            myOrderDetail.QuantityOrdered = myDataRecord.GetValue(myDataRecord.GetOrdinal("QuantityOrdered"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Price"))) Then
            myOrderDetail.Price = myDataRecord.GetValue(myDataRecord.GetOrdinal("Price"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("TotalCost"))) Then
            myOrderDetail.TotalCost = myDataRecord.GetValue(myDataRecord.GetOrdinal("TotalCost"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("DateInput"))) Then
            myOrderDetail.DateInput = myDataRecord.GetValue(myDataRecord.GetOrdinal("DateInput"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("QuantityShipped"))) Then
            myOrderDetail.QuantityShipped = myDataRecord.GetValue(myDataRecord.GetOrdinal("QuantityShipped"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("QuantityCancelled"))) Then
            myOrderDetail.QuantityCancelled = myDataRecord.GetValue(myDataRecord.GetOrdinal("QuantityCancelled"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("TaxTreatment"))) Then
            myOrderDetail.TaxTreatment = myDataRecord.GetValue(myDataRecord.GetOrdinal("TaxTreatment"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Tax 1"))) Then
            myOrderDetail.Tax1 = myDataRecord.GetValue(myDataRecord.GetOrdinal("Tax 1"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Tax 2"))) Then
            myOrderDetail.Tax2 = myDataRecord.GetValue(myDataRecord.GetOrdinal("Tax 2"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nSequenceNumber"))) Then
            myOrderDetail.nSequenceNumber = myDataRecord.GetValue(myDataRecord.GetOrdinal("nSequenceNumber"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sProductDescription"))) Then
            myOrderDetail.sProductDescription = myDataRecord.GetValue(myDataRecord.GetOrdinal("sProductDescription"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nComponentParentID"))) Then
            myOrderDetail.nComponentParentID = myDataRecord.GetValue(myDataRecord.GetOrdinal("nComponentParentID"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bIsComponent"))) Then
            ' This column is read with GetBoolean rather than GetValue, so the driver must return
            ' it in a form GetBoolean accepts.
            myOrderDetail.bIsComponent = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bIsComponent"))
        End If

        Return myOrderDetail
    End Function
#End Region

End Class
End Namespace
