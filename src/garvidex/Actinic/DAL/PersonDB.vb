' Reads, updates and inserts rows of the Person table over ODBC, mapping each row to a BOL.Person.
' Each public method opens and closes its own connection from the given connection string, so
' calls share no state beyond the database itself. Insert chooses the new ContactID itself: it
' first calls GetNextPersonID on a separate connection, then writes the row under that ID. All
' reads pass rows through FillDataRecord, which needs every Person column it names. Update and
' Insert return -1 when execution throws instead of passing on the exception.
Imports System.Data.Odbc

Namespace garvidex.Actinic.DAL
Public Class PersonDB


#Region "Get"

    ''' <summary>
    ''' Returns the person with the given ContactID. With no match it returns a new Person with
    ''' default fields, never Nothing.
    ''' </summary>
    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal ContactID As Integer) As BOL.Person
        Dim ret As New BOL.Person

        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection
            Dim sqlquery As String = "SELECT * FROM [Person] WHERE [ContactID] = ?"
            Dim myCommand As New OdbcCommand(sqlquery)
            myCommand.Connection = myConnection
            myCommand.Parameters.AddWithValue("@ContactID", ContactID)
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader
            ' Only the first matching row is read; any further rows with the same ContactID are
            ' ignored.
            If myDataReader.HasRows Then
                myDataReader.Read()
                ret = FillDataRecord(myDataReader)
            End If
            myDataReader.Close()
        End Using
        Return ret

    End Function

    ''' <summary>
    ''' Returns all people in ascending ContactID order; an empty table gives an empty list.
    ''' </summary>
    Public Shared Function GetList(ByVal myConnectionString As String) As BOL.PersonList
        Dim ret As New BOL.PersonList()

        Const sqlQuery As String = "SELECT * FROM [Person] " & _
                                     " ORDER BY [ContactID] ASC"
        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection


            Dim myCommand As New OdbcCommand(sqlQuery)
            myCommand.Connection = myConnection


            ' The inner Using closes the reader before the connection's Using ends, so the
            ' connection is never disposed while its reader is open.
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


    ''' <summary>
    ''' Returns the people whose ContactID appears in the comma-separated IDList, ordered by
    ''' ContactID. For "3, 17" the query becomes IN (?,?) with the values "3" and "17". An ID that
    ''' matches no row is skipped, and a repeated ID still returns its row only once.
    ''' </summary>
    Public Shared Function GetListFromIDList(ByVal myConnectionString As String, ByVal IDList As String) As BOL.PersonList
        Dim ret As New BOL.PersonList()

        ' An empty IDList splits into one empty string, which gives IN (?) bound to an empty
        ' value. Passing Nothing as IDList throws here.
        Dim idValues As String() = IDList.Split(","c)
        ' VB arrays are declared by upper bound, so Length - 1 gives exactly one marker per ID.
        Dim markers(idValues.Length - 1) As String
        For i As Integer = 0 To idValues.Length - 1
            markers(i) = "?"
        Next
        ' Only "?" markers are joined into the SQL text; the IDs themselves go in as parameters.
        Dim sqlQuery As String = "SELECT * FROM [Person] WHERE ContactID IN (" & String.Join(",", markers) & ")" & _
                                     " ORDER BY [ContactID] ASC"
        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection


            Dim myCommand As New OdbcCommand(sqlQuery)
            myCommand.Connection = myConnection
            ' Each comma-separated ID in IDList is bound as its own parameter value, one per
            ' ? marker in the IN list.
            For Each idValue As String In idValues
                ' Each piece is trimmed, so spaces after commas do not reach the database. Every
                ' parameter shares one name, which does not matter because ODBC binds by position.
                myCommand.Parameters.AddWithValue("@IDList", idValue.Trim())
            Next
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
    ''' Writes Name and Company onto the row with the person's ContactID and leaves the other
    ''' columns as they are.
    ''' </summary>
    Public Shared Function Update(ByVal myConnectionString As String, ByVal aPerson As BOL.Person) As Integer
        Dim myConnection As New OdbcConnection(myConnectionString)
        Dim updatedRows As Integer = 0
        myConnection.Open()
        Using myConnection
            Dim param As System.Data.Odbc.OdbcParameter

            Dim sqlQuery As String = "UPDATE [Person] SET [Name]= ?, " & _
                                         "[Company]= ? " & _
                                   "WHERE [ContactID] = ?"

            ' Parameters bind by position: Name, Company, then ContactID, matching the three ?
            ' markers.
            Dim myCommand As New OdbcCommand(sqlQuery, myConnection)

            param = myCommand.Parameters.Add("@Name", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.Name

            param = myCommand.Parameters.Add("@Company", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.Company

            myCommand.Parameters.AddWithValue("@ContactID", aPerson.ContactID)

            Try
                Dim rowCount As Integer = myCommand.ExecuteNonQuery()
                ' On success the result is the person's ContactID, however many rows changed, so
                ' an ID with no stored row still returns that ID.
                updatedRows = aPerson.ContactID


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
    ''' Stores a new Person row under the ID from GetNextPersonID and ignores aPerson.ContactID.
    ''' Returns 0 on success or -1 if execution throws. The ID used is not returned;
    ''' GetMostRecentPersonID reads the largest one back.
    ''' </summary>
    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aPerson As BOL.Person) As Integer
        Dim myConnection As New OdbcConnection(myConnectionString)

        Dim insertedRows As Integer = 0

        ' This runs on its own connection before this one opens. The new person is stored
        ' under this ContactID.
        Dim nextPerson As Integer = PersonDB.GetNextPersonID(myConnectionString)
        myConnection.Open()
        Using myConnection

            Dim param As System.Data.Odbc.OdbcParameter


            ' The 18 columns listed here and the 18 Parameters.Add calls below must stay in the
            ' same order, since ODBC matches values to ? markers only by position.
            Dim sqlQuery As String = "INSERT INTO [Person] ([Name], [Salutation], [Company], [Phone Number], " & _
                                      "[Fax Number], [Web site], [ContactID], [Address Country], [Email Address], " & _
                                      "[Address Line 1], [Address Line 2], [Address Line 3], [Address Line 4], [Title], " & _
                                      "[Postal Code], [sFirstName], [sLastName], [sMobileNumber]) " & _
                                      "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            Dim myCommand As New OdbcCommand(sqlQuery, myConnection)


            param = myCommand.Parameters.Add("@Name", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.Name

            param = myCommand.Parameters.Add("@Salutation", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.Salutation

            param = myCommand.Parameters.Add("@Company", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.Company

            param = myCommand.Parameters.Add("@Phone Number", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.PhoneNumber

            param = myCommand.Parameters.Add("@Fax Number", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.FaxNumber

            param = myCommand.Parameters.Add("@Web site", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.Website

            ' The integer ID is bound with the VarChar type, so it goes to the driver as text and
            ' depends on the driver converting it for the ContactID column.
            param = myCommand.Parameters.Add("@ContactID", System.Data.Odbc.OdbcType.VarChar)
            param.Value = nextPerson

            param = myCommand.Parameters.Add("@Address Country", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.AddressCountry

            param = myCommand.Parameters.Add("@Email Address", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.EmailAddress

            param = myCommand.Parameters.Add("@Address Line 1", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.AddressLine1

            param = myCommand.Parameters.Add("@Address Line 2", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.AddressLine2

            param = myCommand.Parameters.Add("@Address Line 3", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.AddressLine3

            param = myCommand.Parameters.Add("@Address Line 4", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.AddressLine4

            param = myCommand.Parameters.Add("@Title", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.Title

            param = myCommand.Parameters.Add("@Postal Code", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.PostalCode

            param = myCommand.Parameters.Add("@sFirstName", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.sFirstName

            param = myCommand.Parameters.Add("@sLastName", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.sLastName

            param = myCommand.Parameters.Add("@sMobileNumber", System.Data.Odbc.OdbcType.VarChar)
            param.Value = aPerson.sMobileNumber

            ' Only execution is guarded; errors from GetNextPersonID or from opening the
            ' connection still reach the caller.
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

    ''' <summary>
    ''' Returns the highest ContactID plus one, taken from the first row of a descending sort. With
    ''' ContactIDs 3, 17 and 41 it returns 42. An empty table gives 1, and CInt throws if the first
    ''' row's ContactID is NULL.
    ''' </summary>
    Public Shared Function GetNextPersonID(ByVal myConnectionString As String) As Integer
        ' This -1 is never returned, because both branches below overwrite it.
        Dim ret As Integer = -1

        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection
            Dim sqlquery As String = "SELECT [ContactID] FROM [Person] ORDER BY [ContactID] DESC"
            Dim myCommand As New OdbcCommand(sqlquery)
            myCommand.Connection = myConnection
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader
            Using myDataReader
                If myDataReader.Read() Then
                    ret = CInt(myDataReader.Item("ContactID")) + 1
                Else
                    ret = 1
                End If

            End Using
            myDataReader.Close()
        End Using
        Return ret
    End Function

    ''' <summary>
    ''' Returns the largest ContactID, found by sorting descending and reading the first row. With
    ''' an empty table there is no row, and -1 is returned.
    ''' </summary>
    Public Shared Function GetMostRecentPersonID(ByVal myConnectionString As String) As Integer
        Dim ret As Integer = -1

        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection
            ' Every column is selected, but only the ContactID of the first row is read.
            Dim sqlquery As String = "SELECT * FROM [Person] ORDER BY [ContactID] DESC"
            Dim myCommand As New OdbcCommand(sqlquery)
            myCommand.Connection = myConnection
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader
            Using myDataReader
                If myDataReader.Read() Then
                    ret = myDataReader.Item("ContactID")
                End If

            End Using
            myDataReader.Close()
        End Using
        Return ret
    End Function


