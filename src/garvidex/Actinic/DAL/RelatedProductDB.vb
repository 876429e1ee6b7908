' Reads and writes the RelatedProducts table over ODBC, whose rows pair an sProductRef with an
' sRelatedProductRef and an nOrder value. GetList, GetListbyProduct and GetItem turn rows into
' BOL.RelatedProduct objects through the private FillDataRecord mapper, while Update and the two
' deletes match rows by nID or by product reference. Insert ignores the caller's nID and first
' asks GetNewnID, on a separate connection, for one more than the highest stored nID. Each public
' method opens and disposes its own connection, so no state is shared between calls.
Namespace garvidex.Actinic.DAL
Public Class RelatedProductDB

  ''' <summary>
  ''' Ordering by sProductRef then nOrder groups each product's rows and keeps them in nOrder
  ''' sequence.
  ''' </summary>
  Public Shared Function GetList(ByVal myConnectionString As String) As BOL.RelatedProductList

    Dim myList As New BOL.RelatedProductList

    ' Create a new database connection:
    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)

    ' Open the connection:
    sqlConnect.Open()

    Using sqlConnect

      ' Create a new database command:
      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT * FROM Relatedproducts ORDER BY sProductRef,[nORder] ASC")

      ' Assign the connection to the command object:
      sqlComm.Connection = sqlConnect

      ' Create a database reader and execute the command:
      Dim myReader As Data.Odbc.OdbcDataReader = sqlComm.ExecuteReader()

      Using myReader

        ' Read each record into the list:
        Do While myReader.Read
          myList.Add(FillDataRecord(myReader))
        Loop

      End Using

      myReader.Close()

    End Using

    Return myList

  End Function

  ''' <summary>
  ''' Unlike GetList, this sorts by nID rather than nOrder, so a product's rows come back in ID
  ''' sequence; an unmatched prodRef gives an empty list.
  ''' </summary>
  Public Shared Function GetListbyProduct(ByVal myConnectionString As String, ByVal prodRef As String) As BOL.RelatedProductList

    Dim myList As New BOL.RelatedProductList

    ' Create a new database connection:
    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)

    ' Open the connection:
    sqlConnect.Open()

    Using sqlConnect

      ' Create a new database command:
      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT * FROM Relatedproducts WHERE sProductRef = ? ORDER BY [nID] ASC")

      ' Assign the connection to the command object:
      sqlComm.Connection = sqlConnect
      sqlComm.Parameters.Add("@sProductRef", Data.Odbc.OdbcType.VarChar)
      sqlComm.Parameters("@sProductRef").Value = prodRef
      ' Create a database reader and execute the command:
      Dim myReader As Data.Odbc.OdbcDataReader = sqlComm.ExecuteReader()

      Using myReader

        ' Read each record into the list:
        Do While myReader.Read
          myList.Add(FillDataRecord(myReader))
        Loop

      End Using

      myReader.Close()

    End Using

    Return myList

  End Function

  ''' <summary>
  ''' With no matching row, the empty RelatedProduct constructed above is returned; if several rows
  ''' matched, the loop would leave the last one in myItem.
  ''' </summary>
  Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As BOL.RelatedProduct

    Dim myItem As New BOL.RelatedProduct

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    sqlConnect.Open()

    Using sqlConnect

      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT * FROM Relatedproducts WHERE [nID] = ?")
      sqlComm.Connection = sqlConnect


      sqlComm.Parameters.Add("@nId", Data.Odbc.OdbcType.Int)
      sqlComm.Parameters("@nId").Value = nID

      Dim myReader As Data.Odbc.OdbcDataReader = sqlComm.ExecuteReader()

      Using myReader
        Do While myReader.Read()
          myItem = FillDataRecord(myReader)
        Loop
      End Using

      myReader.Close()

    End Using

    Return myItem

  End Function

  ''' <summary>
  ''' Returns True only when a row was removed; errors are not caught and reach the caller.
  ''' </summary>
  Public Shared Function Delete(ByVal myConnectionString As String, ByVal nID As Integer) As Boolean

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      Dim SCommand As String = "DELETE  FROM RelatedProducts WHERE [nID] = " & nID
      Dim sqlComm As New Data.Odbc.OdbcCommand(SCommand)
      sqlComm.Connection = sqlConnect


      If sqlComm.ExecuteNonQuery > 0 Then
        success = True
      End If

    End Using

    Return success

  End Function

  ''' <summary>
  ''' Deletes all rows for the product at once; False means none existed, not necessarily a failure.
  ''' </summary>
  Public Shared Function DeleteForProduct(ByVal myConnectionString As String, ByVal sProdRef As String) As Boolean

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      Dim SCommand As String = "DELETE FROM RelatedProducts WHERE [sProductRef] = ?"
      Dim sqlComm As New Data.Odbc.OdbcCommand(SCommand)
      sqlComm.Connection = sqlConnect
      sqlComm.Parameters.AddWithValue("@sProductRef", sProdRef)

      If sqlComm.ExecuteNonQuery > 0 Then
        success = True
      End If

    End Using

    Return success

  End Function

  Public Shared Function Update(ByVal myConnectionString As String, ByVal aRelatedProduct As BOL.RelatedProduct) As Boolean


    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      ' The four ? markers bind by position, so sProductRef, sRelatedProductRef, nOrder and then
      ' nID must be added in that order; the @ names are only keys in the parameter collection.
      Dim SCommand As String = "UPDATE RelatedProducts SET  sProductRef = ?, sRelatedProductRef = ?, nOrder = ? WHERE (nID = ?)"
      Dim sqlComm As New Data.Odbc.OdbcCommand(SCommand, sqlConnect)
      sqlComm.Parameters.Add("@sProductRef", Data.Odbc.OdbcType.VarChar)
      sqlComm.Parameters("@sProductRef").Value = aRelatedProduct.sProductRef
      sqlComm.Parameters.Add("@sRelatedProductRef", Data.Odbc.OdbcType.VarChar)
      sqlComm.Parameters("@sRelatedProductRef").Value = aRelatedProduct.sRelatedProductRef
      sqlComm.Parameters.Add("@nOrder", Data.Odbc.OdbcType.Numeric)
      sqlComm.Parameters("@nOrder").Value = aRelatedProduct.nOrder
      sqlComm.Parameters.Add("@nID", Data.Odbc.OdbcType.Int)
      sqlComm.Parameters("@nID").Value = aRelatedProduct.nID

      Dim ChgCount As Integer
      ' ChgCount is not inspected, so success is True whenever no exception occurs, even if no row
      ' had this nID; errors are swallowed and give False.
      Try
        ChgCount = sqlComm.ExecuteNonQuery
        success = True
      Catch ex As Exception
        success = False
      End Try

    End Using

    sqlConnect.Close()

    Return success

  End Function

  ''' <summary>
  ''' The new nID comes from GetNewnID before the INSERT runs, so aRelatedProduct.nID is ignored and
  ''' is not updated with the stored value.
  ''' </summary>
  Public Shared Function Insert(ByVal myConnectionString As String, ByVal aRelatedProduct As BOL.RelatedProduct) As Boolean

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      Dim sCommand As String
      sCommand = "INSERT INTO RelatedProducts (nID, sProductRef, sRelatedProductRef, nOrder) VALUES (?, ?, ?, ?)"
      Dim sqlComm As New Data.Odbc.OdbcCommand(sCommand, sqlConnect)
      sqlComm.Parameters.Add("@nID", Data.Odbc.OdbcType.Int)
      ' GetNewnID opens a second connection of its own while this one is already open.
      sqlComm.Parameters("@nID").Value = GetNewnID(myConnectionString)
      sqlComm.Parameters.Add("@sProductRef", Data.Odbc.OdbcType.VarChar)
      sqlComm.Parameters("@sProductRef").Value = aRelatedProduct.sProductRef
      sqlComm.Parameters.Add("@sRelatedProductRef", Data.Odbc.OdbcType.VarChar)
      sqlComm.Parameters("@sRelatedProductRef").Value = aRelatedProduct.sRelatedProductRef
      sqlComm.Parameters.Add("@nOrder", Data.Odbc.OdbcType.Int)
      sqlComm.Parameters("@nOrder").Value = aRelatedProduct.nOrder

      Dim ChgCount As Integer
      Try
        ChgCount = sqlComm.ExecuteNonQuery
        success = True
      Catch ex As Exception
        success = False
      End Try

    End Using

    sqlConnect.Close()

    Return success

  End Function

  ''' <summary>
  ''' Takes the first nID from a descending sort and adds 1: stored IDs 2, 5 and 9 give 10, and an
  ''' empty table gives 1.
  ''' </summary>
  Public Shared Function GetNewnID(ByVal myConnectionString As String) As Integer

    Dim nNewID As Integer = 0

    '' Create a new database connection:
    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)

    '' Open the connection:
    sqlConnect.Open()

    Using sqlConnect

      '' Create a new database command:
      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT [nID] FROM [RelatedProducts] ORDER BY [nID] DESC")

      '' Assign the connection to the command object:
      sqlComm.Connection = sqlConnect

      '' Create a database reader and execute the command:
      Dim myReader As Data.Odbc.OdbcDataReader = sqlComm.ExecuteReader()

      Try
        Using myReader

          If myReader.HasRows Then

            'Read highest nID
            myReader.Read()

            nNewID = CInt(myReader("nID")) + 1

          Else
            '' No related products in database
            nNewID = 1
          End If

        End Using
      Catch ex As Exception
        ' Read errors are rethrown as a new Exception with the original message appended after a
        ' line break.
        Throw New Exception("Error getting new ID from database. Please contact garvidex with the following details: " & vbCrLf & ex.Message)
      End Try

      'Close the reader
      myReader.Close()

    End Using

    Return nNewID

  End Function

  ''' <summary>
  ''' NULL sProductRef, sRelatedProductRef or nOrder values leave the constructor's values in place.
  ''' </summary>
  Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As BOL.RelatedProduct

    Dim myItem As New BOL.RelatedProduct()

    ' A NULL nID makes GetInt32 throw; "nId" resolves to the nID column because GetOrdinal falls
    ' back to case-insensitive matching.
    myItem.nID = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nId"))

    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sProductRef")) Then
      myItem.sProductRef = myDataRecord.GetString(myDataRecord.GetOrdinal("sProductRef"))
    End If
    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sRelatedProductRef")) Then
      myItem.sRelatedProductRef = myDataRecord.GetString(myDataRecord.GetOrdinal("sRelatedProductRef"))
    End If
    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nOrder")) Then
      ' nOrder goes through GetValue and CInt rather than GetInt32, so a numeric column value of
      ' another type is converted to Integer, with CInt rounding any fraction.
      myItem.nOrder = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nOrder")))
    End If

    Return myItem

  End Function

End Class
End Namespace
