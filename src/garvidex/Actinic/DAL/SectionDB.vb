' Reads and writes rows of the [Catalog Section] table over ODBC, turning each row into a Section
' object and each Section back into positional parameters. Every public method opens its own
' connection from the connection string it is given. All readers pass rows through FillDataRecord,
' so list lookups and single-item lookups map columns the same way. Insert first asks
' GetNextSectionID for the highest existing ID plus one, writes the row with that ID, and then
' reports the new ID through GetMostRecentSectionID. Update and FillDataRecord handle two extra
' columns only when My.Settings.ActinicVersion is Catalog11, 2013 or 2014, so those version checks
' must stay in step.
Imports System.Data.Odbc
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.DAL
''' <summary>
''' <para type="description">
''' The data access object handle the connection to the database. 
''' SELECT data from the database. 
''' UPDATE data into the database table. 
''' Insert a new record into the database. Access strongly typed custom object instead of the dataset. 
''' </para>
''' </summary>
Public Class SectionDB

#Region "List Selection"
    ''' <summary>Returns SectionList list.</summary>
    Public Shared Function GetList(ByVal myConnectionString As String) As SectionList

        ' SectionList will hold all of the returned results.
        Dim result As New SectionList

        ' Create OdbcConnection and OdbcDataReader objects.
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' The connection is opened before the Using block, and the Using block then disposes it,
        ' which also closes it. This holds even when the query or FillDataRecord throws partway
        ' through the rows.
        myConnection.Open()

        ' Create Command Object
        Using myConnection
            ' Rows come back in ascending nSectionID order, so this list follows the IDs.
            ' GetListByParentID sorts by the section sequence column instead.
            Dim myCommand As New OdbcCommand("SELECT * FROM [Catalog Section] ORDER BY [nSectionID] ASC")
            myCommand.Connection = myConnection

            ' The command text has no placeholders, so no parameters are added before executing.
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                ' Each Read advances one row. An empty table never enters the loop, and the method
                ' then returns an empty SectionList rather than Nothing.
                While myDataReader.Read()
                    ' FillDataRecord builds a new Section for each row, so every entry in the list
                    ' is a separate object.
                    result.Add(FillDataRecord(myDataReader))
                End While
            End Using
            myDataReader.Close()

        End Using
        ' The list is fully built before the connection is disposed, so the caller gets plain
        ' objects and holds no open database resources.
        Return result
    End Function

    ''' <summary>Returns SectionList list of the child sections.</summary>
    Public Shared Function GetListByParentID(ByVal myConnectionString As String, ByVal parentSectionID As Int32) As SectionList
        ' SectionList will hold all of the returned results.
        Dim result As New SectionList

        ' Create OdbcConnection and OdbcDataReader objects.
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' This method opens and disposes its connection the same way GetList does.
        myConnection.Open()

        ' Create Command Object
        Using myConnection
            ' ODBC binds each ? by position, not by name, so the name given to the parameter below
            ' is only a label. The children come back sorted by the [catalogue section sequence]
            ' column.
            Dim myCommand As New OdbcCommand("SELECT * FROM [Catalog Section] WHERE nParentSectionID = ? ORDER BY [catalogue section sequence] ASC")
            myCommand.Connection = myConnection
            ' AddWithValue infers the ODBC type from the Int32 argument. A parent ID that has no
            ' children yields an empty list rather than an error.
            myCommand.Parameters.AddWithValue("nParentSectionID", parentSectionID)

            ' The reader runs on the connection opened above, which stays open until the Using
            ' block ends.
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()

            Using myDataReader
                While myDataReader.Read()
                    ' Each child row is mapped by the same FillDataRecord used for the full list,
                    ' so the two lists hold comparable objects.
                    result.Add(FillDataRecord(myDataReader))
                End While
            End Using

            myDataReader.Close()

        End Using
        ' The result holds only direct children of parentSectionID. Deeper descendants need
        ' further calls, one per child.
        Return result
    End Function

#End Region

