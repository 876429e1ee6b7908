' Reads and writes rows of the [Price Schedules] table through ODBC, turning each row into a
' PriceSchedule from the BOL namespace. Every public method takes a connection string, opens its
' own connection and disposes it through a Using block, so no connection or state is shared
' between calls. GetList and GetItem both pass each row to FillDataRecord. Insert calls GetNextnID
' to pick the new key before it executes. Update and Insert report execution failures as False
' instead of throwing, but errors from opening the connection still propagate to the caller.
Imports peldeTro.garvidex.Actinic.BOL
Imports System.Data.Odbc


Namespace garvidex.Actinic.DAL
Public Class PriceScheduleDB

#Region " GET LIST "
    ''' <summary>
    ''' Returns every row as a PriceSchedule, ordered by ascending nID; an empty table yields an
    ''' empty list rather than Nothing.
    ''' </summary>
    Public Shared Function GetList(ByVal myConnectionString As String) As PriceScheduleList

        Dim newList As PriceScheduleList
        newList = New PriceScheduleList

        Dim myDbConnection As New OdbcConnection(myConnectionString)
        myDbConnection.Open()

        Using myDbConnection
            'Make a Command Object
            Dim myCommand As OdbcCommand = New OdbcCommand("SELECT * FROM [Price Schedules] ORDER BY [nID] ASC")
            myCommand.Connection = myDbConnection

            'We will be expecting Rows of Data for Results, So create a DataReader
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                Do While myDataReader.Read
                    ' FillDataRecord reads whatever row the reader is positioned on, so it has to
                    ' be called only after Read has returned True.
                    newList.Add(FillDataRecord(myDataReader))
                Loop
            End Using
            myDataReader.Close()

        End Using

        Return newList

    End Function
#End Region

#Region " GET ITEM "
    ''' <summary>
    ''' When no row has this nID, the freshly constructed PriceSchedule is returned unchanged, so
    ''' callers receive an object holding default values instead of Nothing.
    ''' </summary>
    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As PriceSchedule
        Dim aPriceSchedule As PriceSchedule
        aPriceSchedule = New PriceSchedule
        Dim myDbConnection As OdbcConnection
        myDbConnection = New OdbcConnection(myConnectionString)
        myDbConnection.Open()
        Dim myCommand As OdbcCommand
        Dim myDataReader As OdbcDataReader
        Using myDbConnection
            myCommand = New OdbcCommand("SELECT * FROM [Price Schedules] WHERE [nID] = " & nID)
            myCommand.Connection = myDbConnection
            myDataReader = myCommand.ExecuteReader()
            ' Only the first matching row is read; any further rows with the same nID are ignored.
            If myDataReader.HasRows Then
                myDataReader.Read()
                aPriceSchedule = FillDataRecord(myDataReader)
            End If
            myDataReader.Close()
        End Using
        Return aPriceSchedule
    End Function
#End Region

#Region " GET NEXT ID "
    ''' <summary>
    ''' Finds the largest existing nID by sorting in descending order and taking the first row, then
    ''' adds one. With keys 3, 5 and 7 the result is 8. On an empty table nID keeps its default of
    ''' 0, so the first inserted schedule gets 0.
    ''' </summary>
    Public Shared Function GetNextnID(ByVal myConnectionString As String) As Integer
        Dim myDbConnection As OdbcConnection
        myDbConnection = New OdbcConnection(myConnectionString)
        myDbConnection.Open()
        Dim nID As Integer
        Dim myCommand As OdbcCommand
        Dim myDataReader As OdbcDataReader
        Using myDbConnection
            myCommand = New OdbcCommand("SELECT nID FROM [Price Schedules] ORDER BY nID DESC")
            myCommand.Connection = myDbConnection
            myDataReader = myCommand.ExecuteReader()
            If myDataReader.HasRows Then
                myDataReader.Read()
                nID = myDataReader.GetInt32(0) + 1
            End If
            myDataReader.Close()
        End Using
        Return nID
    End Function
#End Region

#Region " DELETE "
    ''' <summary>
    ''' Deletes by aPriceSchedule.nID alone and ignores the other properties. Returns True only when
    ''' at least one row was removed, so an nID that matches no row gives False.
    ''' </summary>
    Public Shared Function Delete(ByVal myConnectionString As String, ByVal aPriceSchedule As PriceSchedule) As Boolean
        Dim myDbConnection As OdbcConnection
        myDbConnection = New OdbcConnection(myConnectionString)
        Delete = False
        myDbConnection.Open()
        Dim myCommand As OdbcCommand
        Using myDbConnection
            myCommand = New OdbcCommand("DELETE * FROM [Price Schedules] WHERE [nID] = " & aPriceSchedule.nID)
            myCommand.Connection = myDbConnection
            Dim nRowsAffected As Integer
            nRowsAffected = myCommand.ExecuteNonQuery()
            If nRowsAffected > 0 Then
                Delete = True
            End If
        End Using
    End Function
#End Region

#Region " UPDATE "

    ''' <summary>
    ''' Rewrites every column except nID for the row whose key equals aPriceSchedule.nID. Any
    ''' exception while executing is swallowed and reported as False. True means only that the
    ''' statement ran, even if no row matched.
    ''' </summary>
    Public Shared Function Update(ByVal myConnectionString As String, ByVal aPriceSchedule As PriceSchedule) As Boolean
        Dim myDbConnection As OdbcConnection
        myDbConnection = New OdbcConnection(myConnectionString)
        Update = False
        myDbConnection.Open()
        Dim myCommand As OdbcCommand
        Using myDbConnection

            Dim SQL As String = "UPDATE [Price Schedules] SET sName=?, sCurrency=?, bAllowDefault=?, nBaseSchedule=?, nCalculationMethod=?, dCalculationFactor=? WHERE [nID] = " & aPriceSchedule.nID

            myCommand = New OdbcCommand(SQL, myDbConnection)

