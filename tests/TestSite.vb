Imports System.IO
Imports System.Data.Odbc

' Tests share My.Settings and the Mono registry that makesite.sh writes, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A site made by stubs/makesite.sh in a temp folder and chosen as File &gt; Choose Site would
''' choose it (My.Settings.DatabaseFile and ActinicVersion), with SQL to put data in it.
''' </summary>
Friend Class TestSite
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "peldeTro-" & Guid.NewGuid.ToString("N"))
    Public ReadOnly Manager As DatabaseManager

    Sub New(Optional ByVal version As String = "2014")
        Dim script As String = Path.Combine(Environment.GetEnvironmentVariable("ODBCSYSINI"), "makesite.sh")
        Dim start As New ProcessStartInfo("sh", String.Format("""{0}"" ""{1}"" Shop {2}", script, Folder, version)) With {.UseShellExecute = False, .RedirectStandardError = True}
        Using p As Process = Process.Start(start)
            Dim errors As String = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("makesite.sh failed: " & errors)
        End Using
        peldeTro.My.MySettings.Default.DatabaseFile = Folder
        peldeTro.My.MySettings.Default.ActinicVersion = version
        Manager = New DatabaseManager(Folder & "\ActinicCatalog.mdb")
    End Sub

    ''' <summary>Runs statements separated by ";" on the site's catalogue.</summary>
    Sub Exec(ByVal sql As String)
        Using conn As New OdbcConnection(Manager.ConnString)
            conn.Open()
            For Each statement As String In sql.Split(";"c)
                If statement.Trim <> "" Then
                    Using cmd As New OdbcCommand(statement, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End If
            Next
        End Using
    End Sub

    Function Scalar(ByVal sql As String) As Object
        Using conn As New OdbcConnection(Manager.ConnString)
            conn.Open()
            Using cmd As New OdbcCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
    ''' <summary>Inserts a row with every column 0 or '' except the given name/value pairs.</summary>
    Sub Seed(ByVal table As String, ByVal ParamArray given() As Object)
        Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Using conn As New OdbcConnection(Manager.ConnString)
            conn.Open()
            Using r As OdbcDataReader = New OdbcCommand("SELECT * FROM " & table & " WHERE 0 = 1", conn).ExecuteReader()
                For i As Integer = 0 To r.FieldCount - 1
                    values("[" & r.GetName(i) & "]") = If(r.GetFieldType(i) Is GetType(String), "''", "0")
                Next
            End Using
        End Using
        For i As Integer = 0 To given.Length - 1 Step 2
            values("[" & CStr(given(i)) & "]") = If(TypeOf given(i + 1) Is String, "'" & CStr(given(i + 1)) & "'", CStr(given(i + 1)))
        Next
        Exec(String.Format("INSERT INTO {0} ({1}) VALUES ({2})", table, String.Join(",", values.Keys), String.Join(",", values.Values)))
    End Sub
End Class