#Region "Fill From Reader"

    ''' <summary>
    ''' Builds a Person from the reader's current row. Each column is null-checked, so a NULL leaves
    ''' the Person's default value. GetOrdinal still throws if a named column is missing, so any
    ''' query that feeds this method must return all eighteen columns read here.
    ''' </summary>
    Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As BOL.Person
        Dim myPerson As New BOL.Person()

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Name"))) Then
            myPerson.Name = myDataRecord.GetValue(myDataRecord.GetOrdinal("Name"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Salutation"))) Then
            myPerson.Salutation = myDataRecord.GetValue(myDataRecord.GetOrdinal("Salutation"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Company"))) Then
            myPerson.Company = myDataRecord.GetValue(myDataRecord.GetOrdinal("Company"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Phone Number"))) Then
            myPerson.PhoneNumber = myDataRecord.GetValue(myDataRecord.GetOrdinal("Phone Number"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Fax Number"))) Then
            myPerson.FaxNumber = myDataRecord.GetValue(myDataRecord.GetOrdinal("Fax Number"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Web site"))) Then
            myPerson.Website = myDataRecord.GetValue(myDataRecord.GetOrdinal("Web site"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("ContactID"))) Then
            ' ContactID is null-checked and read with GetValue, unlike OrderDetailID in the order
            ' detail mapping, so a NULL ID leaves the Person's default value instead of throwing.
            myPerson.ContactID = myDataRecord.GetValue(myDataRecord.GetOrdinal("ContactID"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Address Country"))) Then
            myPerson.AddressCountry = myDataRecord.GetValue(myDataRecord.GetOrdinal("Address Country"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Email Address"))) Then
            myPerson.EmailAddress = myDataRecord.GetValue(myDataRecord.GetOrdinal("Email Address"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Address Line 1"))) Then
            myPerson.AddressLine1 = myDataRecord.GetValue(myDataRecord.GetOrdinal("Address Line 1"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Address Line 2"))) Then
            myPerson.AddressLine2 = myDataRecord.GetValue(myDataRecord.GetOrdinal("Address Line 2"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Address Line 3"))) Then
            myPerson.AddressLine3 = myDataRecord.GetValue(myDataRecord.GetOrdinal("Address Line 3"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Address Line 4"))) Then
            myPerson.AddressLine4 = myDataRecord.GetValue(myDataRecord.GetOrdinal("Address Line 4"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Title"))) Then
            myPerson.Title = myDataRecord.GetValue(myDataRecord.GetOrdinal("Title"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Postal Code"))) Then
            myPerson.PostalCode = myDataRecord.GetValue(myDataRecord.GetOrdinal("Postal Code"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sFirstName"))) Then
            myPerson.sFirstName = myDataRecord.GetValue(myDataRecord.GetOrdinal("sFirstName"))
        End If
        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sLastName"))) Then
            myPerson.sLastName = myDataRecord.GetValue(myDataRecord.GetOrdinal("sLastName"))
        End If

        If Not (myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sMobileNumber"))) Then
            myPerson.sMobileNumber = myDataRecord.GetValue(myDataRecord.GetOrdinal("sMobileNumber"))
        End If

        Return myPerson
    End Function
#End Region

End Class
End Namespace