#Region "Update"
    ''' <summary>
    ''' Writes every mapped property of aSection to the row whose nSectionID equals
    ''' aSection.SectionID. Returns that ID when execution succeeds, or -1 when executing the
    ''' statement throws. The row count from ExecuteNonQuery is not checked, so an ID that matches
    ''' no row still returns the ID. Errors from opening the connection happen before the Try and
    ''' reach the caller.
    ''' </summary>
    Public Shared Function Update(ByVal myConnectionString As String, ByVal aSection As Section) As Int32
        ' Create OdbcConnection and OdbcDataReader objects.
        Dim myConnection As New OdbcConnection(myConnectionString)
        ' The value 0 is never returned from a completed call, because the Try sets the ID and the
        ' Catch sets -1.
        Dim result As Int32 = 0
        myConnection.Open()
        ' Create Command Object
        Using myConnection
            Dim SqlUpdate As String = String.Empty
            ' The SET list has 39 placeholders. ODBC fills them strictly in the order the
            ' parameters are added below. Adding, removing or moving a column here means moving
            ' its parameter to the same position.
            SqlUpdate = "UPDATE [Catalog Section] SET                 [Magic number]= ?, Version= ?, [Update prog version no]= ?, [Update count]= ?, [Last update]= ?, [IP Address]= ?, Status= ?, [Catalog Reference]= ?, [Catalogue section sequence]= ?,  [Section text]= ?, sSectionDescription= ?, sDefaultProductTemplate= ?, nParentSectionID= ?, nPrintSequence= ?, nPrintLevel= ?, nChildSectionPlacement= ?, nChildFirstRowColCount= ?, nChildSubRowColCount= ?, nImagesOnly= ?, sMetaDescription= ?, sMetaKeywords= ?, bIncludeInSearch= ?, bHideOnWebSite= ?, bOverrideSectionLayout= ?, sSectionTemplate= ?, bParentIsHiddenOnWebSite= ?, sPrimaryTemplate= ?, bUseParentSettings= ?, bSingleAddToCart= ?, sExtendedInfoLayout= ?, sExtendedInfoWidth= ?, sExtendedInfoHeight= ?, nQuantityPlacement= ?, sPageTitle= ?, bExcludeFromFroogle= ?, nContentCategory= ?, bIncludeToSiteMap= ?, sSectionImageFile= ?, sPageName= ?"

            Dim newVersion As Boolean = False
            If (My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11") Then
                newVersion = True
            End If
            ' the version 6.1.2 of database for prereturn
            If (My.Settings.ActinicVersion = "Catalog10") Then
            End If
            ' the version 6.1.3 1of database for prereturn
            If (My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Or My.Settings.ActinicVersion = "2014") Then
                ' For these versions only, two more placeholders are appended. The matching
                ' parameters 40 and 41 are added further down under the identical version test,
                ' and FillDataRecord reads these columns under the same test.
                SqlUpdate &= " , bDirtyForGeneration= ?, bAlwaysRegeneratePage = ? "
            End If

            ' The WHERE clause is appended after any optional columns so that it stays last. The
            ' ID is written into the text rather than bound, so it takes no placeholder and does
            ' not shift the parameter positions.
            SqlUpdate &= " WHERE [nSectionID] = " & aSection.SectionID
            ' Passing the connection to the constructor attaches the command to it, so Connection
            ' is not set separately as it is in the read methods.
            Dim myCommand As New OdbcCommand(SqlUpdate, myConnection)

            ' The name is used only to find the parameter again and set its Value. Its position in
            ' the collection decides which ? it fills. For example, the third parameter added goes
            ' to [Update prog version no] because that is the third ? in the SET list.
            myCommand.Parameters.Add("@MagicNumber", OdbcType.VarChar)               '1
            myCommand.Parameters("@MagicNumber").Value = aSection.MagicNumber
            myCommand.Parameters.Add("@Version", OdbcType.Int)                      '2
            myCommand.Parameters("@Version").Value = aSection.Version
            myCommand.Parameters.Add("@UpdateProgVersion", OdbcType.VarChar)         '3
            ' Every update writes this fixed string, whatever value the Section holds for this
            ' column.
            myCommand.Parameters("@UpdateProgVersion").Value = "JHZA"
            myCommand.Parameters.Add("@Updatecount", OdbcType.Int)                  '4
            ' UpdateCount is written back exactly as aSection holds it. This method does not
            ' increment it.
            myCommand.Parameters("@Updatecount").Value = aSection.UpdateCount
            myCommand.Parameters.Add("@LastUpdate", OdbcType.VarChar)                '5
            ' LastUpdate is bound as text, consistent with FillDataRecord reading it with
            ' GetString.
            myCommand.Parameters("@LastUpdate").Value = aSection.LastUpdate
            myCommand.Parameters.Add("@IPAddress", OdbcType.VarChar)                 '6
            myCommand.Parameters("@IPAddress").Value = aSection.IPAddress
            myCommand.Parameters.Add("@Status", OdbcType.VarChar)                       '7
            myCommand.Parameters("@Status").Value = aSection.Status
            myCommand.Parameters.Add("@CatalogReference", OdbcType.VarChar)          '8
            myCommand.Parameters("@CatalogReference").Value = aSection.CatalogReference
            myCommand.Parameters.Add("@Sequence", OdbcType.VarChar)                 '9
            ' Sequence is bound as VarChar here, while Insert binds the same column as Int.
            ' FillDataRecord reads it through GetValue.
            myCommand.Parameters("@Sequence").Value = aSection.Sequence
            myCommand.Parameters.Add("@SectionText", OdbcType.VarChar)          '10
            myCommand.Parameters("@SectionText").Value = aSection.SectionText
            myCommand.Parameters.Add("@SectionDescription", OdbcType.VarChar)          '11
            myCommand.Parameters("@SectionDescription").Value = aSection.SectionDescription
            myCommand.Parameters.Add("@DefaultProductTemplate", OdbcType.VarChar)          '12
            myCommand.Parameters("@DefaultProductTemplate").Value = aSection.DefaultProductTemplate
            myCommand.Parameters.Add("@ParentSectionID", OdbcType.VarChar)          '13
            myCommand.Parameters("@ParentSectionID").Value = aSection.ParentSectionID
            myCommand.Parameters.Add("@PrintSequence", OdbcType.Int)          '14
            myCommand.Parameters("@PrintSequence").Value = aSection.PrintSequence
            myCommand.Parameters.Add("@PrintLevel", OdbcType.VarChar)                   '15
            myCommand.Parameters("@PrintLevel").Value = aSection.PrintLevel
            myCommand.Parameters.Add("@ChildSectionPlacement", OdbcType.Int)                   '16
            myCommand.Parameters("@ChildSectionPlacement").Value = aSection.ChildSectionPlacement
            myCommand.Parameters.Add("@ChildFirstRowColCount", OdbcType.Int)          '17
            myCommand.Parameters("@ChildFirstRowColCount").Value = aSection.ChildFirstRowColCount
            myCommand.Parameters.Add("@ChildSubRowColCount", OdbcType.Int)          '18
            myCommand.Parameters("@ChildSubRowColCount").Value = aSection.ChildSubRowColCount
            myCommand.Parameters.Add("@ImagesOnly", OdbcType.Int)          '19
            myCommand.Parameters("@ImagesOnly").Value = aSection.ImagesOnly
            myCommand.Parameters.Add("@MetaDescription", OdbcType.VarChar)               '20
            myCommand.Parameters("@MetaDescription").Value = aSection.MetaDescription
            myCommand.Parameters.Add("@MetaKeywords", OdbcType.VarChar)               '21
            myCommand.Parameters("@MetaKeywords").Value = aSection.MetaKeywords
            myCommand.Parameters.Add("@IncludeInSearch", OdbcType.Bit)               '22
            ' Boolean properties are written as OdbcType.Bit and are read back in FillDataRecord
            ' through GetBoolean or GetValue.
            myCommand.Parameters("@IncludeInSearch").Value = aSection.IncludeInSearch
            myCommand.Parameters.Add("@HideOnWebsite", OdbcType.Bit)               '23
            myCommand.Parameters("@HideOnWebsite").Value = aSection.HideOnWebsite
            myCommand.Parameters.Add("@OverrideSectionLayout", OdbcType.Bit)          '24
            myCommand.Parameters("@OverrideSectionLayout").Value = aSection.OverrideSectionLayout
            myCommand.Parameters.Add("@SectionTemplate", OdbcType.VarChar)          '25
            myCommand.Parameters("@SectionTemplate").Value = aSection.SectionTemplate
            myCommand.Parameters.Add("@ParentIsHidden", OdbcType.Bit)               '26
            myCommand.Parameters("@ParentIsHidden").Value = aSection.ParentIsHidden
            myCommand.Parameters.Add("@PrimaryTemplate", OdbcType.VarChar)          '27
            myCommand.Parameters("@PrimaryTemplate").Value = aSection.PrimaryTemplate
            myCommand.Parameters.Add("@UseParentSettings", OdbcType.Bit)            '28
            myCommand.Parameters("@UseParentSettings").Value = aSection.UseParentSettings
            myCommand.Parameters.Add("@SingleAddToCart", OdbcType.Bit)              '29
            myCommand.Parameters("@SingleAddToCart").Value = aSection.SingleAddToCart
            myCommand.Parameters.Add("@ExtendedInfoLayout", OdbcType.VarChar)          '30
            myCommand.Parameters("@ExtendedInfoLayout").Value = aSection.ExtendedInfoLayout
            myCommand.Parameters.Add("@ExtendedInfoWidth", OdbcType.VarChar)          '31
            myCommand.Parameters("@ExtendedInfoWidth").Value = aSection.ExtendedInfoWidth
            myCommand.Parameters.Add("@ExtendedInfoHeight", OdbcType.VarChar)          '32
            myCommand.Parameters("@ExtendedInfoHeight").Value = aSection.ExtendedInfoHeight
            myCommand.Parameters.Add("@QuantityPlacement", OdbcType.Int)          '33
            myCommand.Parameters("@QuantityPlacement").Value = aSection.QuantityPlacement
            myCommand.Parameters.Add("@PageTitle", OdbcType.VarChar)          '34
            myCommand.Parameters("@PageTitle").Value = aSection.PageTitle
            myCommand.Parameters.Add("@ExcludeFromFroogle", OdbcType.Bit)          '35
            myCommand.Parameters("@ExcludeFromFroogle").Value = aSection.ExcludeFromFroogle
            myCommand.Parameters.Add("@ContentCategory", OdbcType.Int)          '36
            myCommand.Parameters("@ContentCategory").Value = aSection.ContentCategory
            myCommand.Parameters.Add("@IncludeToSiteMap", OdbcType.Bit)          '37
            myCommand.Parameters("@IncludeToSiteMap").Value = aSection.IncludeToSiteMap
            myCommand.Parameters.Add("@SectionImageFile", OdbcType.VarChar)          '38
            myCommand.Parameters("@SectionImageFile").Value = aSection.SectionImageFile
            myCommand.Parameters.Add("@PageName", OdbcType.VarChar)          '39
            ' This is the last of the 39 base parameters. It lines up with sPageName, the last
            ' column before the version-dependent ones.
            myCommand.Parameters("@PageName").Value = aSection.PageName

            ' the version 6.1.3 of database for prereturn (i checked they have the same)
            Dim newVersion613 As Boolean = False
            If (My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11") Then
                newVersion613 = True
            End If
            ' the version 6.1.3 1of database for prereturn 
            If (My.Settings.ActinicVersion = "Catalog10") Then
            End If
            ' the version 6.1.3 2of database for prereturn
            If (My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Or My.Settings.ActinicVersion = "2014") Then
                ' This uses the same three-version test as the SQL text above. Both tests must
                ' agree so that the number of values equals the number of placeholders: 39 for
                ' other versions, 41 for these.
                myCommand.Parameters.Add("@DirtyForGeneration", OdbcType.Bit)          '40
                myCommand.Parameters("@DirtyForGeneration").Value = aSection.DirtyForGeneration
                myCommand.Parameters.Add("@AlwaysRegeneratePage", OdbcType.Bit)          '41
                myCommand.Parameters("@AlwaysRegeneratePage").Value = aSection.AlwaysRegeneratePage
            End If

            ' Only execution is guarded. Any exception it raises is caught here and turned into
            ' -1, and the exception itself is not passed on.
            Try
                Dim rowsEffected As Int32 = myCommand.ExecuteNonQuery()
                ' Success is reported by returning the section's own ID, not a value read back
                ' from the database.
                result = aSection.SectionID
            Catch ex As Exception
                result = -1
            End Try
        End Using
        myConnection.Close()
        Return result
    End Function
#End Region

#Region "Create"
    ''' <summary>
    ''' Adds aSection as a new row with an ID chosen here, ignoring aSection.SectionID. Returns the
    ''' highest ID in the table after the insert, or -1 if the insert or that lookup throws. For
    ''' example, if the largest nSectionID is 57, the row is written with 58, and 58 is returned
    ''' when no other row was added in between.
    ''' </summary>
    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aSection As Section) As Int32
        ' Create OdbcConnection and OdbcDataReader objects.
        Dim myConnection As New OdbcConnection(myConnectionString)
        Dim result As Int32 = 0
        ' The ID is fetched on a separate connection before this one opens. A failure here happens
        ' outside the Try below, so it reaches the caller instead of becoming -1.
        Dim sectionID As Int32 = GetNextSectionID(myConnectionString)
        myConnection.Open()
        ' Create Command Object
        Using myConnection
            ' The column order here fixes the parameter order. nSectionID is the thirteenth
            ' column, so the generated ID must be the thirteenth parameter added.
            Dim sqlInsert As String = "INSERT INTO [Catalog Section] ([Magic number], Version, [Update prog version no], [Update count], [Last update], [IP Address], Status, [Catalog Reference], [Catalogue section sequence],[Section text], sSectionDescription, sDefaultProductTemplate, nSectionID, nParentSectionID, nPrintSequence, nPrintLevel, nChildSectionPlacement, nChildFirstRowColCount, nChildSubRowColCount, nImagesOnly, sMetaDescription, sMetaKeywords, bIncludeInSearch, bHideOnWebSite, bOverrideSectionLayout, sSectionTemplate, bParentIsHiddenOnWebSite, sPrimaryTemplate, bUseParentSettings, bSingleAddToCart, sExtendedInfoLayout, sExtendedInfoWidth, sExtendedInfoHeight, nQuantityPlacement, sPageTitle, bExcludeFromFroogle, nContentCategory, bIncludeToSiteMap, sSectionImageFile, sPageName"

            ' There is one ? for each listed column. ODBC fills them in the order the parameters
            ' are added, not by their names.
            sqlInsert &= ") VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            Dim myCommand As New OdbcCommand(sqlInsert, myConnection)
            ' Magic number is bound as Int here, while Update binds the same column as VarChar.
            myCommand.Parameters.Add("@MagicNumber", OdbcType.Int)          '1
            myCommand.Parameters("@MagicNumber").Value = aSection.MagicNumber
            myCommand.Parameters.Add("@Version", OdbcType.Int)          '2
            myCommand.Parameters("@Version").Value = aSection.Version
            myCommand.Parameters.Add("@UpdateProgVersion", OdbcType.VarChar)          '3
            ' This is the same fixed string that Update writes, so both paths set the column to
            ' the same value.
            myCommand.Parameters("@UpdateProgVersion").Value = "JHZA"
            myCommand.Parameters.Add("@Updatecount", OdbcType.Int)          '4
            myCommand.Parameters("@Updatecount").Value = aSection.UpdateCount
            myCommand.Parameters.Add("@LastUpdate", OdbcType.VarChar)          '5
            myCommand.Parameters("@LastUpdate").Value = aSection.LastUpdate
            myCommand.Parameters.Add("@IPAddress", OdbcType.VarChar)          '6
            myCommand.Parameters("@IPAddress").Value = aSection.IPAddress
            myCommand.Parameters.Add("@Status", OdbcType.VarChar)          '7
            myCommand.Parameters("@Status").Value = aSection.Status
            myCommand.Parameters.Add("@CatalogReference", OdbcType.VarChar)          '8
            myCommand.Parameters("@CatalogReference").Value = aSection.CatalogReference
            myCommand.Parameters.Add("@Sequence", OdbcType.Int)          '9
            myCommand.Parameters("@Sequence").Value = aSection.Sequence
            myCommand.Parameters.Add("@SectionText", OdbcType.VarChar)          '10
            myCommand.Parameters("@SectionText").Value = aSection.SectionText
            myCommand.Parameters.Add("@SectionDescription", OdbcType.VarChar)          '11
            myCommand.Parameters("@SectionDescription").Value = aSection.SectionDescription
            myCommand.Parameters.Add("@DefaultProductTemplate", OdbcType.VarChar)          '12
            myCommand.Parameters("@DefaultProductTemplate").Value = aSection.DefaultProductTemplate
            myCommand.Parameters.Add("@SectionID", OdbcType.Int)          '13
            ' This uses the sectionID computed above, not aSection.SectionID. The caller's object
            ' keeps its old ID unless the caller takes the return value.
            myCommand.Parameters("@SectionID").Value = sectionID
            myCommand.Parameters.Add("@ParentSectionID", OdbcType.Int)          '14
            myCommand.Parameters("@ParentSectionID").Value = aSection.ParentSectionID
            myCommand.Parameters.Add("@PrintSequence", OdbcType.Int)          '15
            myCommand.Parameters("@PrintSequence").Value = aSection.PrintSequence
            myCommand.Parameters.Add("@PrintLevel", OdbcType.Int)          '16
            myCommand.Parameters("@PrintLevel").Value = aSection.PrintLevel
            myCommand.Parameters.Add("@ChildSectionPlacement", OdbcType.Int)          '17
            myCommand.Parameters("@ChildSectionPlacement").Value = aSection.ChildSectionPlacement
            myCommand.Parameters.Add("@ChildFirstRowColCount", OdbcType.Int)          '18
            myCommand.Parameters("@ChildFirstRowColCount").Value = aSection.ChildFirstRowColCount
            myCommand.Parameters.Add("@ChildSubRowColCount", OdbcType.Int)          '19
            myCommand.Parameters("@ChildSubRowColCount").Value = aSection.ChildSubRowColCount
            myCommand.Parameters.Add("@ImagesOnly", OdbcType.Int)          '20
            myCommand.Parameters("@ImagesOnly").Value = aSection.ImagesOnly
            myCommand.Parameters.Add("@MetaDescription", OdbcType.VarChar)          '21
            myCommand.Parameters("@MetaDescription").Value = aSection.MetaDescription
            myCommand.Parameters.Add("@MetaKeywords", OdbcType.VarChar)          '22
            myCommand.Parameters("@MetaKeywords").Value = aSection.MetaKeywords
            myCommand.Parameters.Add("@IncludeInSearch", OdbcType.Bit)          '23
            myCommand.Parameters("@IncludeInSearch").Value = aSection.IncludeInSearch
            myCommand.Parameters.Add("@HideOnWebsite", OdbcType.Bit)          '24
            myCommand.Parameters("@HideOnWebsite").Value = aSection.HideOnWebsite
            myCommand.Parameters.Add("@OverrideSectionLayout", OdbcType.Bit)          '25
            myCommand.Parameters("@OverrideSectionLayout").Value = aSection.OverrideSectionLayout
            myCommand.Parameters.Add("@SectionTemplate", OdbcType.VarChar)          '26
            myCommand.Parameters("@SectionTemplate").Value = aSection.SectionTemplate
            myCommand.Parameters.Add("@ParentIsHidden", OdbcType.Bit)          '27
            myCommand.Parameters("@ParentIsHidden").Value = aSection.ParentIsHidden
            myCommand.Parameters.Add("@PrimaryTemplate", OdbcType.VarChar)          '28
            myCommand.Parameters("@PrimaryTemplate").Value = aSection.PrimaryTemplate
            myCommand.Parameters.Add("@UseParentSettings", OdbcType.Bit)          '29
            myCommand.Parameters("@UseParentSettings").Value = aSection.UseParentSettings
            myCommand.Parameters.Add("@SingleAddToCart", OdbcType.Bit)          '30
            myCommand.Parameters("@SingleAddToCart").Value = aSection.SingleAddToCart
            myCommand.Parameters.Add("@ExtendedInfoLayout", OdbcType.VarChar)          '31
            myCommand.Parameters("@ExtendedInfoLayout").Value = aSection.ExtendedInfoLayout
            myCommand.Parameters.Add("@ExtendedInfoWidth", OdbcType.VarChar)          '32
            myCommand.Parameters("@ExtendedInfoWidth").Value = aSection.ExtendedInfoWidth
            myCommand.Parameters.Add("@ExtendedInfoHeight", OdbcType.VarChar)          '33
            myCommand.Parameters("@ExtendedInfoHeight").Value = aSection.ExtendedInfoHeight
            myCommand.Parameters.Add("@QuantityPlacement", OdbcType.Int)          '34
            myCommand.Parameters("@QuantityPlacement").Value = aSection.QuantityPlacement
            myCommand.Parameters.Add("@PageTitle", OdbcType.VarChar)          '35
            myCommand.Parameters("@PageTitle").Value = aSection.PageTitle
            myCommand.Parameters.Add("@ExcludeFromFroogle", OdbcType.Bit)          '36
            myCommand.Parameters("@ExcludeFromFroogle").Value = aSection.ExcludeFromFroogle
            myCommand.Parameters.Add("@ContentCategory", OdbcType.Int)          '37
            myCommand.Parameters("@ContentCategory").Value = aSection.ContentCategory
            myCommand.Parameters.Add("@IncludeToSiteMap", OdbcType.Bit)          '38
            myCommand.Parameters("@IncludeToSiteMap").Value = aSection.IncludeToSiteMap
            myCommand.Parameters.Add("@SectionImageFile", OdbcType.VarChar)          '39
            myCommand.Parameters("@SectionImageFile").Value = aSection.SectionImageFile
            myCommand.Parameters.Add("@PageName", OdbcType.VarChar)          '40
            ' The column list ends at sPageName for every version. bDirtyForGeneration and
            ' bAlwaysRegeneratePage are not part of this insert, so those columns take whatever
            ' the table supplies for omitted columns.
            myCommand.Parameters("@PageName").Value = aSection.PageName

            Try
                ' The affected-row count is not used. Success is judged only by the absence of an
                ' exception.
                Dim rowsEffected As Int32 = myCommand.ExecuteNonQuery()
                ' This runs on its own connection after the insert. It returns the largest
                ' nSectionID, which is the row just written unless a larger ID appeared in the
                ' meantime.
                result = GetMostRecentSectionID(myConnectionString)
            Catch ex As Exception
                result = -1
            End Try
        End Using
        myConnection.Close()
        Return result
    End Function

#End Region

#Region "GetID"

    ''' <summary>Returns Next SectionID</summary>
    Public Shared Function GetNextSectionID(ByVal myConnectionString As String) As Int32
        Dim myConnection As OdbcConnection
        Dim result As Int32 = -1
        myConnection = New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection
            ' Sorting in descending order puts the largest nSectionID first, so a single Read
            ' gives the maximum.
            Dim myCommand As New OdbcCommand("SELECT [nSectionID] FROM [Catalog Section] ORDER BY [nSectionID] DESC")
            myCommand.Connection = myConnection

            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()
            Using myDataReader
                myDataReader.Read()
                ' For example, rows with IDs 3, 9 and 12 give 12 + 1 = 13. CInt converts the
                ' Object value that the reader returns for the column.
                result = CInt(myDataReader("nSectionID")) + 1
            End Using
            myDataReader.Close()

        End Using
        Return result
    End Function

    ''' <summary>Returns Most Recent SectionID</summary>
    Public Shared Function GetMostRecentSectionID(ByVal myConnectionString As String) As Int32
        Dim myConnection As OdbcConnection
        Dim result As Int32 = -1
        myConnection = New OdbcConnection(myConnectionString)
        myConnection.Open()
        Using myConnection
            ' This uses the same descending sort as GetNextSectionID but without the +1, so right
            ' after Insert it reports the ID just used. With IDs 3, 9 and 13 it returns 13. All
            ' columns are selected, though only nSectionID is read.
            Dim myCommand As New OdbcCommand("SELECT * FROM [Catalog Section] ORDER BY [nSectionID] DESC")
            myCommand.Connection = myConnection

            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()
            Using myDataReader
                myDataReader.Read()
                ' Only the first row matters. The reader is disposed right after, without reading
                ' further rows.
                result = CInt(myDataReader("nSectionID"))
            End Using
            myDataReader.Close()

        End Using
        Return result
    End Function

#End Region

#Region "Get Item"

    ''' <summary>Returns single Section Object.</summary>
    Public Shared Function GetItemByName(ByVal myConnectionString As String, ByVal SectionName As String) As Section
        ' Starts as a new, empty Section, so a name with no match returns that default object, not
        ' Nothing. Callers must inspect its fields to tell a miss from a hit.
        Dim result As New Section

        ' Create OdbcConnection and OdbcDataReader objects.
        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()

        ' Create Command Object
        Using myConnection
            ' Matches the section text exactly through a bound parameter. If several sections
            ' share the same text, only the first row the database returns is used.
            Dim myCommand As New OdbcCommand("SELECT * FROM [Catalog Section] WHERE [Section Text] = ?")
            myCommand.Connection = myConnection
            myCommand.Parameters.AddWithValue("@SectionName", SectionName)

            ' Execute Query into Data Reader and retrieve one row.
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()
            ' HasRows guards the single Read, so FillDataRecord only runs when the reader has a
            ' current row.
            If myDataReader.HasRows = True Then
                myDataReader.Read()
                result = FillDataRecord(myDataReader)
            End If
            ' The reader is not in its own Using block here, so it is closed explicitly before the
            ' connection is disposed.
            myDataReader.Close()
        End Using
        Return result
    End Function

    ''' <summary>Returns a Section Object.</summary>
    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal SectionID As Int32) As Section
        ' As in GetItemByName, an ID with no matching row returns a new, empty Section rather than
        ' Nothing.
        Dim result As New Section

        ' Create OdbcConnection and OdbcDataReader objects.
        Dim myConnection As New OdbcConnection(myConnectionString)
        myConnection.Open()

        ' Create Command Object
        Using myConnection
            ' At most the first matching row is mapped, even if more than one row carries the same
            ' nSectionID.
            Dim myCommand As New OdbcCommand("SELECT * FROM [Catalog Section] WHERE [nSectionID] = ?")
            myCommand.Connection = myConnection
            ' The parameter name is only a label. ODBC binds the value to the single ? by
            ' position.
            myCommand.Parameters.AddWithValue("@nSectionID", SectionID)

            ' Execute Query into Data Reader and retrieve one row.
            Dim myDataReader As OdbcDataReader = myCommand.ExecuteReader()
            If myDataReader.HasRows = True Then
                myDataReader.Read()
                ' A found row replaces the default Section with a fully mapped one whose
                ' HasChanged flag is cleared.
                result = FillDataRecord(myDataReader)
            End If
            myDataReader.Close()
        End Using
        Return result
    End Function
#End Region

#Region "Fill"
    ''' <summary>
    ''' Maps the current row of an open reader onto a new Section, so the caller must already have
    ''' called Read. SectionID, MagicNumber and Version are read without a null test. Every other
    ''' column is checked with IsDBNull, and a null leaves the property at the value the new Section
    ''' starts with. The two regeneration columns are read only for Catalog11, 2013 and 2014,
    ''' matching Update.
    ''' </summary>
    Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As Section

        Dim result As New Section

        ' GetInt32 requires a non-null integer column, and no IsDBNull check guards this read.
        result.SectionID = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nSectionID"))
        ' GetValue returns Object. Assigning it to the typed property relies on Visual Basic's
        ' implicit conversion at run time.
        result.MagicNumber = myDataRecord.GetValue(myDataRecord.GetOrdinal("Magic Number"))
        result.Version = myDataRecord.GetValue(myDataRecord.GetOrdinal("Version"))
        ' Each optional column is looked up by name twice, once for the null test and once for the
        ' read. A column missing from the result set makes GetOrdinal throw.
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Update count")) Then
            result.UpdateCount = myDataRecord.GetValue(myDataRecord.GetOrdinal("Update count"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Last update")) Then
            ' GetString expects a text column, consistent with LastUpdate being bound as VarChar
            ' by both Update and Insert.
            result.LastUpdate = myDataRecord.GetString(myDataRecord.GetOrdinal("Last update"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("IP Address")) Then
            result.IPAddress = myDataRecord.GetString(myDataRecord.GetOrdinal("IP Address"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Status")) Then
            result.Status = myDataRecord.GetString(myDataRecord.GetOrdinal("Status"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Catalog Reference")) Then
            result.CatalogReference = myDataRecord.GetString(myDataRecord.GetOrdinal("Catalog Reference"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Catalogue section sequence")) Then
            ' GetValue is used here, so the value converts into Sequence whether the driver
            ' returns text or a number.
            result.Sequence = myDataRecord.GetValue(myDataRecord.GetOrdinal("Catalogue section sequence"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Section text")) Then
            result.SectionText = myDataRecord.GetString(myDataRecord.GetOrdinal("Section text"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sSectionDescription")) Then
            result.SectionDescription = myDataRecord.GetString(myDataRecord.GetOrdinal("sSectionDescription"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sDefaultProductTemplate")) Then
            result.DefaultProductTemplate = myDataRecord.GetString(myDataRecord.GetOrdinal("sDefaultProductTemplate"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nParentSectionID")) Then
            ' A null parent leaves ParentSectionID at the value a new Section starts with.
            result.ParentSectionID = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nParentSectionID"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nPrintSequence")) Then
            result.PrintSequence = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nPrintSequence"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nPrintLevel")) Then
            ' nPrintLevel is read as Object and converted on assignment. Insert binds this column
            ' as Int and Update binds it as VarChar.
            result.PrintLevel = myDataRecord.GetValue(myDataRecord.GetOrdinal("nPrintLevel"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nChildSectionPlacement")) Then
            result.ChildSectionPlacement = myDataRecord.GetValue(myDataRecord.GetOrdinal("nChildSectionPlacement"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nChildFirstRowColCount")) Then
            result.ChildFirstRowColCount = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nChildFirstRowColCount"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nChildSubRowColCount")) Then
            result.ChildSubRowColCount = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nChildSubRowColCount"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nImagesOnly")) Then
            result.ImagesOnly = myDataRecord.GetValue(myDataRecord.GetOrdinal("nImagesOnly"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sMetaDescription")) Then
            result.MetaDescription = myDataRecord.GetString(myDataRecord.GetOrdinal("sMetaDescription"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sMetaKeywords")) Then
            ' GetValue is used although the column is written as VarChar. The Object value
            ' converts to the property's type.
            result.MetaKeywords = myDataRecord.GetValue(myDataRecord.GetOrdinal("sMetaKeywords"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bIncludeInSearch")) Then
            result.IncludeInSearch = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bIncludeInSearch"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bHideOnWebSite")) Then
            result.HideOnWebsite = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bHideOnWebSite"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bOverrideSectionLayout")) Then
            result.OverrideSectionLayout = myDataRecord.GetValue(myDataRecord.GetOrdinal("bOverrideSectionLayout"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sSectionTemplate")) Then
            result.SectionTemplate = myDataRecord.GetValue(myDataRecord.GetOrdinal("sSectionTemplate"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bParentIsHiddenOnWebSite")) Then
            ' The column bParentIsHiddenOnWebSite maps to the ParentIsHidden property. Update and
            ' Insert use the same pairing at their bParentIsHiddenOnWebSite position.
            result.ParentIsHidden = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bParentIsHiddenOnWebSite"))
        End If

        ' Primary Template
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sPrimaryTemplate")) Then
            result.PrimaryTemplate = myDataRecord.GetString(myDataRecord.GetOrdinal("sPrimaryTemplate"))
        End If

        ' Use Parent Settings
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bUseParentSettings")) Then
            result.UseParentSettings = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bUseParentSettings"))
        End If

        ' Single add to Cart
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bSingleAddToCart")) Then
            result.SingleAddToCart = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bSingleAddToCart"))
        End If

        ' Extended Info Layout
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoLayout")) Then
            result.ExtendedInfoLayout = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoLayout"))
        End If

        ' Extended Info Width
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoWidth")) Then
            result.ExtendedInfoWidth = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoWidth"))
        End If

        ' Extended Info Height
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoHeight")) Then
            result.ExtendedInfoHeight = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoHeight"))
        End If

        ' Quantity Placement
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nQuantityPlacement")) Then
            ' GetInt32 is used here, matching the Int binding that both Update and Insert use for
            ' nQuantityPlacement.
            result.QuantityPlacement = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nQuantityPlacement"))
        End If

        ' Page Title
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sPageTitle")) Then
            result.PageTitle = myDataRecord.GetString(myDataRecord.GetOrdinal("sPageTitle"))
        End If

        ' Exclude From Froogle
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bExcludeFromFroogle")) Then
            result.ExcludeFromFroogle = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bExcludeFromFroogle"))
        End If

        ' Content Category
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nContentCategory")) Then
            result.ContentCategory = myDataRecord.GetValue(myDataRecord.GetOrdinal("nContentCategory"))
        End If
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bIncludeToSiteMap")) Then
            ' This is read through GetValue rather than GetBoolean, so the Bit value converts to
            ' the property's type on assignment.
            result.IncludeToSiteMap = myDataRecord.GetValue(myDataRecord.GetOrdinal("bIncludeToSiteMap"))
        End If

        ' Section Image File
        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sSectionImageFile")) Then
            result.SectionImageFile = myDataRecord.GetString(myDataRecord.GetOrdinal("sSectionImageFile"))
        End If

        If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sPageName")) Then
            ' sPageName is the last column read for every version.
            result.PageName = myDataRecord.GetString(myDataRecord.GetOrdinal("sPageName"))
        End If


        ' For other versions these two columns are never passed to GetOrdinal, so result sets that
        ' lack them still map without throwing.
        If (My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Or My.Settings.ActinicVersion = "2014") Then
            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bDirtyForGeneration")) Then
                ' bDirtyForGeneration goes through GetValue, while bAlwaysRegeneratePage goes
                ' through GetBoolean. Both end up as the property's type.
                result.DirtyForGeneration = myDataRecord.GetValue(myDataRecord.GetOrdinal("bDirtyForGeneration"))
            End If
            If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bAlwaysRegeneratePage")) Then
                result.AlwaysRegeneratePage = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bAlwaysRegeneratePage"))
            End If
        End If

        ' This is cleared after every assignment above, so a Section fresh from the database
        ' reports no pending changes, whatever the property setters did.
        result.HasChanged = False

        ' Always returns a new instance. The reader stays on the same row for the caller to
        ' advance.
        Return result
    End Function
#End Region

End Class
End Namespace
