Imports System.Data.Odbc
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.DAL
''' <summary>
''' Data access for the SetupInfo table. Every method is Shared and opens its own ODBC connection
''' from the string it is given, so no connection or state outlives a call.
''' </summary>
Public Class SetupInfoDB

    ' Method for getting a List from SetupInfo
    Public Shared Function GetList(ByVal myConnectionString As String) As SetupInfoRecordList
        ' define the List
        Dim aList As New SetupInfoRecordList()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM SetupInfo ORDER BY [nID] ASC"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' The Using block closes the connection even when the query throws. Nothing here catches
        ' the exception, so it still reaches the caller.
        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                ' Each row becomes a new record. An empty table gives an empty list, never
                ' Nothing, and the rows come in ascending nID order.
                While myDataReader.Read()
                    aList.Add(FillDataRecord(myDataReader))
                End While
            End Using

            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aList

    End Function

    ' Method for getting a particular SetupInfoRecord
    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As SetupInfoRecord
        ' define the List
        Dim aSetupInfoRecord As SetupInfoRecord = New SetupInfoRecord()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM SetupInfo WHERE [nID] = ?"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@nId", Odbc.OdbcType.Numeric)
        ' ODBC binds "?" markers by position, not by name, so "@nId" is only a label.
        myCommand.Parameters("@nId").Value = nID

        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                While myDataReader.Read()
                    ' With no matching row, the blank record created above is returned rather than
                    ' Nothing.
                    aSetupInfoRecord = FillDataRecord(myDataReader)
                End While
            End Using

            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aSetupInfoRecord

    End Function

    ' Method for getting a particular SetupInfoRecord
    Public Shared Function GetSetupinfoByNameAndID(ByVal myConnectionString As String, ByVal sName As String, ByVal nID As Integer) As SetupInfoRecord
        ' define the List
        Dim aSetupInfoRecord As SetupInfoRecord = New SetupInfoRecord()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM SetupInfo WHERE [sName] = ? and nID = ?"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@sName", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sName").Value = sName

        ' Parameters must be added in the same order as the "?" markers in the SQL: sName first,
        ' then nID.
        myCommand.Parameters.Add("@nID", Odbc.OdbcType.Numeric)
        myCommand.Parameters("@nID").Value = nID

        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                While myDataReader.Read()
                    ' With no match the blank record created above is returned. With several
                    ' matches the last row read is kept.
                    aSetupInfoRecord = FillDataRecord(myDataReader)
                End While
            End Using

            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aSetupInfoRecord

    End Function

    ' Method that Returns SetupInfoRecord with particular Name
    Public Shared Function GetSetupinfoByName(ByVal myConnectionString As String, ByVal sName As String) As SetupInfoRecord
        ' define the List
        Dim aSetupInfoRecord As SetupInfoRecord = New SetupInfoRecord()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM SetupInfo WHERE [sName] = ?"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@sName", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sName").Value = sName

        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                While myDataReader.Read()
                    ' The query does not require sName to be unique. When several rows share the
                    ' name, the last row read is the one returned.
                    aSetupInfoRecord = FillDataRecord(myDataReader)
                End While
            End Using

            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aSetupInfoRecord

    End Function

    ' Method to delete a particular SetupInfoRecord
    Public Shared Function Delete(ByVal myConnectionString As String, ByVal nID As Integer) As Boolean
        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)

        ' Assume failure.
        Delete = False

        ' Open the connection
        myConnection.Open()

        ' define the Command
        Dim myCommand As OdbcCommand = New OdbcCommand("DELETE  FROM SetupInfo WHERE [nID] = " & nID)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Returns True only when at least one row was removed, and False for an nID with no row. A
        ' database error throws instead of returning False.
        Using myConnection

            ' execute query
            If myCommand.ExecuteNonQuery() > 0 Then
                Delete = True
            End If

        End Using

    End Function

    ' Method to update a particular SetupInfoRecord
    Public Shared Function Update(ByVal myConnectionString As String, ByVal aSetupInfoRecord As SetupInfoRecord) As Boolean
        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)

        ' Assume failure.
        Update = False

        ' Open the connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "UPDATE SetupInfo SET " & _
                                    " nGroupID = ?," & _
                                    " sName = ?," & _
                                    " nType = ?," & _
                                    " sData = ?," & _
                                    " sLargeData = ?," & _
                                    " dMin = ?," & _
                                    " dMax = ? WHERE (nID = ?)"

        ' The Add calls must follow the order of the "?" markers, with nID last for the WHERE
        ' clause. Renaming a parameter changes nothing, but reordering the calls binds values to
        ' the wrong columns.
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString, myConnection)

        ' Setup and add Parameters
        myCommand.Parameters.Add("@nGroupID", Odbc.OdbcType.Int)
        myCommand.Parameters("@nGroupID").Value = aSetupInfoRecord.nGroupID

        myCommand.Parameters.Add("@sName", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sName").Value = aSetupInfoRecord.sName

        myCommand.Parameters.Add("@nType", Odbc.OdbcType.Int)
        myCommand.Parameters("@nType").Value = aSetupInfoRecord.nType

        myCommand.Parameters.Add("@sData", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sData").Value = aSetupInfoRecord.sData

        myCommand.Parameters.Add("@sLargeData", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sLargeData").Value = aSetupInfoRecord.sLargeData

        myCommand.Parameters.Add("@dMin", Odbc.OdbcType.Double)
        myCommand.Parameters("@dMin").Value = aSetupInfoRecord.dMin

        myCommand.Parameters.Add("@dMax", Odbc.OdbcType.Double)
        myCommand.Parameters("@dMax").Value = aSetupInfoRecord.dMax

        myCommand.Parameters.Add("@nID", Odbc.OdbcType.Int)
        myCommand.Parameters("@nID").Value = aSetupInfoRecord.nId

        Using myConnection

            ' execute query
            Dim i As Integer

            ' Any exception is turned into False. True only means the statement ran: an nID with
            ' no row still gives True with nothing changed.
            Try
                i = myCommand.ExecuteNonQuery()
                Update = True
            Catch ex As Exception
                Update = False
            End Try

        End Using

        myConnection.Close()

    End Function

    ' Method to insert a particular SetupInfoRecord
    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aSetupInfoRecord As SetupInfoRecord) As Boolean
        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)

        ' Assume failure.
        Insert = False

        ' Get the new nID before this connection is opened
        Dim nNewID As Integer = GetNewnID(myConnectionString)

        ' Open the connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "INSERT INTO SetupInfo" & _
                                    "(nID, nGroupID, sName, nType, sData, sLargeData, " & _
                                    "dMin, dMax)" & _
                                    "VALUES        (?, ?, ?, ?, ?, ?, ?, ?)"
        ' nID is fetched from GetNewnID before the insert runs, through a second connection opened
        ' before this one is opened. AddWithValue takes each ODBC type from the value, and
        ' the values bind in the order added, which must match the column list.
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString, myConnection)

        ' Setup and add Parameters
        myCommand.Parameters.AddWithValue("@nID", nNewID)
        myCommand.Parameters.AddWithValue("@nGroupID", aSetupInfoRecord.nGroupID)
        myCommand.Parameters.AddWithValue("@sName", aSetupInfoRecord.sName)
        myCommand.Parameters.AddWithValue("@nType", aSetupInfoRecord.nType)
        myCommand.Parameters.AddWithValue("@sData", aSetupInfoRecord.sData)
        myCommand.Parameters.AddWithValue("@sLargeData", aSetupInfoRecord.sLargeData)
        myCommand.Parameters.AddWithValue("@dMin", aSetupInfoRecord.dMin)
        myCommand.Parameters.AddWithValue("@dMax", aSetupInfoRecord.dMax)

        Using myConnection

            ' execute query
            Dim i As Integer
            ' A failure during the insert comes back as False. Open and GetNewnID above are
            ' outside the Try, so failures there still throw.
            Try
                i = myCommand.ExecuteNonQuery()
                Insert = True
            Catch ex As Exception
                Insert = False
            End Try

        End Using

        myConnection.Close()

    End Function


    ' Method to get new nId
    Public Shared Function GetNewnID(ByVal myConnectionString As String) As Integer
        ' The next nID is the highest existing one plus one. If the top nID is 41, this returns
        ' 42.
        Dim nUDVID As Integer = 0

        ' Define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)

        ' Open the Connection
        myConnection.Open()

        ' Define the Command
        Dim mySQLString As String = "SELECT [nID] FROM [SetupInfo] ORDER BY [nID] DESC"

        ' Create new Command
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Add the commands connection
        myCommand.Connection = myConnection

        ' Read the highest Id from the Setup Info table
        Using myConnection
            ' Only the first row of the descending sort is read. An empty table gives 1. That
            ' row's nID must not be NULL, or reading the column throws.
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()
            Using myDataReader
                If myDataReader.Read() Then
                    nUDVID = CInt(myDataReader.Item("nID")) + 1
                Else
                    nUDVID = 1
                End If
            End Using
            myDataReader.Close()
        End Using

        ' Return the User Defined value ID
        Return nUDVID

    End Function

    ' Helper function for filling a SetupInfoRecord
    Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As SetupInfoRecord
        ' define a new Setup Info record
        Dim aSetupInfoRecord As SetupInfoRecord = New SetupInfoRecord()

        ' fill it with info from the database
        aSetupInfoRecord.nID = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nId"))
        ' nID and nGroupID have no NULL check, so a NULL in either throws. GetOrdinal falls back
        ' to a case-insensitive match, so "nId" finds the nID column.
        aSetupInfoRecord.nGroupID = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nGroupID")))

        ' Nullable columns are copied only when not NULL. Otherwise the field keeps the value the
        ' new record starts with.
        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sName")) = False Then
            aSetupInfoRecord.sName = myDataRecord.GetString(myDataRecord.GetOrdinal("sName"))
        End If

        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nType")) = False Then
            aSetupInfoRecord.nType = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("nType")))
        End If

        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sData")) = False Then
            aSetupInfoRecord.sData = myDataRecord.GetString(myDataRecord.GetOrdinal("sData"))
        End If

        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sLargeData")) = False Then
            aSetupInfoRecord.sLargeData = myDataRecord.GetString(myDataRecord.GetOrdinal("sLargeData"))
        End If

        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("dMin")) = False Then
            ' CInt rounds a fractional value half to even, so 2.5 reads as 2 and 3.5 as 4.
            aSetupInfoRecord.dMin = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("dMin")))
        End If

        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("dMax")) = False Then
            aSetupInfoRecord.dMax = CInt(myDataRecord.GetValue(myDataRecord.GetOrdinal("dMax")))
        End If

        ' return the filled Setup Info record
        Return aSetupInfoRecord

    End Function

End Class


End Namespace
