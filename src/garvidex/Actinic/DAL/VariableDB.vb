' Reads rows of the Variable table over ODBC and turns each into a Variable object. GetList and
' GetItem each open their own connection from the connection string they are given, run one query,
' and pass every row through FillDataRecord, so the mapping from columns to properties lives in
' one place.
Imports System.Data.Odbc
Imports System.Text
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.DAL
Public Class VariableDB
    ''' <summary>
    ''' Returns every row ordered by nID ascending, and an empty table gives an empty list.
    ''' </summary>
    Public Shared Function GetList(ByVal myConnectionString As String) As VariableList
        Dim myVariableList As New VariableList()
        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection
            Dim myCommand As OdbcCommand
            Dim myReader As OdbcDataReader
            myCommand = New OdbcCommand("SELECT * FROM Variable ORDER BY [nID] ASC")
            myCommand.Connection = myConnection
            myReader = myCommand.ExecuteReader()
            Using myReader
                While myReader.Read()
                    myVariableList.Add(FillDataRecord(myReader))
                End While
            End Using
            myReader.Close()
            Return myVariableList
        End Using
    End Function

    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As Variable
        Dim myVariable As New Variable
        Dim myConnection As New OdbcConnection(myConnectionString)
        Dim myCommand As OdbcCommand
        Dim myReader As OdbcDataReader

        myConnection.Open()
        Using myConnection
            ' ODBC binds "?" placeholders by position, so the single added parameter fills it
            ' whatever its name is.
            myCommand = New OdbcCommand("SELECT * FROM Variable WHERE [nID] = ?")
            myCommand.Connection = myConnection
            myCommand.Parameters.Add("@nId", OdbcType.Int)
            myCommand.Parameters("@nId").Value = nID
            myReader = myCommand.ExecuteReader()
            Using myReader
                ' If no row matches, the loop body never runs and the caller gets the newly
                ' constructed Variable rather than Nothing. If several rows matched, the last one
                ' read would be returned.
                While myReader.Read()
                    myVariable = FillDataRecord(myReader)
                End While
            End Using
            myReader.Close()
            Return myVariable
        End Using
    End Function

    ''' <summary>
    ''' Columns are found by name through GetOrdinal. nId is read with no null check, so a null
    ''' there would fail. Each other column is assigned only when it is not DBNull, so a null leaves
    ''' that property at the value the new Variable starts with.
    ''' </summary>
    Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As Variable
        Dim myVariable As New Variable()
        myVariable.nID = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nId"))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sName")) Then myVariable.sName = myDataRecord.GetString(myDataRecord.GetOrdinal("sName"))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nValueProvider")) Then myVariable.nValueProvider = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nValueProvider"))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nValueType")) Then myVariable.nValueType = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nValueType"))
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nPlaceOfSetting")) Then myVariable.nPlaceOfSetting = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nPlaceOfSetting"))

        Return myVariable
    End Function

End Class
End Namespace
