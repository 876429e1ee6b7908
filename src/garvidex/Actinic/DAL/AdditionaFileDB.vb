' Reads and writes rows of the Additional Files table over ODBC, turning each row into a
' BOL.AdditionalFile through the private FillDataRecord mapper that GetList and GetItem share.
' Each public method opens its own connection from the supplied connection string and releases it
' through a Using block, so no state is kept between calls. Insert takes nID from the caller,
' while Update and Delete locate the row by that same nID.
Namespace garvidex.Actinic.DAL
Public Class AdditionaFileDB

  ''' <summary>
  ''' Returns every row with the highest nID first; an empty table yields an empty list.
  ''' </summary>
  Public Shared Function GetList(ByVal myConnectionString As String) As BOL.AdditionalFileList

    Dim myList As New BOL.AdditionalFileList

    ' Create a new database connection:
    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)

    ' Open the connection:
    sqlConnect.Open()

    Using sqlConnect

      ' Create a new database command:
      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT * FROM [Additional Files] ORDER BY [nID] DESC")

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
  ''' With no row for this nID, the freshly constructed AdditionalFile is returned unchanged; with a
  ''' match, only the first row is read.
  ''' </summary>
  Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As BOL.AdditionalFile

    Dim myItem As New BOL.AdditionalFile

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    sqlConnect.Open()

    Using sqlConnect

      Dim sqlComm As New Data.Odbc.OdbcCommand("SELECT * FROM [Additional Files] WHERE [nID] = " & nID)
      sqlComm.Connection = sqlConnect

      Dim myReader As Data.Odbc.OdbcDataReader = sqlComm.ExecuteReader()

      If myReader.HasRows Then
        myReader.Read()
        myItem = FillDataRecord(myReader)
      End If

      myReader.Close()

    End Using

    Return myItem

  End Function

  ''' <summary>
  ''' Returns True only when at least one row was removed; unlike Update and Insert, a database
  ''' error is not caught here and reaches the caller.
  ''' </summary>
  Public Shared Function Delete(ByVal myConnectionString As String, ByVal aAdditionalFile As BOL.AdditionalFile) As Boolean

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      Dim sCommand As String = "DELETE * FROM [Additional Files] WHERE [nID] = " & aAdditionalFile.nID
      Dim sqlComm As New Data.Odbc.OdbcCommand(sCommand)
      sqlComm.Connection = sqlConnect

      If sqlComm.ExecuteNonQuery > 0 Then
        success = True
      End If

    End Using

    Return success

  End Function

  Public Shared Function Update(ByVal myConnectionString As String, ByVal aAdditionalFile As BOL.AdditionalFile) As Boolean


    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      ' ODBC binds the three ? markers by position, so the parameters must be added in the order
      ' bIncludeFlag, sFileName, sComment; the @ names only serve as keys in the collection.
      Dim sCommand As String = "UPDATE [Additional Files] SET bIncludeFlag=?, sFileName=?, sComment=? WHERE [nID] = " & aAdditionalFile.nID
      Dim sqlComm As New Data.Odbc.OdbcCommand(sCommand, sqlConnect)
      sqlComm.Parameters.Add("@bIncludeFlag", Data.Odbc.OdbcType.Bit)
      sqlComm.Parameters("@bIncludeFlag").Value = aAdditionalFile.bIncludeFlag
      sqlComm.Parameters.Add("@sFileName", Data.Odbc.OdbcType.VarChar)
      sqlComm.Parameters("@sFileName").Value = aAdditionalFile.sFileName
      sqlComm.Parameters.Add("@sComment", Data.Odbc.OdbcType.VarChar)
      sqlComm.Parameters("@sComment").Value = aAdditionalFile.sComment

      Dim ChgCount As Integer
      ' success only means no exception was raised: ChgCount is not checked, so an nID matching no
      ' row still returns True, while any driver error is swallowed and returns False.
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

  Public Shared Function Insert(ByVal myConnectionString As String, ByVal aAdditionalFile As BOL.AdditionalFile) As Boolean

    Dim sqlConnect As New Data.Odbc.OdbcConnection(myConnectionString)
    Dim success As Boolean = False

    sqlConnect.Open()

    Using sqlConnect

      Dim sCommand As String
      ' Without a column list, the four values fill the table's columns in their stored order, so
      ' the parameters below must be added in that order; nID comes from the caller rather than
      ' being generated.
      sCommand = "INSERT INTO [Additional Files] VALUES (?, ?, ?, ?)"

      Dim sqlComm As New Data.Odbc.OdbcCommand(sCommand, sqlConnect)
      sqlComm.Parameters.AddWithValue("@bIncludeFlag", aAdditionalFile.bIncludeFlag)
      sqlComm.Parameters.AddWithValue("@sFileName", aAdditionalFile.sFileName)
      sqlComm.Parameters.AddWithValue("@sComment", aAdditionalFile.sComment)
      sqlComm.Parameters.AddWithValue("@nID", aAdditionalFile.nID)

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
  ''' Looks up each column by name and copies it only when it is not NULL, so a NULL leaves the
  ''' property at whatever the AdditionalFile constructor set.
  ''' </summary>
  Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As BOL.AdditionalFile

    Dim myItem As New BOL.AdditionalFile()

    ' Bind the properties to the columns on the table:
    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bIncludeFlag")) Then
      ' CInt converts the value to an integer first; in VB a Boolean True becomes -1 and False
      ' becomes 0.
      myItem.bIncludeFlag = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("bIncludeFlag")))
    End If
    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sFileName")) Then
      myItem.sFileName = CStr(myDataRecord.GetValue(myDataRecord.GetOrdinal("sFileName")))
    End If
    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sComment")) Then
      myItem.sComment = CStr(myDataRecord.GetValue(myDataRecord.GetOrdinal("sComment")))
    End If
    If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nID")) Then
      myItem.nID = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nID")))
    End If

    Return myItem

  End Function

End Class
End Namespace
