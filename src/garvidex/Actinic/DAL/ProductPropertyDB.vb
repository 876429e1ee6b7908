' Reads and writes rows of the ProductProperties table over ODBC, turning each row into a
' ProductProperty through the shared FillDataRecord mapper and collecting rows into a
' ProductPropertyList. Every public method opens its own connection from the passed connection
' string, runs one command and disposes the connection through Using, so no state is kept between
' calls. Insert first calls GetNextnPropertyID to pick the new key as the current highest key plus
' one, then writes the row on a second connection. A version value in My.Settings decides whether
' bFlag9, bFlag10 and bFlag11 are read and written, and FillDataRecord, Update and Insert each
' repeat the same four-value test, which must stay in step with the table's columns.
Imports peldeTro.garvidex.Actinic.BOL
Imports System.Data.Odbc

Namespace garvidex.Actinic.DAL
    ''' <summary>
    ''' All members are Shared and keep no fields, so the connection string must be passed on every
    ''' call and each call is independent of the others.
    ''' </summary>
    Public Class ProductPropertyDB

#Region "GetList"

        ''' <summary>
        ''' Returns every row, highest nPropertyID first; an empty table gives an empty list, never
        ''' Nothing.
        ''' </summary>
        Public Shared Function GetList(ByVal myConnectionString As String) As ProductPropertyList

            Dim aProdProperty As New ProductPropertyList

            Dim dbConnection As New OdbcConnection(myConnectionString)
            ' The connection is opened before the Using block, and the block then disposes it,
            ' which also closes it when the method returns or throws inside the block.
            dbConnection.Open()

            Using dbConnection
                Dim dbCommand As New OdbcCommand("SELECT * FROM ProductProperties ORDER BY [nPropertyID] DESC")
                dbCommand.Connection = dbConnection

                ' The reader holds the open connection, so all rows are read and mapped inside the
                ' Using block before the connection is disposed.
                Dim myReader As OdbcDataReader = dbCommand.ExecuteReader()
                Using myReader
                    While myReader.Read
                        aProdProperty.Add(FillDataRecord(myReader))
                    End While

                End Using
                myReader.Close()
            End Using

            Return aProdProperty
        End Function

        ''' <summary>
        ''' Same as GetList but only rows of one nType, for example nType 3 gives the text WHERE
        ''' nType = 3; being an Integer, nType always becomes plain digits in the SQL.
        ''' </summary>
        Public Shared Function GetListBynType(ByVal myConnectionString As String, ByVal nType As Integer) As ProductPropertyList

            Dim aProdProperty As New ProductPropertyList

            Dim dbConnection As New OdbcConnection(myConnectionString)
            dbConnection.Open()

            Using dbConnection
                Dim dbCommand As New OdbcCommand("SELECT * FROM ProductProperties WHERE nType = " & nType & " ORDER BY [nPropertyID] DESC")
                dbCommand.Connection = dbConnection

                Dim myReader As OdbcDataReader = dbCommand.ExecuteReader()
                Using myReader
                    While myReader.Read
                        aProdProperty.Add(FillDataRecord(myReader))
                    End While

                End Using
                myReader.Close()
            End Using

            Return aProdProperty
        End Function


        ''' <summary>
        ''' Returns one product's properties of one type in ascending nSequence order. A Nothing
        ''' ProdRef is replaced by an empty string, so it matches only rows whose sProductRef is an
        ''' empty string; rows with a NULL sProductRef never match the = test.
        ''' </summary>
        Public Shared Function GetListByProdRefnType(ByVal myConnectionString As String, ByVal ProdRef As String, ByVal nType As Integer) As ProductPropertyList

            Dim aProdProperty As New ProductPropertyList

            Dim dbConnection As New OdbcConnection(myConnectionString)
            dbConnection.Open()

            Using dbConnection
                Dim dbCommand As New OdbcCommand("SELECT * FROM ProductProperties WHERE sProductRef = ? AND nType = " & nType & " ORDER BY [nSequence] ASC")
                dbCommand.Connection = dbConnection
                ' ODBC binds parameters by the position of each ? marker, not by name, so the name
                ' given here is only a label for the lookup on the next line.
                dbCommand.Parameters.Add("@sProductRef", OdbcType.VarChar)
                dbCommand.Parameters("@sProductRef").Value = If(ProdRef, "")

                Dim myReader As OdbcDataReader = dbCommand.ExecuteReader()
                Using myReader
                    While myReader.Read
                        aProdProperty.Add(FillDataRecord(myReader))
                    End While

                End Using
                myReader.Close()
            End Using

            Return aProdProperty
        End Function

        ''' <summary>
        ''' Returns each distinct sProductRef that has at least one property of the given type, in
        ''' whatever order the driver returns them; an empty list means no product has that type.
        ''' </summary>
        Public Shared Function GetProdRefListBynType(ByVal myConnectionString As String, ByVal nType As Integer) As List(Of String)

            Dim strListOfRefs As New List(Of String)
            Dim dbConnection As New OdbcConnection(myConnectionString)
            dbConnection.Open()
            Using dbConnection
                Dim dbCommand As New OdbcCommand("SELECT DISTINCT sProductRef FROM ProductProperties WHERE nType = " & nType)
                dbCommand.Connection = dbConnection

                Dim myReader As OdbcDataReader = dbCommand.ExecuteReader()
                Using myReader
                    While myReader.Read
                        ' CStr throws InvalidCastException on DBNull, so a NULL sProductRef is
                        ' skipped rather than added.
                        If Not IsDBNull(myReader("sProductRef")) Then
                            strListOfRefs.Add(CStr(myReader("sProductRef")))
                        End If
                    End While

                End Using
                myReader.Close()
            End Using

            GetProdRefListBynType = strListOfRefs
        End Function

#End Region

#Region " GetItem "

        ''' <summary>
        ''' Returns a new default ProductProperty when no row has the key, never Nothing, so callers
        ''' cannot detect a missing row by testing for Nothing.
        ''' </summary>
        Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nPropertyID As Integer) As ProductProperty

            Dim myProductProperty As New ProductProperty

            Dim dbConnection As New OdbcConnection(myConnectionString)
            dbConnection.Open()

            Using dbConnection
                Dim dbCommand As New OdbcCommand("SELECT * FROM ProductProperties WHERE [nPropertyID] = " & nPropertyID)
                dbCommand.Connection = dbConnection

                Dim myReader As OdbcDataReader = dbCommand.ExecuteReader
                ' Only the first row is read, so if the key appeared more than once the later rows
                ' would be ignored.
                If myReader.HasRows Then
                    myReader.Read()
                    myProductProperty = FillDataRecord(myReader)
                End If
                ' This reader is not in a Using block, so it is closed explicitly before the
                ' connection is disposed.
                myReader.Close()
            End Using

            Return myProductProperty
        End Function

#End Region

#Region " GetItem Does "

        ''' <summary>
        ''' Runs the same query with the same parameter handling and nSequence ordering as
        ''' GetListByProdRefnType, so both return the same rows for the same arguments.
        ''' </summary>
        Public Shared Function GetListByProdRefAndType(ByVal myConnectionString As String, ByVal sProdRef As String, _
                                                        ByVal nType As Integer) As ProductPropertyList

            Dim aProdProperty As New ProductPropertyList

            Dim dbConnection As New OdbcConnection(myConnectionString)
            dbConnection.Open()

            Using dbConnection
                Dim dbCommand As New OdbcCommand("SELECT * FROM ProductProperties WHERE [sProductRef] = ? AND nType = " & nType & " ORDER BY nSequence ASC")
                dbCommand.Connection = dbConnection
                dbCommand.Parameters.Add("@sProdRef", OdbcType.VarChar)
                dbCommand.Parameters("@sProdRef").Value = If(sProdRef, "")

                Dim myReader As OdbcDataReader = dbCommand.ExecuteReader()
                Using myReader
                    While myReader.Read
                        aProdProperty.Add(FillDataRecord(myReader))
                    End While

                End Using
                myReader.Close()
            End Using

            Return aProdProperty
        End Function

#End Region

#Region " Delete "
        ''' <summary>
        ''' Deletes the row whose nPropertyID equals the object's nPropertyID; only that field of
        ''' the object is used. Returns True when at least one row was removed and False when none
        ''' matched, while errors from the driver are not caught and reach the caller.
        ''' </summary>
        Public Shared Function Delete(ByVal myConnectionString As String, _
                                      ByVal aProductProperty As ProductProperty) As Boolean

            Dim dbConnection As New OdbcConnection(myConnectionString)

            Dim OK As Boolean = False


            dbConnection.Open()


            Using dbConnection

                Dim dbCommand As New OdbcCommand("DELETE * FROM ProductProperties WHERE [nPropertyID] = " & aProductProperty.nPropertyID)
                dbCommand.Connection = dbConnection
                Dim intRecAffected As Integer = dbCommand.ExecuteNonQuery()
                If intRecAffected > 0 Then
                    OK = True
                End If

            End Using

            Return OK

        End Function
