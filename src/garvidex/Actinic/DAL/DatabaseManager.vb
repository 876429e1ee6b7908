' Holds the path of an Access database file and the ODBC connection string built from it, and
' tests that string by opening a connection. The constructor sets both values through the
' properties, Disconnect clears both, and SiteName derives a name from the path. The other
' routines register or remove ODBC data sources through the installer functions in ODBCCP32.DLL.
' They pass attributes as key=value pairs, each ended by a null character. On failure, the
' per-user routines also fetch the installer's first error message.
Imports peldeTro.garvidex.Actinic.BOL
Imports System.Runtime.InteropServices
Imports System.Text
Namespace garvidex.Actinic.DAL
    Public Class DatabaseManager

        Private _databaseFile As String
        Private _connString As String
        Private _actinicVersion As ActinicSoftwareVersion

        ''' <summary>
        ''' These are fRequest codes for SQLConfigDataSource; only add, add-system and remove are
        ''' passed below.
        ''' </summary>
        Private Const ODBC_ADD_DSN As Short = 1        ' Add data source
        Private Const ODBC_CONFIG_DSN As Short = 2     ' Configure (edit) data source
        Private Const ODBC_REMOVE_DSN As Short = 3     ' Remove data source
        Private Const ODBC_ADD_SYS_DSN As Short = 4    ' Add a system DSN
        ''' <summary>
        ''' Serves as the null parent window, so no dialog is shown, and as the failure value that
        ''' results are compared against.
        ''' </summary>
        Private Const vbAPINull As Integer = 0         ' NULL Pointer

        ''' <summary>
        ''' Declare without Ansi or Unicode marshals the String arguments as ANSI strings.
        ''' </summary>
        Private Declare Function SQLConfigDataSource Lib "ODBCCP32.DLL" (ByVal hwndParent As Integer, ByVal ByValfRequest As Integer, _
                    ByVal lpszDriver As String, ByVal lpszAttributes As String) As Integer

        ''' <summary>
        ''' Fills lpszErrorMsg with up to cbErrorMsgMax characters of error text and sets
        ''' pcbErrorMsg to the text's length.
        ''' </summary>
        Private Declare Function SQLInstallerError Lib "ODBCCP32.dll" (ByVal iError As Integer, ByRef pfErrorCode As Integer, ByVal lpszErrorMsg As StringBuilder, ByVal cbErrorMsgMax As Integer, ByRef pcbErrorMsg As Integer) As Integer
        Public Property DatabaseFile() As String
            Get
                Return _databaseFile
            End Get
            Set(ByVal value As String)
                _databaseFile = value
            End Set
        End Property

        Public ReadOnly Property SiteName() As String
            Get
                ' Also returns "no site" when the path is Nothing, since VB compares Nothing equal
                ' to "".
                If _databaseFile = "" Then Return "no site"
                ' Gives the name of the folder holding the file: "C:\Shops\MySite\act.mdb" becomes
                ' "C:\Shops\MySite", then "MySite". A path with no backslash makes LastIndexOf
                ' return -1, and Substring throws.
                Dim str As String = _databaseFile.Substring(0, DatabaseFile.LastIndexOf("\"))
                str = str.Substring(str.LastIndexOf("\") + 1)
                Return str
            End Get
        End Property

        Public Property ConnString() As String
            Get
                Return _connString
            End Get
            Set(ByVal value As String)
                _connString = value
            End Set
        End Property

        Public Property ActinicVersion() As ActinicSoftwareVersion
            Get
                Return _actinicVersion
            End Get
            Set(ByVal value As ActinicSoftwareVersion)
                _actinicVersion = value
            End Set
        End Property

        ''' <summary>
        ''' With ConnString empty, the Open in CheckDatabaseConnection fails, and that method
        ''' returns False.
        ''' </summary>
        Public Sub Disconnect()
            ConnString = ""
            DatabaseFile = ""
        End Sub

        ''' <summary>
        ''' Opens and closes a new connection, and any exception from Open is turned into False, so
        ''' callers get a yes or no instead of an error.
        ''' </summary>
        Public Function CheckDatabaseConnection() As Boolean
            Dim myConnection As Odbc.OdbcConnection = New Odbc.OdbcConnection
            CheckDatabaseConnection = False
            myConnection.ConnectionString = ConnString
            Try
                myConnection.Open()
                CheckDatabaseConnection = True
                myConnection.Close()
            Catch ex As Exception
                CheckDatabaseConnection = False
            End Try
        End Function

        Public Sub New(ByVal DatabaseFile As String)
            ' The parameter shadows the property, so Me is needed to assign the property.
            Me.DatabaseFile = DatabaseFile
            Dim str As String = GetDatabaseProviderString()
            ' The placeholder is replaced as plain text rather than with String.Format, which
            ' would reject the braces around the driver name. For example, "C:\a\b.mdb" gives
            ' "Driver={Microsoft Access Driver (*.mdb)};DBQ=C:\a\b.mdb".
            Dim strConnection As String = str.Replace("{0}", DatabaseFile)
            ConnString = strConnection
        End Sub

        Public Function GetDatabaseProviderString() As String
            GetDatabaseProviderString = "Driver={Microsoft Access Driver (*.mdb)};DBQ={0}"
        End Function

        ''' <summary>
        ''' Registers a per-user data source named AccessDSN for the given file; any nonzero result
        ''' counts as success.
        ''' </summary>
        Public Sub CreateUserAccessDSN(ByVal strDatabasePath As String)
            Dim strDriver As String
            Dim strAttributes As String
            Dim strValue As Integer
            Dim strMessage As StringBuilder
            Dim lngErrorCode As Integer
            Dim lngMsgLen As Integer

            'call it all ATTACH and all will be fine...
            strDriver = "Microsoft Access Driver (*.mdb)"
            ' Each pair ends with Chr(0). With the terminating null added when the string is
            ' marshalled, the list ends in the double null the installer reads up to.
            strAttributes = "DESCRIPTION=AccessDSN" & Chr(0)
            strAttributes = strAttributes & "DSN=AccessDSN" & Chr(0)
            strAttributes = strAttributes & "DBQ=" & strDatabasePath & Chr(0)

            strValue = SQLConfigDataSource(vbAPINull, ODBC_ADD_DSN, strDriver, strAttributes)
            If strValue <> vbAPINull Then
                MsgBox("DSN Created")
            Else
                strMessage = New StringBuilder(255)
                ' Record 1 is the first queued installer error; the text is cut to the reported
                ' length because the buffer holds 255 characters.
                strValue = SQLInstallerError(1, lngErrorCode, strMessage, 255, lngMsgLen)
                MsgBox("Create Failed - " & Left(strMessage.ToString(), lngMsgLen))
            End If
        End Sub
        ''' <summary>
        ''' Same attributes as the per-user routine, but registered system-wide with
        ''' ODBC_ADD_SYS_DSN, and failure shows no installer message.
        ''' </summary>
        Public Sub CreateSystemAccessDSN(ByVal strDatabasePath As String)
            Dim strDriver As String
            Dim strAttributes As String
            Dim strValue As Integer
            'call it all ATTACH and all will be fine...
            strDriver = "Microsoft Access Driver (*.mdb)"
            strAttributes = "DESCRIPTION=AccessDSN" & Chr(0)
            strAttributes = strAttributes & "DSN=AccessDSN" & Chr(0)
            strAttributes = strAttributes & "DBQ=" & strDatabasePath & Chr(0)
            strValue = SQLConfigDataSource(vbAPINull, ODBC_ADD_SYS_DSN, strDriver, strAttributes)
            If strValue <> vbAPINull Then
                MsgBox("DSN Created")
            Else
                MsgBox("Create Failed")
            End If
        End Sub
        ''' <summary>
        ''' Registers a per-user SQL Server data source for the local server; server, name and
        ''' database are fixed here.
        ''' </summary>
        Public Sub CreateUserSQLDSN()
            Dim strDriver As String
            Dim strAttributes As String
            Dim strValue As Integer
            Dim strMessage As StringBuilder
            Dim lngErrorCode As Integer
            Dim lngMsgLen As Integer

            'call it SOMETHING on these lines
            strDriver = "SQL Server"
            strAttributes = "SERVER=" & "(local)" & Chr(0)
            strAttributes = strAttributes & "DESCRIPTION=" & "Local DSN" & Chr(0)
            strAttributes = strAttributes & "DSN=" & "Local DSN" & Chr(0)
            strAttributes = strAttributes & "DATABASE=" & "Northwind" & Chr(0)

            strValue = SQLConfigDataSource(vbAPINull, ODBC_ADD_DSN, strDriver, strAttributes)
            If strValue <> vbAPINull Then
                MsgBox("DSN Created")
            Else
                strMessage = New StringBuilder(255)
                strValue = SQLInstallerError(1, lngErrorCode, strMessage, 255, lngMsgLen)
                MsgBox("Create Failed - " & Left(strMessage.ToString(), lngMsgLen))
            End If
        End Sub
        ''' <summary>
        ''' System-wide counterpart of the routine above, with its own fixed server, name and
        ''' database.
        ''' </summary>
        Public Sub CreateSystemSQLDSN()
            Dim strDriver As String
            Dim strAttributes As String
            Dim strValue As Integer
            'call it SOMETHING on these lines
            strDriver = "SQL Server"
            strAttributes = "SERVER=" & "SomeServer" & Chr(0)
            strAttributes = strAttributes & "DESCRIPTION=" & "New DSN" & Chr(0)
            strAttributes = strAttributes & "DSN=" & "DSN_TEMP" & Chr(0)
            strAttributes = strAttributes & "DATABASE=" & "pubs" & Chr(0)
            strValue = SQLConfigDataSource(vbAPINull, ODBC_ADD_SYS_DSN, strDriver, strAttributes)
            If strValue <> vbAPINull Then
                MsgBox("DSN Created")
            Else
                MsgBox("Create Failed")
            End If
        End Sub
        ''' <summary>
        ''' Tries system-wide and then per-user registration of the same attributes, with a message
        ''' after each attempt.
        ''' </summary>
        Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
            Dim strAttributes As String
            Dim strDriver As String
            Dim strValue As Integer
            strDriver = "Microsoft Access Driver (*.mdb)"

            'call it all ATTACH and all will be fine...
            strAttributes = "DESCRIPTION=AccessDSN" & Chr(0)
            strAttributes = strAttributes & "DSN=AccessDSN" & Chr(0)
            strAttributes = strAttributes & "DBQ=e:\MyDocuments\db1.mdb" & Chr(0)

            strValue = SQLConfigDataSource(0, ODBC_ADD_SYS_DSN, strDriver, strAttributes)
            ' The Integer result is tested as a Boolean, so any nonzero value means success.
            If strValue Then
                MsgBox("DSN Created")
            Else
                MsgBox("Create Failed")
            End If

            strValue = SQLConfigDataSource(0, ODBC_ADD_DSN, strDriver, strAttributes)
            If strValue Then
                MsgBox("DSN Created")
            Else
                MsgBox("Create Failed")
            End If
        End Sub
        Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
            Dim strAttributes As String
            Dim strDriver As String
            Dim strValue As Integer
            'call it SOMETHING on these lines
            strDriver = "SQL Server"
            ' Removal needs only the DSN name to identify the data source to delete.
            strAttributes = "DSN=" & "DSN_TEMP" & Chr(0)
            strValue = SQLConfigDataSource(0, ODBC_REMOVE_DSN, strDriver, strAttributes)
            If strValue Then
                MsgBox("DSN Deleted")
            Else
                MsgBox("Delete Failed")
            End If
        End Sub

    End Class
End Namespace
