' Reads and writes the AlsoBought table over ODBC, whose rows pair an sProductRef with an
' sAlsoBoughtRef, an nOrder value and a bLocked flag. All reads pass through the private
' FillDataRecord mapper: GetList returns every row grouped by product, GetListbyProduct returns
' one product's rows, and GetItem returns a single row by nID. Insert does not use the caller's
' nID; it first calls GetNewnID, which opens a second connection and returns one more than the
' highest nID then stored. Each public method opens its own connection from the given string and
' disposes it through Using, so nothing is shared between calls.
Namespace garvidex.Actinic.DAL
Public Class AlsoBoughtDB
  ''' <summary>
  ''' Sorting by sProductRef and then nOrder keeps each product's rows together, in nOrder sequence
  ''' within the group.
  ''' </summary>
  Public Shared Function GetList(ByVal myConnectionString As String) As BOL.AlsoBoughtList

    Dim myList As New BOL.AlsoBoughtList

    ' Create a new database connection:
    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)

    ' Open the connection:
    sqlConnect.Open()

    Using sqlConnect

      ' Create a new database command:
      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT * FROM AlsoBought ORDER BY sProductRef,[nOrder] ASC")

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
  ''' prodRef is bound to the single ? marker, so a reference matching no row gives an empty list;
  ''' results follow nOrder ascending.
  ''' </summary>
  Public Shared Function GetListbyProduct(ByVal myConnectionString As String, ByVal prodRef As String) As BOL.AlsoBoughtList

    Dim myList As New BOL.AlsoBoughtList

    ' Create a new database connection:
    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)

    ' Open the connection:
    sqlConnect.Open()

    Using sqlConnect

      ' Create a new database command:
      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT * FROM AlsoBought WHERE sProductRef = ? ORDER BY [nOrder] ASC")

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
  ''' The loop keeps the last row read, and with no match the empty AlsoBought created above is
  ''' returned; nID is sent as an Int parameter.
  ''' </summary>
  Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As BOL.AlsoBought

    Dim myItem As New BOL.AlsoBought

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    sqlConnect.Open()

    Using sqlConnect

      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT * FROM AlsoBought WHERE [nID] = ?")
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
  ''' Returns True only if a row with this nID was removed; database errors are not caught here.
  ''' </summary>
  Public Shared Function Delete(ByVal myConnectionString As String, ByVal nID As Integer) As Boolean

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      Dim SCommand As String = "DELETE  FROM AlsoBought WHERE [nID] = " & nID
      Dim sqlComm As New Data.Odbc.OdbcCommand(SCommand)
      sqlComm.Connection = sqlConnect

      If sqlComm.ExecuteNonQuery > 0 Then
        success = True
      End If

    End Using

    Return success

  End Function

  ''' <summary>
  ''' Removes every AlsoBought row for the product in one statement and returns False when the
  ''' product had none, so False here need not mean an error.
  ''' </summary>
  Public Shared Function DeleteForProduct(ByVal myConnectionString As String, ByVal sProdRef As String) As Boolean

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      Dim SCommand As String = "DELETE FROM AlsoBought WHERE [sProductRef] = ?"
      Dim sqlComm As New Data.Odbc.OdbcCommand(SCommand)
      sqlComm.Connection = sqlConnect
      sqlComm.Parameters.AddWithValue("@sProductRef", sProdRef)

      If sqlComm.ExecuteNonQuery > 0 Then
        success = True
      End If

    End Using

    Return success

  End Function

  Public Shared Function Update(ByVal myConnectionString As String, ByVal aAlsoBought As BOL.AlsoBought) As Boolean


    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      ' The five ? markers are bound by position, so parameters are added in the order the SET
      ' list and WHERE clause use them, with nID last.
      Dim SCommand As String = "UPDATE AlsoBought SET  sProductRef = ?, sAlsoBoughtRef = ?, nOrder = ?, bLocked = ? WHERE (nID = ?)"
      Dim sqlComm As New Data.Odbc.OdbcCommand(SCommand, sqlConnect)
      sqlComm.Parameters.Add("@sProductRef", Data.Odbc.OdbcType.VarChar)
      sqlComm.Parameters("@sProductRef").Value = aAlsoBought.sProductRef
      sqlComm.Parameters.Add("@sAlsoBoughtRef", Data.Odbc.OdbcType.VarChar)
      sqlComm.Parameters("@sAlsoBoughtRef").Value = aAlsoBought.sAlsoBoughtRef
      sqlComm.Parameters.Add("@nOrder", Data.Odbc.OdbcType.Numeric)
      sqlComm.Parameters("@nOrder").Value = aAlsoBought.nOrder
      sqlComm.Parameters.Add("@bLocked", Data.Odbc.OdbcType.Bit)
      sqlComm.Parameters("@bLocked").Value = aAlsoBought.bLocked
      sqlComm.Parameters.Add("@nID", Data.Odbc.OdbcType.Int)
      sqlComm.Parameters("@nID").Value = aAlsoBought.nID

      Dim ChgCount As Integer
      ' success only records that no exception occurred; ChgCount is not checked, so an nID
      ' matching no row still returns True, and any error returns False instead of propagating.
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
  ''' The new row's nID comes from GetNewnID, read on its own connection before this INSERT runs;
  ''' aAlsoBought.nID is ignored, and the new value is not written back to aAlsoBought.
  ''' </summary>
  Public Shared Function Insert(ByVal myConnectionString As String, ByVal aAlsoBought As BOL.AlsoBought) As Boolean

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      Dim sCommand As String
      sCommand = "INSERT INTO AlsoBought (nID, sProductRef, sAlsoBoughtRef, nOrder, bLocked) VALUES (?, ?, ?, ?, ?)"
      Dim sqlComm As New Data.Odbc.OdbcCommand(sCommand, sqlConnect)
      ' ODBC binds by position, so these parameters must follow the column list order nID,
      ' sProductRef, sAlsoBoughtRef, nOrder, bLocked.
      sqlComm.Parameters.AddWithValue("@nID", GetNewnID(myConnectionString))
      sqlComm.Parameters.AddWithValue("@sProductRef", aAlsoBought.sProductRef)
      sqlComm.Parameters.AddWithValue("@sAlsoBoughtRef", aAlsoBought.sAlsoBoughtRef)
      sqlComm.Parameters.AddWithValue("@nOrder", aAlsoBought.nOrder)
      sqlComm.Parameters.AddWithValue("@bLocked", aAlsoBought.bLocked)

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
  ''' Reads nID values highest first and uses only the first: with stored IDs 3, 7 and 12 the result
  ''' is 13, and an empty table gives 1.
  ''' </summary>
  Public Shared Function GetNewnID(ByVal myConnectionString As String) As Integer

    Dim nNewID As Integer = 0

    '' Create a new database connection:
    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)

    '' Open the connection:
    sqlConnect.Open()

    Using sqlConnect

      '' Create a new database command:
      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT nID FROM AlsoBought ORDER BY nID DESC")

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
            '' No also bought items in database
            nNewID = 1
          End If

        End Using
      Catch ex As Exception
        ' Any failure while reading is rethrown as a new Exception whose message carries the
        ' original message after a line break.
        Throw New Exception("Error getting new ID from database. Please contact garvidex with the following details: " & vbCrLf & ex.Message)
      End Try

      'Close the reader
      myReader.Close()

    End Using

    Return nNewID

  End Function

  ''' <summary>
  ''' Columns other than nID are copied only when they are not NULL and otherwise keep the
  ''' constructor's defaults.
  ''' </summary>
  Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As BOL.AlsoBought

    Dim myItem As New BOL.AlsoBought()

    ' nID is read with GetInt32 and no NULL check, so a NULL nID throws; the "nId" lookup still
    ' finds nID because GetOrdinal retries case-insensitively when no exact match exists.
    myItem.nID = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nId"))

    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sProductRef")) Then
      myItem.sProductRef = myDataRecord.GetString(myDataRecord.GetOrdinal("sProductRef"))
    End If
    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sAlsoBoughtRef")) Then
      myItem.sAlsoBoughtRef = myDataRecord.GetString(myDataRecord.GetOrdinal("sAlsoBoughtRef"))
    End If
    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nOrder")) Then
      myItem.nOrder = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nOrder")))
    End If
    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bLocked")) Then
      myItem.bLocked = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bLocked"))
    End If

    Return myItem

  End Function

End Class

End Namespace