#End Region

#Region " DoesProductPropertyExist "

        ''' <summary>
        ''' Returns the nPropertyID of a row that matches the object on sProductRef, nType, nValue1,
        ''' sString1 and sString2, or -1 when none does. In SQL a NULL column never equals a
        ''' parameter, so a row whose sString1 or sString2 is NULL is never found by this test.
        ''' </summary>
        Public Shared Function DoesProductPropertyExist(ByVal myConnectionString As String, ByVal aProdProp As ProductProperty) As Integer
            Dim nPropertyID As Integer = -1

            Dim dbConnection As New OdbcConnection(myConnectionString)

            dbConnection.Open()

            Using dbConnection
                Dim dbCommand As New OdbcCommand("SELECT * FROM [ProductProperties] WHERE [sProductRef] = ? AND [nType]=? AND [nValue1]=?  AND [sString1]=? AND [sString2]=?")
                dbCommand.Connection = dbConnection
                ' Parameters are added in the same order as the five ? markers in the query, which
                ' is what ODBC binds by.
                dbCommand.Parameters.Add("@sProductRef", OdbcType.VarChar)
                dbCommand.Parameters("@sProductRef").Value = aProdProp.sProductReference
                dbCommand.Parameters.Add("@nType", OdbcType.Int)
                dbCommand.Parameters("@nType").Value = aProdProp.nType
                dbCommand.Parameters.Add("@nValue1", OdbcType.Int)
                dbCommand.Parameters("@nValue1").Value = aProdProp.nValue1
                dbCommand.Parameters.Add("@sString1", OdbcType.VarChar)
                dbCommand.Parameters("@sString1").Value = aProdProp.sString1
                dbCommand.Parameters.Add("@sString2", OdbcType.VarChar)
                dbCommand.Parameters("@sString2").Value = aProdProp.sString2

                Try
                    Dim dbReader As OdbcDataReader = dbCommand.ExecuteReader

                    Using dbReader

                        While dbReader.Read
                            ' Each matching row overwrites the result, so when several rows match,
                            ' the last one the driver returns wins, for example rows 12 then 30
                            ' give 30.
                            nPropertyID = CInt(dbReader("nPropertyID"))
                        End While

                    End Using

                    Return nPropertyID

                Catch FailedQuery As Exception
                    ' Callers receive a plain Exception whose message is the prefix followed by
                    ' the original message; the original exception's type is not passed on.
                    Throw New Exception("Error checking if ProdProp Exists - " & FailedQuery.Message)
                Finally
                    ' The Finally block closes the connection on both the return and the throw
                    ' paths, before Using disposes it.
                    dbConnection.Close()
                End Try
            End Using

        End Function

#End Region

#Region " GetNextnPropertyID "

        ''' <summary>
        ''' Returns the highest nPropertyID plus one, for example 41 gives 42. On an empty table
        ''' ExecuteScalar returns Nothing, CInt turns that into 0, and the result is 1. The value is
        ''' not reserved, so the row must be written before another call reads the same maximum.
        ''' </summary>
        Public Shared Function GetNextnPropertyID(ByVal myConnectionString As String) As Integer

            Dim dbConnection As New OdbcConnection(myConnectionString)

            Dim nPropertyIDFrmDB As Integer = 0
            dbConnection.Open()

            Using dbConnection
                Dim dbCommand As New OdbcCommand("SELECT TOP 1 nPropertyID FROM ProductProperties ORDER BY [nPropertyID] DESC")
                dbCommand.Connection = dbConnection
                nPropertyIDFrmDB = CInt(dbCommand.ExecuteScalar) + 1
            End Using
            dbConnection.Close()
            Return nPropertyIDFrmDB
        End Function

