Imports System.Data.Odbc
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.DAL
''' <summary>
''' Data access for the UserDefinedProperties table, plus one name lookup in the Variable table.
''' Every method is Shared and opens and disposes its own connection, so nothing is kept between
''' calls.
''' </summary>
Public Class UserDefinedpropertyDB

    ' Method for getting a List of UserDefinedProperty
    Public Shared Function GetList(ByVal myConnectionString As String) As UserDefinedPropertyList
        ' define the List
        Dim aList As New UserDefinedPropertyList()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM UserDefinedProperties ORDER BY [nID] ASC"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' The Using block closes the connection even when the query throws. The exception is not
        ' caught and reaches the caller.
        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                ' An empty table gives an empty list, never Nothing. The rows arrive in ascending
                ' nID order.
                While myDataReader.Read()
                    aList.Add(FillDataRecord(myDataReader))
                End While
            End Using

            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aList

    End Function

    ' Method for getting a particular UserDefinedProperty
    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As UserDefinedProperty
        ' define the List
        Dim aUserDefinedProperty As UserDefinedProperty = New UserDefinedProperty()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM UserDefinedProperties WHERE [nID] = ?"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@nId", Odbc.OdbcType.Int)
        ' "?" markers bind by position, so the name "@nId" is only a label.
        myCommand.Parameters("@nId").Value = nID

        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                While myDataReader.Read()
                    ' No match returns the blank record created above, not Nothing. With several
                    ' matches the last row read is kept.
                    aUserDefinedProperty = FillDataRecord(myDataReader)
                End While
            End Using

            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aUserDefinedProperty

    End Function

    ' Method for getting the ID of a Variable by its name
    Public Shared Function GetUDVByVariableNameID(ByVal myConnectionString As String, ByVal variableName As String) As Integer
        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        Dim variableID As Integer

        ' define the Command
        Dim mySQLString As String = "SELECT nID FROM Variable WHERE [sName] = ?"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@sName", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sName").Value = variableName

        ' ExecuteScalar gives the nID of the first matching row. With no match it returns Nothing,
        ' which CInt turns into 0, so a missing name and a variable whose nID is 0 both give 0. A
        ' NULL nID throws instead.
        Using myConnection

            ' execute query
            variableID = CInt(myCommand.ExecuteScalar())

        End Using

        ' return the Variable ID
        Return variableID

    End Function

    ' Method to delete a particular UserDefinedProperty
    Public Shared Function Delete(ByVal myConnectionString As String, ByVal nID As Integer) As Boolean
        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)

        ' Assume failure.
        Delete = False

        ' Open the connection
        myConnection.Open()

        ' define the Command
        Dim myCommand As OdbcCommand = New OdbcCommand("DELETE  FROM UserDefinedProperties WHERE [nID] = " & nID)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Returns True only when a row was removed, and False for an nID with no row. A database
        ' error throws rather than returning False.
        Using myConnection

            ' execute query
            If myCommand.ExecuteNonQuery() > 0 Then
                Delete = True
            End If

        End Using

    End Function
    ' Method to delete UserDefinedProperty Layout
    Public Shared Function DeleteLayout(ByVal myConnectionString As String, ByVal nVariableID As Integer, ByVal sContentID As String) As Boolean
        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)

        ' Assume failure.
        DeleteLayout = False

        ' Open the connection
        myConnection.Open()

        ' define the Command
        Dim myCommand As OdbcCommand = New OdbcCommand("DELETE  FROM UserDefinedProperties WHERE [nVariableID] = " & nVariableID & " AND sContentID = ?")
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@sContentID", Odbc.OdbcType.VarChar)
        ' Nothing is sent as an empty string. A Nothing argument therefore deletes rows whose
        ' sContentID is empty, not rows where it is NULL.
        myCommand.Parameters("@sContentID").Value = If(sContentID, String.Empty)

        Using myConnection

            ' execute query
            If myCommand.ExecuteNonQuery() > 0 Then
                ' Every row with this variable and content ID is removed, not just one. True means
                ' at least one went.
                DeleteLayout = True
            End If

        End Using

    End Function

    ' Method for getting a particular UserDefinedProperty
    Public Shared Function GetItemBynVariableID(ByVal myConnectionString As String, ByVal nVariableID As Integer) As UserDefinedProperty
        ' define the List
        Dim aUserDefinedProperty As UserDefinedProperty = New UserDefinedProperty()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM UserDefinedProperties WHERE nVariableID = ?"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@nVariableID", Odbc.OdbcType.Int)
        myCommand.Parameters("@nVariableID").Value = nVariableID

        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                While myDataReader.Read()
                    ' Several rows can share an nVariableID. This keeps the last one read, and
                    ' returns the blank record when none match. GetListBynVariableID returns all
                    ' of them.
                    aUserDefinedProperty = FillDataRecord(myDataReader)
                End While
            End Using

            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aUserDefinedProperty

    End Function

    ' Method for getting a particular UserDefinedProperty
    Public Shared Function GetItemByProductRefnVariableID(ByVal myConnectionString As String, ByVal nVariableID As Integer, ByVal sContentID As String) As UserDefinedProperty
        ' define the List
        Dim aUserDefinedProperty As UserDefinedProperty = New UserDefinedProperty()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM UserDefinedProperties WHERE nVariableID = ? and sContentID = ?"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@nVariableID", Odbc.OdbcType.Int)
        myCommand.Parameters("@nVariableID").Value = nVariableID

        myCommand.Parameters.Add("@sContentID", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sContentID").Value = sContentID

        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            ' Unlike the other single-item reads, this takes the first matching row, not the last.
            ' With no match the blank record above is returned.
            If myDataReader.HasRows Then
                myDataReader.Read()
                aUserDefinedProperty = FillDataRecord(myDataReader)
            End If

            ' The reader is not wrapped in Using here, so this Close is what releases it before
            ' the connection is disposed.
            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aUserDefinedProperty

    End Function

    ' Method for getting a List For particular  Product ref and Variable id of UserDefinedProperties
    Public Shared Function GetListByProductRefnVariableID(ByVal myConnectionString As String, ByVal nVariableID As Integer, ByVal sContentID As String) As UserDefinedPropertyList
        ' define the List
        Dim aList As New UserDefinedPropertyList()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM UserDefinedProperties WHERE nVariableID = ? and sContentID = ?"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@nVariableID", Odbc.OdbcType.Int)
        myCommand.Parameters("@nVariableID").Value = nVariableID

        myCommand.Parameters.Add("@sContentID", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sContentID").Value = sContentID

        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                While myDataReader.Read()
                    ' This runs the same query as GetItemByProductRefnVariableID but returns every
                    ' match. There is no ORDER BY, so the rows come in whatever order the database
                    ' gives.
                    aList.Add(FillDataRecord(myDataReader))
                End While
            End Using

            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aList

    End Function

    ' Method for getting a List of UserDefinedProperties
    Public Shared Function GetListBynVariableID(ByVal myConnectionString As String, ByVal nVariableID As Integer) As UserDefinedPropertyList
        ' define the List
        Dim aList As New UserDefinedPropertyList()

        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' Open the Connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "SELECT * FROM UserDefinedProperties WHERE nVariableID = ?"
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Set the commands connection
        myCommand.Connection = myConnection

        ' Setup and add Parameter
        myCommand.Parameters.Add("@nVariableID", Odbc.OdbcType.Int)
        myCommand.Parameters("@nVariableID").Value = nVariableID

        Using myConnection

            ' execute query
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                While myDataReader.Read()
                    ' There is no ORDER BY, so the rows come in whatever order the database
                    ' returns them.
                    aList.Add(FillDataRecord(myDataReader))
                End While
            End Using

            myDataReader.Close()
        End Using

        ' return the populated List()
        Return aList

    End Function
    ' Method to update a particular UserDefinedProperty
    Public Shared Function Update(ByVal myConnectionString As String, ByVal aUserDefinedProperty As UserDefinedProperty) As Boolean
        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)

        ' Assume failure.
        Update = False

        ' Open the connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "UPDATE UserDefinedProperties SET " & _
                                    " nVariableID = ?," & _
                                    " nUseParentSetting = ?," & _
                                    " sValue = ?," & _
                                    " sContentID = ?," & _
                                    " nContentLevel = ?," & _
                                    " sStatus = ? WHERE (nID = ?)"

        ' Parameters must be added in the order of the "?" markers: the six SET values in column
        ' order, then nID for the WHERE clause.
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString, myConnection)

        ' Setup and add Parameters
        myCommand.Parameters.Add("@nVariableID", Odbc.OdbcType.Int)
        myCommand.Parameters("@nVariableID").Value = aUserDefinedProperty.nVariableID

        myCommand.Parameters.Add("@nUseParentSetting", Odbc.OdbcType.Int)
        myCommand.Parameters("@nUseParentSetting").Value = aUserDefinedProperty.nUseParentSetting

        myCommand.Parameters.Add("@sValue", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sValue").Value = aUserDefinedProperty.sValue

        myCommand.Parameters.Add("@sContentID", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sContentID").Value = aUserDefinedProperty.sContentID

        myCommand.Parameters.Add("@nContentLevel", Odbc.OdbcType.Int)
        myCommand.Parameters("@nContentLevel").Value = aUserDefinedProperty.nContentLevel

        myCommand.Parameters.Add("@sStatus", Odbc.OdbcType.VarChar)
        myCommand.Parameters("@sStatus").Value = aUserDefinedProperty.sStatus

        myCommand.Parameters.Add("@nID", Odbc.OdbcType.Int)
        myCommand.Parameters("@nID").Value = aUserDefinedProperty.nId

        Using myConnection

            ' execute query
            Dim i As Integer

            ' Any exception becomes False. True only says the statement ran: an nID with no row
            ' still returns True with nothing changed.
            Try
                i = myCommand.ExecuteNonQuery()
                Update = True
            Catch ex As Exception
                Update = False
            End Try

        End Using

        myConnection.Close()

    End Function

    ' Method to insert a particular UserDefinedProperty
    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aUserDefinedProperty As UserDefinedProperty) As Boolean
        ' define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)

        ' Assume failure.
        Insert = False

        Dim newnID As Integer = GetNewnID(myConnectionString)

        ' Open the connection
        myConnection.Open()

        ' define the Command
        Dim mySQLString As String = "INSERT INTO UserDefinedProperties" & _
                                    "(nID, nVariableID, nUseParentSetting, sValue, sContentID, nContentLevel, " & _
                                    "sStatus)" & _
                                    "VALUES        (?, ?, ?, ?, ?, ?, ?)"
        ' nID comes from GetNewnID, read through a separate connection before this statement runs.
        ' AddWithValue takes the ODBC type from each value, and the values bind in the order
        ' added, which must match the column list.
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString, myConnection)

        ' Setup and add Parameters
        myCommand.Parameters.AddWithValue("@nID", newnID)
        myCommand.Parameters.AddWithValue("@nVariableID", aUserDefinedProperty.nVariableID)
        myCommand.Parameters.AddWithValue("@nUseParentSetting", aUserDefinedProperty.nUseParentSetting)
        myCommand.Parameters.AddWithValue("@sValue", aUserDefinedProperty.sValue)
        myCommand.Parameters.AddWithValue("@sContentID", aUserDefinedProperty.sContentID)
        myCommand.Parameters.AddWithValue("@nContentLevel", aUserDefinedProperty.nContentLevel)
        myCommand.Parameters.AddWithValue("@sStatus", aUserDefinedProperty.sStatus)

        Using myConnection

            ' execute query
            Dim i As Integer
            ' A failure during the insert is reported as False rather than thrown. Open and
            ' GetNewnID above are outside the Try, so failures there still throw. The stored
            ' property takes its new nID, so saving it again updates this row.
            Try
                i = myCommand.ExecuteNonQuery()
                aUserDefinedProperty.nId = CInt(myCommand.Parameters("@nID").Value)
                Insert = True
            Catch ex As Exception
                Insert = False
            End Try

        End Using

        myConnection.Close()

    End Function


    ' Method to get new nId
    Public Shared Function GetNewnID(ByVal myConnectionString As String) As Integer
        ' The new nID is the current highest plus one. If the top nID is 41, this gives 42.
        Dim nUDVID As Integer = 0

        ' Define the Connection
        Dim myConnection As New OdbcConnection(myConnectionString)

        ' Open the Connection
        myConnection.Open()

        ' Define the Command
        Dim mySQLString As String = "SELECT [nID] FROM [UserDefinedProperties] ORDER BY [nID] DESC"

        ' Create new Command
        Dim myCommand As OdbcCommand = New OdbcCommand(mySQLString)
        ' Add the commands connection
        myCommand.Connection = myConnection

        ' Read the highest Id from the User Defined Properties table
        Using myConnection
            ' Only the first row of the descending sort is read. An empty table gives 1, since an
            ' nId of 0 marks a property not yet stored. A NULL nID in that row throws when the
            ' column is read.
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

    ' Helper function for filling a UserDefinedProperty
    Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As UserDefinedProperty
        ' define a new User Defined Property
        Dim aUserDefinedProperty As UserDefinedProperty = New UserDefinedProperty()

        ' fill it with info from the database
        aUserDefinedProperty.nId = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nId"))
        ' nId and nVariableID have no NULL check, so a NULL in either throws. GetOrdinal falls
        ' back to a case-insensitive match, so "nId" finds the nID column.
        aUserDefinedProperty.nVariableID = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nVariableID"))

        ' Nullable columns are copied only when not NULL. Otherwise the field keeps the new
        ' record's starting value.
        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sValue")) = False Then
            aUserDefinedProperty.sValue = myDataRecord.GetString(myDataRecord.GetOrdinal("sValue"))
        End If

        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nUseParentSetting")) = False Then
            aUserDefinedProperty.nUseParentSetting = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nUseParentSetting"))
        End If

        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sContentID")) = False Then
            aUserDefinedProperty.sContentID = myDataRecord.GetString(myDataRecord.GetOrdinal("sContentID"))
        End If

        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nContentLevel")) = False Then
            aUserDefinedProperty.nContentLevel = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nContentLevel"))
        End If

        If myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sStatus")) = False Then
            aUserDefinedProperty.sStatus = myDataRecord.GetString(myDataRecord.GetOrdinal("sStatus"))
        End If

        ' return the fill User Defined Property record
        Return aUserDefinedProperty

    End Function

End Class
End Namespace