#Region " Add Parameters "
            ' ODBC binds ? markers by position, not by name, so these Add calls must stay in the
            ' same order as the columns in the SET clause. The @ names serve only as keys for
            ' looking up entries in the Parameters collection.
            myCommand.Parameters.Add("@sName", OdbcType.VarChar)
            myCommand.Parameters("@sName").Value = aPriceSchedule.sName

            myCommand.Parameters.Add("@sCurrency", OdbcType.VarChar)
            myCommand.Parameters("@sCurrency").Value = aPriceSchedule.sCurrency

            myCommand.Parameters.Add("@bAllowDefault", OdbcType.Bit)
            myCommand.Parameters("@bAllowDefault").Value = aPriceSchedule.bAllowDefault

            myCommand.Parameters.Add("@nBaseSchedule", OdbcType.VarChar)
            myCommand.Parameters("@nBaseSchedule").Value = aPriceSchedule.nBaseSchedule

            myCommand.Parameters.Add("@nCalculationMethod", OdbcType.VarChar)
            myCommand.Parameters("@nCalculationMethod").Value = aPriceSchedule.nCalculationMethod

            myCommand.Parameters.Add("@dCalculationFactor", OdbcType.VarChar)
            myCommand.Parameters("@dCalculationFactor").Value = aPriceSchedule.dCalculationFactor


#End Region

            Try
                Dim nRowsAffected As Integer
                nRowsAffected = myCommand.ExecuteNonQuery()
                ' Reached only when ExecuteNonQuery did not throw; the count of affected rows
                ' plays no part in the result.
                Update = True
            Catch ex As Exception
                Update = False
            End Try
        End Using
        myDbConnection.Close()
        Return Update

    End Function

#End Region

#Region " INSERT "
    ''' <summary>
    ''' Adds aPriceSchedule as a new row keyed by GetNextnID and ignores any nID already set on the
    ''' object. Returns True when the statement runs without an exception.
    ''' </summary>
    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aPriceSchedule As PriceSchedule) As Boolean
        Dim myDbConnection As OdbcConnection
        myDbConnection = New OdbcConnection(myConnectionString)
        Insert = False
        myDbConnection.Open()
        Dim myCommand As OdbcCommand
        Using myDbConnection
            Dim SQL As String = "INSERT INTO [Price Schedules] VALUES "
            ' The INSERT has no column list, so the seven positional values fill the table's
            ' columns in their defined order. The parameters below therefore assume the columns
            ' run sName, sCurrency, bAllowDefault, nBaseSchedule, nCalculationMethod,
            ' dCalculationFactor and nID in that sequence.
            SQL = SQL & "(?,?,?,?,?,?,?)"
            myCommand = New OdbcCommand(SQL, myDbConnection)

            myCommand.Parameters.Add("@sName", OdbcType.VarChar).Value = aPriceSchedule.sName
            myCommand.Parameters.Add("@sCurrency", OdbcType.VarChar).Value = aPriceSchedule.sCurrency
            myCommand.Parameters.Add("@bAllowDefault", OdbcType.Bit).Value = aPriceSchedule.bAllowDefault
            myCommand.Parameters.Add("@nBaseSchedule", OdbcType.Int).Value = aPriceSchedule.nBaseSchedule
            myCommand.Parameters.Add("@nCalculationMethod", OdbcType.Int).Value = aPriceSchedule.nCalculationMethod
            myCommand.Parameters.Add("@dCalculationFactor", OdbcType.Decimal).Value = aPriceSchedule.dCalculationFactor
            ' GetNextnID opens a second connection of its own while this one is still open, and it
            ' reads the key before the insert executes.
            myCommand.Parameters.Add("@nID", OdbcType.Int).Value = GetNextnID(myConnectionString)

            Try
                Dim nRowsAffected As Integer
                nRowsAffected = myCommand.ExecuteNonQuery()
                Insert = True
            Catch ex As Exception
                Insert = False
            End Try
        End Using
        myDbConnection.Close()
    End Function
#End Region

#Region " FILL DATA RECORD "
    ''' <summary>
    ''' Copies the current row into a new PriceSchedule. Each column is looked up by name, so the
    ''' column order returned by SELECT * does not matter. A NULL column leaves that property at
    ''' whatever value PriceSchedule's constructor gives it. The numeric columns go through GetValue
    ''' and CType, which convert whatever numeric type the driver returns; for example, a Short 2
    ''' becomes Integer 2, or a Double 1.5 becomes Decimal 1.5.
    ''' </summary>
    Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As PriceSchedule
        Dim aPriceSchedule As New PriceSchedule

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sName")) Then
            aPriceSchedule.sName = myDataRecord.GetString(myDataRecord.GetOrdinal("sName"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sCurrency")) Then
            aPriceSchedule.sCurrency = myDataRecord.GetString(myDataRecord.GetOrdinal("sCurrency"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bAllowDefault")) Then
            aPriceSchedule.bAllowDefault = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bAllowDefault"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nBaseSchedule")) Then
            aPriceSchedule.nBaseSchedule = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nBaseSchedule")), Integer)
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nCalculationMethod")) Then
            aPriceSchedule.nCalculationMethod = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nCalculationMethod")), Integer)
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("dCalculationFactor")) Then
            aPriceSchedule.dCalculationFactor = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("dCalculationFactor")), Decimal)
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nID")) Then
            aPriceSchedule.nID = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nID")), Integer)
        End If

        Return aPriceSchedule
    End Function
#End Region

End Class
End Namespace