#End Region

#Region "Update"

        ''' <summary>
        ''' Rewrites every listed column of the row keyed by the object's nPropertyID. Returns True
        ''' whenever the command runs without an exception, including when no row has that key, and
        ''' False on any exception, which is swallowed here.
        ''' </summary>
        Public Shared Function Update(ByVal myConnectionString As String, _
                                      ByVal aProductProperty As ProductProperty) As Boolean

            Dim dbConnection As New OdbcConnection(myConnectionString)

            Dim OK As Boolean = False

            dbConnection.Open()

            Using dbConnection
                Dim strUpdate As String
                strUpdate = "UPDATE ProductProperties SET  " & _
                            "nType=?, " & _
                            "nValue1=?, " & _
                            "nValue2=?, " & _
                            "nSequence=?, " & _
                            "bFlag1=?, " & _
                            "bFlag2=?, " & _
                            "nSectionID=?, " & _
                            "sStatus=?, " & _
                            "nParentPropertyID=?, " & _
                            "nValue3=?, " & _
                            "bFlag3=?, " & _
                            "bFlag4=?, " & _
                            "sReportDescription=?, " & _
                            "bFlag5=?, " & _
                            "bFlag6=?, " & _
                            "bFlag7=?, " & _
                            "nValue4=?, " & _
                            "nContentCategory=?, " & _
                            "sString1=?, " & _
                            "sString2=?, " & _
                            "sString3=?, " & _
                            "sString4=?, " & _
                            "bFlag8=?"

                ' When the version value is one of the four listed, three extra columns go between
                ' bFlag8 and sProductRef; the test at the parameter step below must match this one
                ' so the parameters stay in the same positions as the markers.
                If My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Then
                    strUpdate = strUpdate + ", " & _
                                "bFlag9=?, " & _
                                "bFlag10=?, " & _
                                "bFlag11 =?"
                End If

                ' The key is an Integer added straight into the text, so the WHERE clause holds
                ' plain digits rather than a ? marker.
                strUpdate = strUpdate & ",sProductRef=? " & _
                            "WHERE nPropertyID = " & aProductProperty.nPropertyID


                Dim dbCommand As New OdbcCommand(strUpdate, dbConnection)


                ' Each Add below must follow the order of the ? markers in strUpdate, since ODBC
                ' binds by position and the names only serve the lookups.
                dbCommand.Parameters.Add("@nType", OdbcType.Int)
                dbCommand.Parameters("@nType").Value = aProductProperty.nType

                dbCommand.Parameters.Add("@nValue1", OdbcType.Int)
                dbCommand.Parameters("@nValue1").Value = aProductProperty.nValue1

                dbCommand.Parameters.Add("@nValue2", OdbcType.Int)
                dbCommand.Parameters("@nValue2").Value = aProductProperty.nValue2

                dbCommand.Parameters.Add("@nSequence", OdbcType.Int)
                dbCommand.Parameters("@nSequence").Value = aProductProperty.nSequence

                dbCommand.Parameters.Add("@bFlag1", OdbcType.Bit)
                ' Turns the flag into a Boolean: a value equal to True gives True and anything
                ' else gives False, so the Bit parameter always gets True or False.
                dbCommand.Parameters("@bFlag1").Value = IIf(aProductProperty.bFlag1 = True, True, False)

                dbCommand.Parameters.Add("@bFlag2", OdbcType.Bit)
                dbCommand.Parameters("@bFlag2").Value = IIf(aProductProperty.bFlag2 = True, True, False)

                dbCommand.Parameters.Add("@nSectionID", OdbcType.Int)
                dbCommand.Parameters("@nSectionID").Value = aProductProperty.nSectionID

                dbCommand.Parameters.Add("@sStatus", OdbcType.VarChar)
                ' Unlike Insert, the string fields here are passed as held, without replacing
                ' Nothing with an empty string.
                dbCommand.Parameters("@sStatus").Value = aProductProperty.sStatus

                dbCommand.Parameters.Add("@nParentPropertyID", OdbcType.Int)
                dbCommand.Parameters("@nParentPropertyID").Value = aProductProperty.nParentPropertyID

                dbCommand.Parameters.Add("@nValue3", OdbcType.Int)
                dbCommand.Parameters("@nValue3").Value = aProductProperty.nValue3

                dbCommand.Parameters.Add("@bFlag3", OdbcType.Bit)
                dbCommand.Parameters("@bFlag3").Value = IIf(aProductProperty.bFlag3 = True, True, False)

                dbCommand.Parameters.Add("@bFlag4", OdbcType.Bit)
                dbCommand.Parameters("@bFlag4").Value = IIf(aProductProperty.bFlag4 = True, True, False)

                dbCommand.Parameters.Add("@sReportDescription", OdbcType.NVarChar)
                dbCommand.Parameters("@sReportDescription").Value = aProductProperty.sReportDescription

                dbCommand.Parameters.Add("@bFlag5", OdbcType.Bit)
                dbCommand.Parameters("@bFlag5").Value = IIf(aProductProperty.bFlag5 = True, True, False)

                dbCommand.Parameters.Add("@bFlag6", OdbcType.Bit)
                dbCommand.Parameters("@bFlag6").Value = IIf(aProductProperty.bFlag6 = True, True, False)

                dbCommand.Parameters.Add("@bFlag7", OdbcType.Bit)
                dbCommand.Parameters("@bFlag7").Value = IIf(aProductProperty.bFlag7 = True, True, False)

                dbCommand.Parameters.Add("@nValue4", OdbcType.Int)
                dbCommand.Parameters("@nValue4").Value = aProductProperty.nValue4

                dbCommand.Parameters.Add("@nContentCategory", OdbcType.Int)
                dbCommand.Parameters("@nContentCategory").Value = aProductProperty.nContentCategory

                dbCommand.Parameters.Add("@sString1", OdbcType.NVarChar)
                dbCommand.Parameters("@sString1").Value = aProductProperty.sString1

                dbCommand.Parameters.Add("@sString2", OdbcType.NVarChar)
                dbCommand.Parameters("@sString2").Value = aProductProperty.sString2

                dbCommand.Parameters.Add("@sString3", OdbcType.NVarChar)
                dbCommand.Parameters("@sString3").Value = aProductProperty.sString3

                dbCommand.Parameters.Add("@sString4", OdbcType.NVarChar)
                dbCommand.Parameters("@sString4").Value = aProductProperty.sString4

                dbCommand.Parameters.Add("@bFlag8", OdbcType.Int)
                dbCommand.Parameters("@bFlag8").Value = IIf(aProductProperty.bFlag8 = True, True, False)

                ' The same four-value test as when the SQL text was built; if the two differ, the
                ' parameters no longer line up with the markers.
                If My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Then
                    dbCommand.Parameters.Add("@bFlag9", OdbcType.Bit)
                    dbCommand.Parameters("@bFlag9").Value = IIf(aProductProperty.bFlag9 = True, True, False)

                    dbCommand.Parameters.Add("@bFlag10", OdbcType.Bit)
                    dbCommand.Parameters("@bFlag10").Value = IIf(aProductProperty.bFlag10 = True, True, False)

                    dbCommand.Parameters.Add("@bFlag11", OdbcType.Bit)
                    dbCommand.Parameters("@bFlag11").Value = IIf(aProductProperty.bFlag11 = True, True, False)
                End If

                dbCommand.Parameters.Add("@sProductRef", OdbcType.NVarChar)
                dbCommand.Parameters("@sProductRef").Value = aProductProperty.sProductReference

                dbCommand.Parameters.Add("@nPropertyID", OdbcType.Int)
                dbCommand.Parameters("@nPropertyID").Value = aProductProperty.nPropertyID

                Try
                    ' ExecuteScalar returns nothing useful for an UPDATE; only whether it throws
                    ' decides OK, and the number of rows changed is not checked.
                    dbCommand.ExecuteScalar()
                    OK = True
                Catch e As Exception
                    OK = False
                End Try

            End Using

            dbConnection.Close()

            Return OK
        End Function

#End Region


#Region "Insert"

        ''' <summary>
        ''' Inserts the object as a new row under a freshly chosen key. Numbers and flags are
        ''' written straight into the SQL text, while the seven string values go in as parameters.
        ''' The key is held in a local and not written back to aProductProperty, so the caller does
        ''' not learn it from this call.
        ''' </summary>
        Public Shared Function Insert(ByVal myConnectionString As String, _
                                      ByVal aProductProperty As ProductProperty) As Boolean

            Dim dbConnection As New OdbcConnection(myConnectionString)
            Dim OK As Boolean = False
            Dim nPropertyID As Integer
            ' The key is read on a separate connection that GetNextnPropertyID opens and closes
            ' before this connection is opened.
            nPropertyID = GetNextnPropertyID(myConnectionString)


            dbConnection.Open()

            Using dbConnection
                Dim strInsert As String

                strInsert = "INSERT INTO [ProductProperties] (nType,nPropertyID,nValue1,nValue2,nSequence,bFlag1,bFlag2,nSectionID,sStatus,nParentPropertyID,nValue3,bFlag3,bFlag4,sReportDescription,bFlag5,bFlag6,bFlag7,nValue4,nContentCategory,sString1,sString2,sString3,sString4,bFlag8"

                ' This condition lists Catalog9, Catalog10, Catalog11 and 2013. It must match the
                ' one at the VALUES step, or the column count and value count differ.
                If My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Then
                    strInsert = strInsert & ",bFlag9,bFlag10,bFlag11"
                End If

                ' sProductRef is always the last column, so its ? is always the last marker,
                ' whatever the version value.
                strInsert = strInsert & ",sProductRef) VALUES ("

                ' Values must follow the column list exactly, for example nType 5 with a new key
                ' of 42 starts the list as VALUES (5,42.
                strInsert = strInsert & (aProductProperty.nType)
                strInsert = strInsert & "," & (nPropertyID)
                strInsert = strInsert & "," & (aProductProperty.nValue1)
                strInsert = strInsert & "," & (aProductProperty.nValue2)
                strInsert = strInsert & "," & (aProductProperty.nSequence)
                ' The & operator turns each flag into text: a Boolean gives True or False and a
                ' number gives its digits, and that text is what the SQL receives.
                strInsert = strInsert & "," & (aProductProperty.bFlag1)
                strInsert = strInsert & "," & (aProductProperty.bFlag2)
                strInsert = strInsert & "," & (aProductProperty.nSectionID)
                ' Seven ? markers appear in this order: sStatus, sReportDescription, sString1,
                ' sString2, sString3, sString4 and sProductRef, matching the order of the Add
                ' calls below.
                strInsert = strInsert & ",?"
                strInsert = strInsert & "," & (aProductProperty.nParentPropertyID)
                strInsert = strInsert & "," & (aProductProperty.nValue3)
                strInsert = strInsert & "," & (aProductProperty.bFlag3)
                strInsert = strInsert & "," & (aProductProperty.bFlag4)
                strInsert = strInsert & ",?"
                strInsert = strInsert & "," & (aProductProperty.bFlag5)
                strInsert = strInsert & "," & (aProductProperty.bFlag6)
                strInsert = strInsert & "," & (aProductProperty.bFlag7)
                strInsert = strInsert & "," & (aProductProperty.nValue4)
                strInsert = strInsert & "," & (aProductProperty.nContentCategory)
                strInsert = strInsert & ",?"
                strInsert = strInsert & ",?"
                strInsert = strInsert & ",?"
                strInsert = strInsert & ",?"
                strInsert = strInsert & "," & (aProductProperty.bFlag8)

                ' Must match the four-value test on the column list above, or the number of
                ' columns and values differ.
                If My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Then
                    strInsert = strInsert & "," & (aProductProperty.bFlag9)
                    strInsert = strInsert & "," & (aProductProperty.bFlag10)
                    strInsert = strInsert & "," & (aProductProperty.bFlag11)
                End If

                strInsert = strInsert & ",?"
                strInsert = strInsert & ")"


                Dim dbCommand As New OdbcCommand(strInsert, dbConnection)
                Dim intRecAffected As Integer

                dbCommand.Parameters.Add("@sStatus", OdbcType.VarChar)
                ' Nothing is replaced by an empty string, so each text column gets an empty string
                ' rather than no value.
                dbCommand.Parameters("@sStatus").Value = If(aProductProperty.sStatus, "")

                dbCommand.Parameters.Add("@sReportDescription", OdbcType.NVarChar)
                dbCommand.Parameters("@sReportDescription").Value = If(aProductProperty.sReportDescription, "")

                dbCommand.Parameters.Add("@sString1", OdbcType.NVarChar)
                dbCommand.Parameters("@sString1").Value = If(aProductProperty.sString1, "")

                dbCommand.Parameters.Add("@sString2", OdbcType.NVarChar)
                dbCommand.Parameters("@sString2").Value = If(aProductProperty.sString2, "")

                dbCommand.Parameters.Add("@sString3", OdbcType.NVarChar)
                dbCommand.Parameters("@sString3").Value = If(aProductProperty.sString3, "")

                dbCommand.Parameters.Add("@sString4", OdbcType.NVarChar)
                dbCommand.Parameters("@sString4").Value = If(aProductProperty.sString4, "")

                dbCommand.Parameters.Add("@sProductRef", OdbcType.NVarChar)
                dbCommand.Parameters("@sProductRef").Value = If(aProductProperty.sProductReference, "")


                Try
                    ' OK is set to True whenever the command runs without throwing; the count in
                    ' intRecAffected is not tested.
                    intRecAffected = dbCommand.ExecuteNonQuery
                    OK = True
                Catch e As Exception

                    ' Any failure, such as a key already taken between GetNextnPropertyID and this
                    ' insert, is swallowed and reported only as False.
                    OK = False

                End Try

            End Using
            dbConnection.Close()


            Return OK

        End Function

#End Region

#Region "Private Routine - Fill Data Record"

        ''' <summary>
        ''' Maps the reader's current row to a new ProductProperty. Columns are found by name
        ''' through GetOrdinal, so their order in SELECT * does not matter, but each name must exist
        ''' or GetOrdinal throws. Columns that are NULL leave the object's own default for that
        ''' field.
        ''' </summary>
        Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As ProductProperty

            Dim aProductProperty As New ProductProperty

            ' nPropertyID and nType have no NULL test, and GetInt32 throws if nPropertyID is NULL
            ' or not a 32-bit integer.
            aProductProperty.nPropertyID = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nPropertyID"))

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sProductRef")) Then
                ' GetValue returns an Object, which is converted to the field's type when it is
                ' assigned.
                aProductProperty.sProductReference = myDataRecord.GetValue(myDataRecord.GetOrdinal("sProductRef"))
            End If

            aProductProperty.nType = myDataRecord.GetValue(myDataRecord.GetOrdinal("nType"))


            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nValue1")) Then
                aProductProperty.nValue1 = myDataRecord.GetValue(myDataRecord.GetOrdinal("nValue1"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nValue2")) Then
                aProductProperty.nValue2 = myDataRecord.GetValue(myDataRecord.GetOrdinal("nValue2"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nSequence")) Then
                aProductProperty.nSequence = myDataRecord.GetValue(myDataRecord.GetOrdinal("nSequence"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag1")) Then
                ' CInt of a Boolean gives -1 for True and 0 for False in Visual Basic, so each
                ' flag field receives -1 or 0.
                aProductProperty.bFlag1 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag1")))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag2")) Then
                aProductProperty.bFlag2 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag2")))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nSectionID")) Then
                aProductProperty.nSectionID = myDataRecord.GetValue(myDataRecord.GetOrdinal("nSectionID"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sStatus")) Then
                aProductProperty.sStatus = myDataRecord.GetValue(myDataRecord.GetOrdinal("sStatus"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nParentPropertyID")) Then
                aProductProperty.nParentPropertyID = myDataRecord.GetValue(myDataRecord.GetOrdinal("nParentPropertyID"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nValue3")) Then
                aProductProperty.nValue3 = myDataRecord.GetValue(myDataRecord.GetOrdinal("nValue3"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag3")) Then
                aProductProperty.bFlag3 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag3")))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag4")) Then
                aProductProperty.bFlag4 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag4")))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sReportDescription")) Then
                aProductProperty.sReportDescription = myDataRecord.GetValue(myDataRecord.GetOrdinal("sReportDescription"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag5")) Then
                aProductProperty.bFlag5 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag5")))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag6")) Then
                aProductProperty.bFlag6 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag6")))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag7")) Then
                aProductProperty.bFlag7 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag7")))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nValue4")) Then
                aProductProperty.nValue4 = myDataRecord.GetValue(myDataRecord.GetOrdinal("nValue4"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nContentCategory")) Then
                aProductProperty.nContentCategory = myDataRecord.GetValue(myDataRecord.GetOrdinal("nContentCategory"))
            End If

            ' When there is no exact match, GetOrdinal also looks for the name ignoring case, so
            ' sstring1 finds the sString1 column.
            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sstring1")) Then
                aProductProperty.sString1 = myDataRecord.GetValue(myDataRecord.GetOrdinal("sstring1"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sString2")) Then
                aProductProperty.sString2 = myDataRecord.GetValue(myDataRecord.GetOrdinal("sString2"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sString3")) Then
                aProductProperty.sString3 = myDataRecord.GetValue(myDataRecord.GetOrdinal("sString3"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sString4")) Then
                aProductProperty.sString4 = myDataRecord.GetValue(myDataRecord.GetOrdinal("sString4"))
            End If

            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag8")) Then
                aProductProperty.bFlag8 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag8")))
            End If

            ' For any other version value the bFlag9, bFlag10 and bFlag11 columns are not read, so
            ' they need not exist, and the three fields keep their defaults.
            If My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Then
                If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag9")) Then
                    aProductProperty.bFlag9 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag9")))
                End If

                If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag10")) Then
                    aProductProperty.bFlag10 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag10")))
                End If

                If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bFlag11")) Then
                    aProductProperty.bFlag11 = CInt(myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bFlag11")))
                End If
            End If

            Return aProductProperty

        End Function
#End Region

    End Class
End Namespace
