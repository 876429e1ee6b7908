Imports System.Data.Odbc
Imports System.IO
Imports System.Windows.Forms

' Imports and bulk updates, each job through its form and routine against a made site.
Public Class ImportTests

#Region "Helpers"
    ''' <summary>A site with the first section and property rows the next-id lookups need.</summary>
    Private Shared Function NewSite() As TestSite
        Dim site As New TestSite
        ' Section 1 is Shoes with its own description, so an import row under Shoes is expected to
        ' find it by name rather than add a second Shoes, and to leave that description as stored.
        site.Seed("[Catalog Section]", "nSectionID", 1, "Section text", "Shoes", "sSectionDescription", "Our shoes", "Status", "N")
        ' With one property row at nID 1, the properties an import adds follow it; two products of
        ' 26 each give the 53 rows checked in the first import test.
        site.Seed("UserDefinedProperties", "nID", 1, "nVariableID", 1, "sContentID", "site", "sStatus", "N")
        Return site
    End Function

    Private Shared Sub SeedProduct(ByVal site As TestSite, ByVal ref As String, Optional ByVal price As Integer = 100)
        ' Price defaults to 100, which later tests read back to show a product was left untouched;
        ' the short description repeats the reference.
        site.Seed("Product", "Product Reference", ref, "Price", price, "Status", "N", "Short description", ref)
    End Sub

    ''' <summary>An import file row: 38 columns, the given index/value pairs set.</summary>
    Private Shared Function CsvRow(ByVal ParamArray cells() As Object) As String
        ' Indexes 0 to 37 give 38 columns; a column not named stays Nothing, which String.Join
        ' writes as an empty field, so every row has 37 commas.
        Dim cols(37) As String
        ' Cells come in pairs, an even position holding the column index and the next its value:
        ' CsvRow(0, "Shoes", 5, "X1") sets column 0 to Shoes and column 5 to X1, leaving column 1
        ' empty.
        For i As Integer = 0 To cells.Length - 1 Step 2
            cols(CInt(cells(i))) = CStr(cells(i + 1))
        Next
        Return String.Join(",", cols)
    End Function

    ''' <summary>A product row under Shoes / Men / Boots.</summary>
    Private Shared Function ProductRow(ByVal ref As String, ByVal price As String) As String
        ' Columns 0 to 2 are the section path, 4 the short description, 5 the reference, 6 the
        ' price and 13 the full description, as the import test reads them back; column 3's value
        ' is checked among the stored properties.
        Return CsvRow(0, "Shoes", 1, "Men", 2, "Boots", 3, "v3", 4, "About " & ref, 5, ref, 6, price, 13, "Full " & ref, 36, "v36")
    End Function

    Private Shared Function WriteCsv(ByVal site As TestSite, ByVal ParamArray rows() As String) As String
        ' A fresh Guid in the name keeps two calls on one site from writing the same file.
        Dim file As String = Path.Combine(site.Folder, "products" & Guid.NewGuid.ToString("N") & ".csv")
        ' The header names only seven columns; the import tests expect it to be passed over rather
        ' than read as a product.
        IO.File.WriteAllLines(file, New String() {"Cat1,Cat2,Cat3,Code,Name,Ref,Price"}.Concat(rows).ToArray())
        Return file
    End Function

    ''' <summary>
    ''' Run as the importer's Run button and the progress window join it: the manager from the saved
    ''' site folder, the window given the importer; the worker's part called here.
    ''' </summary>
    Private Shared Function Import(ByVal csvFile As String, Optional ByVal popup As ActinicImporterModalPopupProgressForm = Nothing) As String
        Dim importer As New ActinicImporterForm
        importer.tbCSVfile.Text = csvFile
        ' The manager is built from the DatabaseFile setting at the time of the call, so the run
        ' writes to whichever site folder that setting names; changing the setting changes where
        ' the import goes.
        importer.myDatabaseManager = New DatabaseManager(peldeTro.My.MySettings.Default.DatabaseFile & "\ActinicCatalog.mdb")
        ' Without a popup from the caller a new one is made, so a test that reads the progress bar
        ' has to pass its own.
        If popup Is Nothing Then popup = New ActinicImporterModalPopupProgressForm
        popup.Importer = importer
        ' The returned string is the outcome, "Success" when the import went through; the failure
        ' tests instead expect an exception.
        Return ImportManager.RunGalleviaImport(popup)
    End Function

    Private Shared Function Count(ByVal site As TestSite, ByVal sql As String) As Integer
        ' CInt takes whatever single value the query gives, so Count also fetches ids and prices,
        ' not only COUNT results.
        Return CInt(site.Scalar(sql))
    End Function

    Private Shared Sub SetRow(ByVal grid As DataGridView, ByVal ParamArray values() As Object)
        ' Rows.Add returns the new row's index, and SetValues fills its cells in column order.
        grid.Rows(grid.Rows.Add()).SetValues(values)
    End Sub
#End Region

#Region "ActinicImporterForm"
    <Fact>
    Public Sub ImportBuildsSectionsProductsAndPropertiesWithProgressInThePopup()
        Dim site As TestSite = NewSite()
        Dim popup As New ActinicImporterModalPopupProgressForm
        Assert.Equal("Success", Import(WriteCsv(site, ProductRow("B1", "1250"), ProductRow("B2", "")), popup))

        ' Shoes was there: found by name and kept as stored; Men and Boots are made beneath it.
        Assert.Equal("Our shoes", site.Scalar("SELECT sSectionDescription FROM [Catalog Section] WHERE nSectionID = 1"))
        ' Count returns the id of Men under Shoes (id 1), which the next query needs to find Boots
        ' beneath Men.
        Dim men As Integer = Count(site, "SELECT nSectionID FROM [Catalog Section] WHERE [Section text] = 'Men' AND nParentSectionID = 1")
        Dim boots As Integer = Count(site, "SELECT nSectionID FROM [Catalog Section] WHERE [Section text] = 'Boots' AND nParentSectionID = " & men)
        ' Three sections in all shows Shoes was reused rather than added again.
        Assert.Equal(3, Count(site, "SELECT COUNT(*) FROM [Catalog Section]"))
        ' The || operator joins price, parent id and both descriptions into one value; B1 is
        ' expected to sit directly under Boots.
        Assert.Equal("1250|" & boots & "|About B1|Full B1", site.Scalar("SELECT Price || '|' || nParentSectionID || '|' || [Short description] || '|' || [Full description] FROM Product WHERE [Product Reference] = 'B1'"))
        ' B2's blank price cell is stored as 0.
        Assert.Equal(0, Count(site, "SELECT Price FROM Product WHERE [Product Reference] = 'B2'"))

        ' 26 properties a product, each stored once under the product's reference.
        Assert.Equal(26, Count(site, "SELECT COUNT(*) FROM UserDefinedProperties WHERE sContentID = 'B1'"))
        Assert.Equal(26, Count(site, "SELECT COUNT(*) FROM UserDefinedProperties WHERE sContentID = 'B2'"))
        ' 53 is the seeded row at nID 1 plus 26 for each of the two products.
        Assert.Equal(53, Count(site, "SELECT COUNT(*) FROM UserDefinedProperties"))
        ' ORDER BY nID LIMIT 1 takes the first stored row for variable 65954, which holds column
        ' 3's value v3.
        Assert.Equal("v3", site.Scalar("SELECT sValue FROM UserDefinedProperties WHERE sContentID = 'B1' AND nVariableID = 65954 ORDER BY nID LIMIT 1"))

        ' Two rows report 0 and 50 to the popup's own bar.
        Assert.Equal(50, popup.ProgressBar1.Value)

        ' A catalogue with no user-defined properties yet takes the first ones, from nID 1.
        site = NewSite()
        ' With the table emptied there is no row to number from, yet the next import is expected
        ' to start at nID 1.
        site.Exec("DELETE FROM UserDefinedProperties")
        Assert.Equal("Success", Import(WriteCsv(site, ProductRow("B1", "1"))))
        Assert.Equal("1|26", site.Scalar("SELECT MIN(nID) || '|' || COUNT(*) FROM UserDefinedProperties"))

        ' A quoted description keeps its comma; a short row and a blank last line are passed over.
        site = NewSite()
        ' Replace wraps B1's short description in quotes around a comma; "Shoes,Men" is a row of
        ' two columns and the empty string adds a blank line.
        Assert.Equal("Success", Import(WriteCsv(site, ProductRow("B1", "1").Replace("About B1", """About, B1"""), "Shoes,Men", "")))
        ' A count of 1 shows the short row and blank line made no product, and the quoted comma
        ' stayed inside the description.
        Assert.Equal("1|1|About, B1|Full B1", site.Scalar("SELECT COUNT(*) || '|' || Price || '|' || [Short description] || '|' || [Full description] FROM Product"))
    End Sub

    <Fact>
    Public Sub CancelStopsTheImportAfterTheCurrentRowAndSavesWhatWasRead()
        Dim site As TestSite = NewSite()
        ' A Windows Forms context lets the worker's completed event be posted back to this thread
        ' and run while messages are pumped; Finally restores the earlier context for other tests.
        Dim before As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Try
            Dim importer As New ActinicImporterForm
            importer.Show()
            importer.tbCSVfile.Text = WriteCsv(site, ProductRow("B1", "1"), ProductRow("B2", "2"), ProductRow("B3", "3"))
            Dim popup As ActinicImporterModalPopupProgressForm = Nothing
            Dim cancelled As Boolean = False
            ' The catalogue is locked while Cancel is pressed, so the worker is still on the first row.
            Using lock As New OdbcConnection(site.Manager.ConnString)
                lock.Open()
                Call New OdbcCommand("BEGIN EXCLUSIVE", lock).ExecuteNonQuery()
                importer.btnRun.PerformClick()
                ' The popup the Run button shows is the default instance, read back here to reach
                ' its worker and Cancel button.
                popup = peldeTro.My.MyProject.Forms.ActinicImporterModalPopupProgressForm
                AddHandler popup.BackgroundWorker1.RunWorkerCompleted, Sub(s, e) cancelled = e.Cancelled
                popup.btnCancel.PerformClick()
                ' COMMIT releases the lock so the worker can finish the row it is on and then
                ' stop.
                Call New OdbcCommand("COMMIT", lock).ExecuteNonQuery()
            End Using
            ' Messages are pumped until the popup is disposed; any modal window opened meanwhile
            ' is closed by the timer.
            OrderAndShellTests.WhileModal(Sub() OrderAndShellTests.PumpUntil(Function() popup.IsDisposed), Sub(box) box.Close())
            Assert.True(cancelled)
            ' Only B1, the row under way when Cancel was pressed, is expected to be saved.
            Assert.Equal("B1", site.Scalar("SELECT group_concat([Product Reference]) FROM Product"))
            importer.Close()
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(before)
        End Try
    End Sub

    <Fact>
    Public Sub CsvHeaderRowAndRowsWithEmptyColumn1AreSkipped()
        Dim site As TestSite = NewSite()
        ' The second row sets only columns 0 and 5, so its column 1 is empty.
        Dim rows As ArrayList = ImportManager.ConvertCSVToArray(WriteCsv(site, ProductRow("B1", "5"), CsvRow(0, "Shoes", 5, "X1")))
        ' Two rows from three lines show the header is dropped here while the row with an empty
        ' column 1 is still kept.
        Assert.Equal(2, rows.Count)
        Assert.Equal("B1", CType(rows(0), String())(5))
        ' prodList is reached through the type and outlives a call, so it is emptied first to keep
        ' products from earlier runs out of the check.
        ImportManager.prodList.Clear()
        ImportManager.ConvertArrayToProductList(site.Manager.ConnString, rows, New ActinicImporterModalPopupProgressForm)
        ' The X1 row is dropped only now, while products are built, because its column 1 is empty.
        Assert.Equal({"B1"}, ImportManager.prodList.Select(Function(p) p.ProductReference).ToArray())
        IO.File.WriteAllText(Path.Combine(site.Folder, "empty.csv"), "")
        ' An empty file gives an empty list rather than an error.
        Assert.Empty(ImportManager.ConvertCSVToArray(Path.Combine(site.Folder, "empty.csv")))
    End Sub

    <Fact>
    Public Sub ImportUpdatesAnExistingProductInItsExistingSection()
        Dim site As TestSite = NewSite()
        ' Boots already exists as section 7, directly under Shoes, with its own description and
        ' sequence 4.
        site.Seed("[Catalog Section]", "nSectionID", 7, "Section text", "Boots", "nParentSectionID", 1, "sSectionDescription", "All boots", "Catalogue section sequence", 4)
        SeedProduct(site, "B1", 100)
        ' The row's path is Shoes / Men / Boots, yet B1 is expected to land in the stored Boots,
        ' section 7.
        Import(WriteCsv(site, ProductRow("B1", "1250")))
        Assert.Equal("1250|7", site.Scalar("SELECT Price || '|' || nParentSectionID FROM Product WHERE [Product Reference] = 'B1'"))
        ' B1 is updated in place, with the new price, rather than added a second time.
        Assert.Equal(1, Count(site, "SELECT COUNT(*) FROM Product"))
        ' The stored section's description, sequence and parent are expected to be left as they
        ' were.
        Assert.Equal("All boots|4|1", site.Scalar("SELECT sSectionDescription || '|' || [Catalogue section sequence] || '|' || nParentSectionID FROM [Catalog Section] WHERE nSectionID = 7"))
    End Sub

    <Fact>
    Public Sub EachRunImportsOnlyItsOwnFile()
        Dim first As TestSite = NewSite()
        ' The check below reads only the second site; A1 there would show products from the first
        ' run carried into the second.
        Import(WriteCsv(first, ProductRow("A1", "1")))
        Dim second As TestSite = NewSite()
        Import(WriteCsv(second, ProductRow("B1", "2")))
        Assert.Equal("B1", second.Scalar("SELECT group_concat([Product Reference]) FROM Product"))
    End Sub

    <Fact>
    Public Sub AMissingFileOrDatabaseStopsTheImportWithItsMessage()
        Dim site As TestSite = NewSite()
        Dim ex As Exception = Assert.Throws(Of Exception)(Function() Import(Path.Combine(site.Folder, "none.csv")))
        Assert.Equal("Error with the CSV file.Please check the format", ex.Message)
        Dim csv As String = WriteCsv(site, ProductRow("B1", "1"))
        ' Pointing the setting at a folder with no catalogue makes the database step fail even
        ' though the CSV file exists.
        peldeTro.My.MySettings.Default.DatabaseFile = Path.Combine(site.Folder, "nosite")
        ex = Assert.Throws(Of Exception)(Function() Import(csv))
        Assert.Equal("Error with the database connection. Please check again", ex.Message)
        ' Neither failed run is expected to have written a product to the site.
        Assert.Equal(0, Count(site, "SELECT COUNT(*) FROM Product"))
    End Sub
#End Region

#Region "Rules the import rests on"
    <Fact>
    Public Sub AnInsertedPropertyTakesItsIdSoSavingAgainUpdatesIt()
        Dim site As TestSite = NewSite()
        Dim udp As New UserDefinedProperty(65954, "one", "B1", 2, "N")
        Assert.True(UserDefinedPropertyManager.Save(site.Manager.ConnString, udp))
        ' The seeded row holds nID 1, so the insert takes 2 and sets it on the object.
        Assert.Equal(2, udp.nId)
        udp.sValue = "two"
        ' With nId now set, this Save is expected to change the stored row; group_concat returning
        ' only "two" shows no second row was added.
        UserDefinedPropertyManager.Save(site.Manager.ConnString, udp)
        Assert.Equal("two", site.Scalar("SELECT group_concat(sValue) FROM UserDefinedProperties WHERE sContentID = 'B1'"))
    End Sub

    <Fact>
    Public Sub SectionSaveKeepsAStoredSectionNamedByANewOneAndUpdatesOneReadFromTheCatalogue()
        Dim site As TestSite = NewSite()
        Dim conn As String = site.Manager.ConnString
        ' A new Section named Shoes resolves to the stored id 1 without overwriting its
        ' description.
        Assert.Equal(1, SectionManager.Save(conn, New Section("Shoes", 0, "")))
        Assert.Equal("Our shoes", site.Scalar("SELECT sSectionDescription FROM [Catalog Section] WHERE nSectionID = 1"))
        Dim stored As Section = SectionManager.GetItem(conn, 1)
        stored.SectionDescription = "New text"
        ' With HasChanged set, the section read from the catalogue is written back under the same
        ' id.
        stored.HasChanged = True
        Assert.Equal(1, SectionManager.Save(conn, stored))
        Assert.Equal("New text", site.Scalar("SELECT sSectionDescription FROM [Catalog Section] WHERE nSectionID = 1"))
        ' A name not yet stored takes the next id, 2.
        Assert.Equal(2, SectionManager.Save(conn, New Section("Hats", 0, "")))
    End Sub

    <Fact>
    Public Sub APropertyListReportsAFailureBeforeItsLastItem()
        Dim site As TestSite = NewSite()
        ' The trigger aborts any insert whose reference is BAD; Scalar is only the means of
        ' running the statement.
        site.Scalar("CREATE TRIGGER refuse BEFORE INSERT ON ProductProperties WHEN NEW.sProductRef = 'BAD' BEGIN SELECT RAISE(ABORT, 'refused'); END")
        Dim list As New ProductPropertyList
        list.Add(CustomisedManager.CreateNewProdPropForCalvolin("BAD", "Pen", "1", 2, 0, 0))
        list.Add(CustomisedManager.CreateNewProdPropForCalvolin("P1", "Pen", "1", 2, 0, 0))
        ' BAD is the first of two items, so False here shows a failure is reported even when a
        ' later item could be inserted.
        Assert.False(ProductPropertyManager.Insert(site.Manager.ConnString, list))
        ' A property with no product reference fails its lookup, so Save gives False for it.
        list(0) = CustomisedManager.CreateNewProdPropForCalvolin(Nothing, "Pen", "1", 3, 0, 0)
        Assert.False(ProductPropertyManager.Save(site.Manager.ConnString, list))
    End Sub

    <Fact>
    Public Sub CSVReaderSplitsOnTheDelimiterItIsGiven()
        Dim file As String = Path.GetTempFileName()
        IO.File.WriteAllLines(file, {"Ref;Price;Name", "P1;1250;Pen, blue"})
        ' With a semicolon as delimiter, the first line is expected to become the column names and
        ' "Pen, blue" to stay one field.
        Dim table As DataTable = New CSVReader(file, ";", True).ReturnData(True)
        Assert.Equal("Ref|Price|Name", String.Join("|", table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        Assert.Equal("P1|1250|Pen, blue", String.Join("|", table.Rows(0).ItemArray))
    End Sub
#End Region

#Region "SellerDeckSpreadSheetImporter"
    Private Shared Function SpreadSheetForm(ByVal site As TestSite) As SellerDeckSpreadSheetImporter
        Dim form As New SellerDeckSpreadSheetImporter
        form.Show() ' Load fills the price band boxes (2 and 3)
        form.myDatabaseManager = site.Manager
        ' Each row is a reference, a number, a name, three prices and a last cell; P1 is seeded in
        ' the tests below and N1 never is.
        SetRow(form.DataGridView1, "P1", "501", "Pen", "9.99", "8.50", "7.25", "IC1")
        SetRow(form.DataGridView1, "N1", "502", "New pen", "4.50", "4", "3", "")
        Return form
    End Function

    <Fact>
    Public Sub ProcessSetsPricesAndBandsAndAddsNewProducts()
        Dim site As TestSite = NewSite()
        For Each ref As String In {"P1", "P2", "P3"}
            SeedProduct(site, ref)
        Next
        ' P1's stored band 2 price (a pricing row is type 4, as the catalogue tree reads it).
        site.Seed("ProductProperties", "nPropertyID", 1, "sProductRef", "P1", "nType", 4, "nValue1", 2, "nValue2", 500, "sStatus", "N")
        Dim form As SellerDeckSpreadSheetImporter = SpreadSheetForm(site)
        ' The third price goes to band 5; the second goes to band 2, the value Load left in its
        ' box.
        form.cbPrice3.SelectedItem = 5
        ' With new products on, N1 is added rather than skipped.
        form.cbNewProducts.Checked = True
        ' Cleared cells (DBNull) after a filled row give 0, not that row's prices.
        SetRow(form.DataGridView1, "P2", "503", DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value)
        ' Three products and four grid rows: progress stays within the bar's 0-100.
        Dim result As String = CustomisedManager.CalvoLinProcess(form)
        form.Close()

        ' The two products updated are P1 and P2, the four bands their bands 2 and 5, and the one
        ' new product N1 with its two new prices.
        Assert.EndsWith(vbCrLf & "There have been 2 products updated" & vbCrLf & "There have been 4 price bands updated" &
                        vbCrLf & "There have been 1 new products" & vbCrLf & "There have been 2 new prices", result)
        ' Ordered P2, P1, N1: P2's cleared cells give 0, and 9.99 and 4.50 are stored as 999 and
        ' 450.
        Assert.Equal("0;999;450", site.Scalar("SELECT group_concat(Price, ';') FROM (SELECT Price FROM Product WHERE [Product Reference] IN ('P2', 'P1', 'N1') ORDER BY [Product Reference] DESC)"))
        ' P1's stored band 2 price of 500 is replaced by 850, not added beside it, so each product
        ' ends with one row per band.
        Assert.Equal("N1:4:2:400;N1:4:5:300;P1:4:2:850;P1:4:5:725;P2:4:2:0;P2:4:5:0", site.Scalar(
            "SELECT group_concat(x, ';') FROM (SELECT sProductRef || ':' || nType || ':' || nValue1 || ':' || nValue2 AS x FROM ProductProperties ORDER BY x)"))
    End Sub

    <Fact>
    Public Sub NewProductsOffLeavesUnknownReferencesOut()
        Dim site As TestSite = NewSite()
        SeedProduct(site, "P1")
        Dim form As SellerDeckSpreadSheetImporter = SpreadSheetForm(site)
        Dim result As String = CustomisedManager.CalvoLinProcess(form)
        form.Close()
        Assert.DoesNotContain("new products", result)
        ' N1 is not in the site, so with new products left off the catalogue still holds P1 alone.
        Assert.Equal(1, Count(site, "SELECT COUNT(*) FROM Product"))
    End Sub

    <Fact>
    Public Sub TestRunCountsTheRowsAndChangesNothing()
        Dim site As TestSite = NewSite()
        SeedProduct(site, "P1")
        Dim form As SellerDeckSpreadSheetImporter = SpreadSheetForm(site)
        ' DoWork is called directly with "test" as its argument; the label counts the grid's two
        ' rows.
        form.BgWorker_DoWork(form, New System.ComponentModel.DoWorkEventArgs("test"))
        Assert.Equal(vbCrLf & "There have been 2 rows updated", form.lblResults.Text)
        form.Close()
        ' The seeded price of 100 and an empty ProductProperties table show the run wrote nothing.
        Assert.Equal(100, Count(site, "SELECT Price FROM Product"))
        Assert.Equal(0, Count(site, "SELECT COUNT(*) FROM ProductProperties"))
    End Sub
#End Region

#Region "SellerDeckGoogleBaseTool"
    <Fact>
    Public Sub VariableUpdaterWritesTheChosenVariablesAndCountsCodesNotFound()
        Dim site As TestSite = NewSite()
        SeedProduct(site, "P1")
        SeedProduct(site, "P2")
        site.Seed("Variable", "nID", 66001, "sName", "Brand", "nPlaceOfSetting", 8)
        site.Seed("Variable", "nID", 66002, "sName", "Colour", "nPlaceOfSetting", 8)
        site.Seed("UserDefinedProperties", "nID", 2, "nVariableID", 66001, "sValue", "Old", "sContentID", "P2", "nContentLevel", 2, "sStatus", "N")
        Dim form As New SellerDeckGoogleBaseTool
        form.Show()
        form.myDatabaseManager = site.Manager
        ' Cell 1 picks Brand and cell 2 Colour, so the first grid's second and third columns are
        ' written to variables 66001 and 66002.
        form.DataGridView2.Rows(0).Cells(1).Value = 66001
        form.DataGridView2.Rows(0).Cells(2).Value = 66002
        SetRow(form.DataGridView1, "P1", "Acme", "Red")
        SetRow(form.DataGridView1, "ZZ", "Nobody", "Grey")
        SetRow(form.DataGridView1, "P2", "Bolt", "Blue")
        Dim result As String = CustomisedManager.VariableUpdater(form)
        form.Close()

        ' P1 and P2 are the rows processed and ZZ the code not found; their four values are
        ' written, new rows taking ids 3, 4 and 5 in grid order while P2's Brand keeps id 2.
        Assert.Equal("There have been 2 rows processed" & vbCrLf & "There were 1 product codes not found" & vbCrLf &
                     "There have been 4 EAN codes updated", result)
        ' P2's stored Brand is updated in place.
        Assert.Equal("2:P2:66001:Bolt;3:P1:66001:Acme;4:P1:66002:Red;5:P2:66002:Blue", site.Scalar(
            "SELECT group_concat(x, ';') FROM (SELECT nID || ':' || sContentID || ':' || nVariableID || ':' || sValue AS x FROM UserDefinedProperties WHERE nID > 1 ORDER BY nID)"))
    End Sub

    <Fact>
    Public Sub RemoveDuplicatesKeepsOneValuePerProductAndVariable()
        Dim site As TestSite = NewSite()
        SeedProduct(site, "P1")
        SeedProduct(site, "P2")
        ' Seeded as ids 2 to 7: P1 has variable 66135 at ids 2, 3 and 4, P2 has it at 5, and P1
        ' has 66063 and 1 at 6 and 7.
        Dim rows As String() = {"P1:66135", "P1:66135", "P1:66135", "P2:66135", "P1:66063", "P1:1"}
        For i As Integer = 0 To rows.Length - 1
            site.Seed("UserDefinedProperties", "nID", i + 2, "sContentID", rows(i).Split(":"c)(0), "nVariableID", CInt(rows(i).Split(":"c)(1)), "sStatus", "N")
        Next
        Dim form As New SellerDeckGoogleBaseTool
        form.myDatabaseManager = site.Manager
        ' Only ids 3 and 4 repeat an earlier product and variable pair, so 2 are removed and the
        ' lowest id, 2, is kept.
        Assert.Equal("There have been 2 duplicate variables removed", CustomisedManager.RemoveDuplicateUDV(form))
        Assert.Equal("1,2,5,6,7", site.Scalar("SELECT group_concat(nID) FROM (SELECT nID FROM UserDefinedProperties ORDER BY nID)"))
    End Sub
#End Region

#Region "BarCodeUpdater"
    <Fact>
    Public Sub EanUpdateWritesTheEanVariableAndCountsCodesNotFound()
        Dim site As TestSite = NewSite()
        SeedProduct(site, "P1")
        SeedProduct(site, "P2")
        site.Seed("Variable", "nID", 66001, "sName", "Brand", "nPlaceOfSetting", 8)
        site.Seed("Variable", "nID", 66010, "sName", "EAN code", "nPlaceOfSetting", 8)
        ' P2 already has an EAN value, 111, at id 2.
        site.Seed("UserDefinedProperties", "nID", 2, "nVariableID", 66010, "sValue", "111", "sContentID", "P2", "nContentLevel", 2, "sStatus", "N")
        Dim form As New BarCodeUpdater
        form.Show() ' the site's product variables fill cbVariable, the EAN one chosen
        SetRow(form.DataGridView1, "P1", "5012345678900")
        SetRow(form.DataGridView1, "ZZ", "123")
        SetRow(form.DataGridView1, "P2", "5000000000002")
        SetRow(form.DataGridView1, "P1", DBNull.Value) ' a cleared EAN: skipped, not the row above's
        ' P3 has an empty EAN and is not a product in the site.
        SetRow(form.DataGridView1, "P3", "")
        form.nVariableID = CInt(form.cbVariable.SelectedValue) ' as Process sets it
        Dim result As String = CustomisedManager.EANUpdate(form)
        Dim bar As Integer = form.tsprogbar.Value
        form.Close()

        ' The three rows processed are P1, ZZ and P2; the cleared and empty rows are not counted,
        ' ZZ is the code not found, and P1 and P2 make the two updates.
        Assert.Equal("There have been 3 rows processed" & vbCrLf & "There were 1 product codes not found" & vbCrLf &
                     "There have been 2 EAN codes updated", result)
        Assert.Equal(100, bar)
        ' P2's value replaces 111 at id 2 and P1's takes id 3, both at content level 2.
        Assert.Equal("2:P2:5000000000002:2;3:P1:5012345678900:2", site.Scalar(
            "SELECT group_concat(x, ';') FROM (SELECT nID || ':' || sContentID || ':' || sValue || ':' || nContentLevel AS x FROM UserDefinedProperties WHERE nVariableID = 66010 ORDER BY nID)"))
    End Sub
#End Region

#Region "MainForm"
    <Fact>
    Public Sub ProcessListsTheReferencesFoundInBothDatabasesAndTheirCount()
        Dim first As TestSite = NewSite()
        Dim second As TestSite = NewSite()
        ' C!1 shares C's prefix, yet only exact references are expected to match.
        For Each ref As String In {"A", "B", "C", "C!1"}
            SeedProduct(first, ref)
        Next
        For Each ref As String In {"B", "C", "D"}
            SeedProduct(second, ref)
        Next
        Dim form As New MainForm
        form.myDatabaseManager = first.Manager
        form.myDatabaseManager2 = second.Manager
        Dim result As String = ProductManager.ReportOnDuplicateReferences(form) ' what the worker hands back
        ' The completed handler is called directly with that string as its result, as the worker
        ' would pass it.
        form.My_BgWorker_RunWorkerCompleted(form, New System.ComponentModel.RunWorkerCompletedEventArgs(result, Nothing, False))
        Assert.Equal({"B", "C"}, form.lbReferences.Items.Cast(Of String).ToArray())
        Assert.Equal("There have been 2 product references matched", form.lblMatchCount.Text)
    End Sub
#End Region

End Class
