Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms

' The stock search, upsell marketing, statistics, registry test and example windows, each
' job from its control to a made site's catalogue and back.
Public Class CatalogueSearchTests

#Region "Helpers"
    ''' <summary>
    ''' Seeds a live (Status N) product row from name/value pairs. The pairs in more are appended
    ''' after the defaults, and the statistics test expects a later pair such as Status D to take
    ''' the place of the default.
    ''' </summary>
    Private Shared Sub Product(ByVal site As TestSite, ByVal ref As String, ByVal section As Integer, ByVal description As String, ByVal ParamArray more() As Object)
        site.Seed("Product", {"Product Reference", ref, "nParentSectionID", section, "Short description", description, "Status", "N"}.Concat(more).ToArray())
    End Sub

    ''' <summary>
    ''' Seeds a top-level section (parent 0, Status N); more adds or replaces columns as it does for
    ''' products.
    ''' </summary>
    Private Shared Sub Section(ByVal site As TestSite, ByVal id As Integer, ByVal text As String, ByVal ParamArray more() As Object)
        site.Seed("[Catalog Section]", {"nSectionID", id, "nParentSectionID", 0, "Section text", text, "Status", "N"}.Concat(more).ToArray())
    End Sub

    ''' <summary>Two sections, Hats (1) and Shoes (2), with five products.</summary>
    Private Shared Function Shop() As TestSite
        ' hat-03 is the only lower-case reference, so it is the one a case-sensitive search for
        ' "HAT" drops. Only HAT-01 has a price (1299) and stock (5), which gives the edit and
        ' pence tests a stored value to compare against.
        Dim site As New TestSite
        Section(site, 1, "Hats")
        Section(site, 2, "Shoes")
        Product(site, "HAT-01", 1, "Red Hat", "Price", 1299, "nStockOnHand", 5)
        Product(site, "HAT-02", 1, "Blue HAT cap")
        Product(site, "hat-03", 1, "Green hat")
        Product(site, "SH-01", 2, "Running Shoe")
        Product(site, "SH-02", 2, "Walking boot")
        Return site
    End Function

    Private Shared Function Value(ByVal site As TestSite, ByVal sql As String) As String
        ' Convert.ToString turns a null or DBNull result into "", so a query that matches nothing
        ' compares equal to an empty string.
        Return Convert.ToString(site.Scalar(sql))
    End Function

    ''' <summary>Opens the window as a user does, on the site last made (TestSite chooses it).</summary>
    Private Shared Function Open(Of T As {Form, New})() As T
        ' Show raises the form's Load event, so its start-up work, such as choosing the site and
        ' enabling buttons, is done before the test reads any control.
        Dim form As New T
        form.Show()
        Return form
    End Function

    ''' <summary>Calls a handler or routine of the form by name, private ones too.</summary>
    Private Shared Function Run(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' Searches the runtime type first, then each base type in turn. DeclaredOnly limits each
        ' lookup to members declared on that type, which is how private methods of a base form are
        ' reached. A name found on no type leaves t as Nothing after Object, so the next GetMethod
        ' call throws and the test fails. An overloaded name throws AmbiguousMatchException.
        Dim t As Type = target.GetType
        Do
            Dim m As MethodInfo = t.GetMethod(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            ' Invoke wraps any exception thrown by the handler in a TargetInvocationException,
            ' which still fails the test.
            If m IsNot Nothing Then Return m.Invoke(target, args)
            t = t.BaseType
        Loop
    End Function

    ''' <summary>
    ''' Runs the action, answering OK to each dialog it opens as a user would; gives each message's
    ''' text, or the window's type name for other dialogs.
    ''' </summary>
    Private Shared Function Answering(ByVal action As Action) As List(Of String)
        ' handled keeps each dialog from being answered twice, since a dialog stays open until the
        ' UI thread processes the close. done is the poller's stop signal.
        Dim seen As New List(Of String), handled As New List(Of Form), done As Boolean = False
        ' The poller has to run on another thread because action blocks in the dialog's modal loop
        ' on this one.
        Dim closer As New Threading.Thread(
            Sub()
                Do Until done
                    Threading.Thread.Sleep(50)
                    ' Only modal forms are taken, so the window under test is never closed. ToList
                    ' takes a snapshot, because OpenForms changes while dialogs open and close.
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(w) w.Modal AndAlso Not handled.Contains(w)).ToList()
                        handled.Add(f)
                        ' Mono's message box keeps its text in this field.
                        Dim text As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        ' A dialog without that field is not the message box, so its type name is
                        ' recorded instead, as ReportingHelp is in the statistics test.
                        seen.Add(If(text Is Nothing, f.GetType.Name, CStr(text.GetValue(f))))
                        ' The form belongs to the UI thread, so the close is posted there with
                        ' BeginInvoke. Setting DialogResult ends the modal loop, and ShowDialog
                        ' returns OK to the code under test.
                        f.BeginInvoke(New MethodInvoker(Sub() f.DialogResult = DialogResult.OK))
                    Next
                Loop
            End Sub)
        ' As a background thread, the poller cannot keep the test host alive if it never stops.
        closer.IsBackground = True
        closer.Start()
        Try
            action()
        Finally
            ' done is set in Finally so the poller stops even when the action throws. Join then
            ' ensures nothing is added to seen after the list is returned.
            done = True
            closer.Join()
        End Try
        Return seen
    End Function
#End Region

#Region "SellerDeckStockReporter"
    Private Shared Function Refs(ByVal form As SellerDeckStockReporter) As String
        ' Reads each row's first cell (the product reference) and sorts ordinally, so upper case
        ' comes before lower: "HAT-01,HAT-02,hat-03". An empty grid gives "".
        Return String.Join(",", form.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(s) s, StringComparer.Ordinal))
    End Function

    ''' <summary>Types a value into a grid cell and leaves it, as a user does.</summary>
    Private Shared Sub Edit(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        ' Making the cell current and starting an edit uses the same editing control a user types
        ' into. EndEdit then runs the form's validation and saving as leaving the cell would.
        grid.CurrentCell = grid.Rows(row).Cells(column)
        ' True selects the cell's existing text, which the next line replaces whole.
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    <Fact>
    Public Sub StockReporterFindsProductsAndSavesStockAndPriceEditedInTheGrid()
        Dim site As TestSite = Shop()
        Using form As SellerDeckStockReporter = Open(Of SellerDeckStockReporter)()
            Assert.True(form.btnReport.Enabled)
            ' "hat" with starts-with, and case sensitivity as the form starts it, matches all
            ' three Hats references but neither Shoes reference.
            form.tbRefFilter.Text = "hat"
            form.rbStartsWith.Checked = True
            Run(form, "btnReport_Click", form.btnReport, EventArgs.Empty)
            Assert.Equal("There were 3 records found", form.lblResult.Text)
            Assert.Equal("HAT-01,HAT-02,hat-03", Refs(form))

            ' The row is looked up by reference because no grid order is assumed; Refs sorts its
            ' own copy.
            Dim row As Integer = form.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "HAT-01").Index
            ' Column 2 holds stock and column 3 holds price. The query below confirms that 42 and
            ' 1350 replace 5 and 1299 while the description stays "Red Hat".
            Edit(form.DataGridView1, row, 2, "42")
            Edit(form.DataGridView1, row, 3, "1350")
            Assert.Equal("42:1350:Red Hat", Value(site, "SELECT nStockOnHand || ':' || Price || ':' || [Short description] FROM Product WHERE [Product Reference] = 'HAT-01'"))
        End Using
    End Sub

    <Fact>
    Public Sub SearchTakesReferenceStartOrEndOrDescriptionWithOrWithoutCase()
        Shop()
        Using form As SellerDeckStockReporter = Open(Of SellerDeckStockReporter)()
            ' Each call sets both buttons of each option pair explicitly, so the result does not
            ' depend on what the previous call left checked.
            Dim search = Function(text As String, onRef As Boolean, starts As Boolean, caseSensitive As Boolean) As String
                             form.tbRefFilter.Text = text
                             form.rbRef.Checked = onRef
                             form.rbShort.Checked = Not onRef
                             form.rbStartsWith.Checked = starts
                             form.rbEndsWith.Checked = Not starts
                             form.cbCaseSensitive.Checked = caseSensitive
                             ' Pressing Chr(13), the Enter key, in the box runs the same search as
                             ' the Report button.
                             Run(form, "tbRefFilter_KeyPress", form.tbRefFilter, New KeyPressEventArgs(Chr(13)))
                             Return Refs(form)
                         End Function
            ' Ends-with "01" on references matches only HAT-01 and SH-01.
            Assert.Equal("HAT-01,SH-01", search("01", True, False, False))
            Assert.Equal("HAT-01,HAT-02,hat-03", search("HAT", True, True, False))
            ' Case-sensitive "HAT" drops hat-03. On the next line, ends-with "HAT" matches no
            ' reference.
            Assert.Equal("HAT-01,HAT-02", search("HAT", True, True, True))
            Assert.Equal("", search("HAT", True, False, False))
            ' A description search finds the text anywhere and leaves the start/end options off.
            Assert.Equal("HAT-01,HAT-02,hat-03", search("hat", False, False, False))
            Assert.False(form.pnlOptions2.Enabled)
            ' Case-sensitive "HAT" in descriptions finds only "Blue HAT cap". It matches even
            ' though starts-with is set, because a description search looks anywhere in the text.
            Assert.Equal("HAT-02", search("HAT", False, True, True))
        End Using
    End Sub

    <Fact>
    Public Sub BlankTextShowsTheErrorBesideTheBoxAndNoMatchTheRedMessage()
        Shop()
        Using form As SellerDeckStockReporter = Open(Of SellerDeckStockReporter)()
            Run(form, "btnReport_Click", form.btnReport, EventArgs.Empty)
            ' A blank box stops the search with the ErrorProvider message beside the box, not with
            ' a message in lblResult.
            Assert.Equal("You cannot leave textbox blank!", form.ErrorProvider1.GetError(form.tbRefFilter))

            form.tbRefFilter.Text = "zzz"
            Run(form, "btnReport_Click", form.btnReport, EventArgs.Empty)
            ' A non-blank search clears the earlier error.
            Assert.Equal("", form.ErrorProvider1.GetError(form.tbRefFilter))
            Assert.Equal("No Records found that match 'zzz'", form.lblResult.Text)
            Assert.Equal(Drawing.Color.Red, form.lblResult.ForeColor)
            Assert.Equal(0, form.DataGridView1.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub APriceWithAPointIsRefusedAndNothingSaved()
        Dim site As TestSite = Shop()
        Using form As SellerDeckStockReporter = Open(Of SellerDeckStockReporter)()
            form.tbRefFilter.Text = "HAT-01"
            Run(form, "btnReport_Click", form.btnReport, EventArgs.Empty)
            ' The refused price raises a modal message that would otherwise block EndEdit.
            ' Answering closes it and returns its single text, which must mention pence.
            Dim messages As List(Of String) = Answering(Sub() Edit(form.DataGridView1, 0, 3, "12.50"))
            Assert.Contains("pence", Assert.Single(messages))
            ' The stored price is still the seeded 1299.
            Assert.Equal("1299", Value(site, "SELECT Price FROM Product WHERE [Product Reference] = 'HAT-01'"))
        End Using
    End Sub

    <Fact>
    Public Sub PrintTableDrawsTheGridOnOnePageForAFewRows()
        Shop()
        Using form As SellerDeckStockReporter = Open(Of SellerDeckStockReporter)()
            form.tbRefFilter.Text = "hat"
            form.rbStartsWith.Checked = True
            Run(form, "btnReport_Click", form.btnReport, EventArgs.Empty)
            ' The preview dialog needs an installed printer (none here), so its document's
            ' pages are drawn the way the preview draws them. Mono's column styles do not
            ' inherit the grid's font and colour as .NET's do: they are set on them here.
            For Each column As DataGridViewColumn In form.DataGridView1.Columns
                column.DefaultCellStyle.Font = form.DataGridView1.Font
                column.DefaultCellStyle.ForeColor = Drawing.Color.Black
            Next
            ' Draws a new job's first page within the margins on a white page; True when more
            ' pages follow.
            Dim printFirstPage = Function(page As Drawing.Bitmap, margins As Drawing.Rectangle) As Boolean
                                     ' Each call draws a fresh first page. BeginPrint runs before
                                     ' PrintPage, as at the start of a real print job, so the
                                     ' second job lays out its columns again instead of reusing
                                     ' the first job's layout.
                                     Using g As Drawing.Graphics = Drawing.Graphics.FromImage(page)
                                         g.Clear(Drawing.Color.White)
                                         ' The page bounds of 850 by 1100 match the bitmap; no
                                         ' printer settings are given.
                                         Dim e As New Drawing.Printing.PrintPageEventArgs(g, margins, New Drawing.Rectangle(0, 0, 850, 1100), Nothing)
                                         Run(form, "PrintDocument1_BeginPrint", form.PrintDocument1, New Drawing.Printing.PrintEventArgs())
                                         Run(form, "PrintDocument1_PrintPage", form.PrintDocument1, e)
                                         Return e.HasMorePages
                                     End Using
                                 End Function
            Using page As New Drawing.Bitmap(850, 1100)
                ' These margins run from 100 to 750 across and from 100 to 1000 down. The header
                ' and three rows fit, so HasMorePages is False.
                Assert.False(printFirstPage(page, New Drawing.Rectangle(100, 100, 650, 900)))
                ' The left border runs down past the header row through the three rows.
                Assert.NotEqual(Drawing.Color.White.ToArgb, page.GetPixel(100, 180).ToArgb)
                ' A second job on a short page with a new left margin: the columns are laid out
                ' again there, and the page ends before a row would cross the bottom margin (160).
                Assert.True(printFirstPage(page, New Drawing.Rectangle(50, 100, 650, 60)))
                ' x = 50 is the new left margin, just below the top margin at 100, so the border
                ' must be drawn where the moved margin puts it.
                Assert.NotEqual(Drawing.Color.White.ToArgb, page.GetPixel(50, 110).ToArgb)
                ' y = 162 lies just past the bottom margin (100 + 60 = 160), which must stay
                ' white.
                Assert.Equal(Drawing.Color.White.ToArgb, page.GetPixel(50, 162).ToArgb)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub WithNoSiteChosenSearchStaysOffAndTheUpsellWindowShowsNoSite()
        ' "C:\" is the setting's default, before any site is chosen.
        peldeTro.My.MySettings.Default.DatabaseFile = "C:\"
        Using form As SellerDeckStockReporter = Open(Of SellerDeckStockReporter)()
            ' With the setting at "C:\" the Report button stays disabled after Load.
            Assert.False(form.btnReport.Enabled)
        End Using
        Using form As SellerDeckUpsellMarketing = Open(Of SellerDeckUpsellMarketing)()
            Assert.Equal("[no database selected]", form.lblDatabasePath.Text)
            Assert.False(form.tvLeft.Visible)
        End Using
    End Sub
#End Region

#Region "SellerDeckUpsellMarketing"
    Private Shared Sub Check(ByVal tree As TreeView, ByVal ParamArray names() As String)
        For Each name As String In names
            ' Nodes.Find searches every level (True) by node key and takes the first match; a key
            ' with no node throws and fails the test. Keys are "0" for the root, section numbers
            ' for sections and references for products.
            tree.Nodes.Find(name, True)(0).Checked = True
        Next
    End Sub

    ''' <summary>Each link as product&gt;linked product:order, sorted.</summary>
    Private Shared Function Links(ByVal site As TestSite, ByVal table As String, ByVal linked As String) As String
        ' Each row becomes product>linked:order. ORDER BY 1 sorts those strings, and group_concat
        ' joins them with commas. An empty table gives "".
        Return Value(site, String.Format("SELECT group_concat(r, ',') FROM (SELECT sProductRef || '>' || {1} || ':' || nOrder AS r FROM {0} ORDER BY 1)", table, linked))
    End Function

    <Fact>
    Public Sub UpsellAssignsTheCheckedProductsOfOneTreeToThoseOfTheOther()
        Dim site As TestSite = Shop()
        Using form As SellerDeckUpsellMarketing = Open(Of SellerDeckUpsellMarketing)()
            For Each tree As TreeView In {form.tvLeft, form.tvRight}
                ' Both trees show the same catalogue: the root "catalog", sections Hats and Shoes
                ' in that order, and Hats' three products.
                Assert.Equal("catalog", tree.Nodes(0).Text)
                Assert.Equal({"Hats", "Shoes"}, tree.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                Assert.Equal(3, tree.Nodes(0).Nodes(0).Nodes.Count)
            Next
            ' The checked root and section are not products: only HAT-01 is taken from the left.
            Check(form.tvLeft, "0", "1", "HAT-01")
            Check(form.tvRight, "SH-01", "SH-02")
            ' Left to right, the one checked left product becomes an Also Bought link of each of
            ' the two checked right products: 1 × 2 = 2 links, each at order 0 because both lists
            ' were empty.
            Assert.Equal({"2 products assigned"}, Answering(Sub() Run(form, "Button1_Click", form.btnLeftToRight, EventArgs.Empty)))
            Assert.Equal("SH-01>HAT-01:0,SH-02>HAT-01:0", Links(site, "AlsoBought", "sAlsoBoughtRef"))

            form.rbRelatedProducts.Checked = True
            form.rbClear.Checked = True
            Check(form.tvLeft, "HAT-02")
            ' With Related Products and Clear chosen, right to left: HAT-01 (still checked) and
            ' HAT-02 each get SH-01 and SH-02 as links numbered 0 and 1, giving 2 × 2 = 4.
            Assert.Equal({"4 products assigned"}, Answering(Sub() Run(form, "Button2_Click", form.btnRightToLeft, EventArgs.Empty)))
            Assert.Equal("HAT-01>SH-01:0,HAT-01>SH-02:1,HAT-02>SH-01:0,HAT-02>SH-02:1", Links(site, "RelatedProducts", "sRelatedProductRef"))
        End Using
    End Sub

    <Fact>
    Public Sub ADisabledFeatureShowsTheNotificationAndAssignsNothing()
        Dim site As TestSite = Shop()
        ' Switches the Also Bought feature off in the site's SetupInfo before the form opens.
        site.Exec("UPDATE SetupInfo SET sData = '0' WHERE sName = 'bAlsoBoughtEnabled'")
        Using form As SellerDeckUpsellMarketing = Open(Of SellerDeckUpsellMarketing)()
            Assert.False(form.CheckenabledStatus("bAlsoBoughtEnabled"))
            Assert.True(form.CheckenabledStatus("bRelProdEnabled"))
            ' A name with no SetupInfo row counts as not enabled.
            Assert.False(form.CheckenabledStatus("bNoSuchSetting"))
            Check(form.tvLeft, "HAT-01")
            Check(form.tvRight, "SH-01")
            Dim messages As List(Of String) = Answering(Sub() Run(form, "Button1_Click", form.btnLeftToRight, EventArgs.Empty))
            Assert.StartsWith("You have not enabled the 'Also Bought' feature", Assert.Single(messages))
            ' The refusal comes before any link is written.
            Assert.Equal("0", Value(site, "SELECT count(*) FROM AlsoBought"))
        End Using
    End Sub

    <Fact>
    Public Sub ASetupRecordIsInsertedAndUpdatedInItsOwnColumns()
        Dim site As TestSite = Shop()
        Dim conn As String = site.Manager.ConnString
        ' Insert writes every column of the record, and the read-back below shows that each value
        ' landed in its own column.
        Assert.True(SetupInfoDB.Insert(conn, New SetupInfoRecord With {.nGroupID = 3, .sName = "nUpsellRows", .nType = 1, .sData = "5", .sLargeData = "", .dMin = 1, .dMax = 9}))
        Dim stored As SetupInfoRecord = SetupInfoManager.GetSetupinfoByName(conn, "nUpsellRows")
        ' 227 is the nID the made site gives this new row; the other values echo what was
        ' inserted.
        Assert.Equal("227|3|1|5|1|9", String.Join("|", stored.nID, stored.nGroupID, stored.nType, stored.sData, stored.dMin, stored.dMax))
        stored.sData = "7"
        ' Update finds the row by the nID read back, so here only sData changes.
        Assert.True(SetupInfoDB.Update(conn, stored))
        Assert.Equal("7", SetupInfoManager.GetSetupinfoByName(conn, "nUpsellRows").sData)
    End Sub

    <Fact>
    Public Sub AppendContinuesEachTargetsOrderAndClearReplacesOnlyTheTargetsLinks()
        Dim site As TestSite = Shop()
        ' SH-01 already has one link; HAT-01, the product assigned, has links of its own.
        site.Exec("INSERT INTO AlsoBought VALUES (1, 'SH-01', 'BAG', 0, 0); INSERT INTO AlsoBought VALUES (2, 'HAT-01', 'X', 5, 0);" &
                  "INSERT INTO RelatedProducts VALUES (1, 'SH-01', 'BAG', 0); INSERT INTO RelatedProducts VALUES (2, 'HAT-01', 'X', 5)")
        Dim conn As String = site.Manager.ConnString
        ' Append puts HAT-01 after each target's last link. SH-01 already holds BAG at 0, so
        ' HAT-01 gets 1; SH-02 had none, so it gets 0. HAT-01's own link X:5 is left alone, and 2
        ' is the number of links added.
        Assert.Equal(2, AlsoBoughtManager.AppendNewProducts(conn, New List(Of String) From {"HAT-01"}, New List(Of String) From {"SH-01", "SH-02"}))
        Assert.Equal(2, RelatedProductManager.AppendNewProducts(conn, New List(Of String) From {"HAT-01"}, New List(Of String) From {"SH-01", "SH-02"}))
        ' Both managers must give the same rows in their own tables, even though AlsoBought has
        ' one more column.
        For Each t In {({"AlsoBought", "sAlsoBoughtRef"}), ({"RelatedProducts", "sRelatedProductRef"})}
            Assert.Equal("HAT-01>X:5,SH-01>BAG:0,SH-01>HAT-01:1,SH-02>HAT-01:0", Links(site, t(0), t(1)))
        Next

        ' Clear and add empties the target's list first and numbers its new links 0, 1, ...; the
        ' assigned products' own lists stay.
        Assert.Equal(2, AlsoBoughtManager.ClearAndAddNewProducts(conn, New List(Of String) From {"SH-02", "HAT-01"}, New List(Of String) From {"SH-01"}))
        ' Clearing SH-01 drops BAG and HAT-01:1. SH-02 and HAT-01 are then added in list order as
        ' 0 and 1, and SH-02's earlier link to HAT-01 stays.
        Assert.Equal(2, RelatedProductManager.ClearAndAddNewProducts(conn, New List(Of String) From {"SH-02", "HAT-01"}, New List(Of String) From {"SH-01"}))
        For Each t In {({"AlsoBought", "sAlsoBoughtRef"}), ({"RelatedProducts", "sRelatedProductRef"})}
            Assert.Equal("HAT-01>X:5,SH-01>HAT-01:1,SH-01>SH-02:0,SH-02>HAT-01:0", Links(site, t(0), t(1)))
        Next
    End Sub

    <Fact>
    Public Sub GatheringTakesCheckedProductsOnlyAndSkipsTheUntaggedRoot()
        Dim tree As New ActinicContentTree
        ' Only the section and product nodes get a Tag here; the root is left as SetupContentTree
        ' makes it.
        tree.SetupContentTree()
        Dim sectionNode As TreeNode = tree.Nodes(0).Nodes.Add("1", "Hats")
        sectionNode.Tag = New Section
        For Each ref As String In {"A", "B"}
            sectionNode.Nodes.Add(ref, ref).Tag = New Product
        Next
        tree.Nodes(0).Checked = True
        sectionNode.Checked = True
        sectionNode.Nodes(1).Checked = True
        Using form As New SellerDeckUpsellMarketing
            ' Of the three checked nodes only B is tagged as a Product; A is a product but is left
            ' unchecked.
            Assert.Equal({"B"}, form.ReturnSectionLists(tree))
        End Using
    End Sub
#End Region

#Region "SellerDeckStatCounter"
    <Fact>
    Public Sub StatCounterShowsTheCatalogueCountsAndHelpShowsTheGuide()
        Dim site As TestSite = Shop()
        ' HAT-01!1 is a duplicate (type 1), F1 a fragment (type 2), HID hidden and OLD deleted.
        ' With Shop's five, that makes nine product rows, of which seven are counted as products.
        Product(site, "HAT-01!1", 2, "dup", "nProductType", 1)
        Product(site, "F1", 1, "", "nProductType", 2)
        Product(site, "HID", 1, "hidden", "bSuppressHtml", 1)
        Product(site, "OLD", 1, "old", "Status", "D")
        Section(site, 3, "Winter", "bHideOnWebSite", 1)
        Section(site, 4, "Gone", "Status", "D")
        Dim id As Integer = 0
        ' Property types 4 to 8 are seeded 1, 2, 3, 4 and 1 times, matching the last five counts
        ' expected below.
        For Each type As Integer In {4, 5, 5, 6, 6, 6, 7, 7, 7, 7, 8}
            id += 1
            site.Seed("ProductProperties", "nPropertyID", id, "sProductRef", "HAT-01", "nType", type, "sStatus", "N")
        Next
        Using form As SellerDeckStatCounter = Open(Of SellerDeckStatCounter)()
            Assert.True(form.btnProcess.Enabled)
            Dim work As New DoWorkEventArgs(Nothing)
            ' DoWork and the completion handler are called directly on the test thread, so the
            ' labels hold the counts as soon as the second call returns. No worker thread runs.
            form.BgWorker_DoWork(form.BackgroundWorker1, work)
            form.My_BgWorker_RunWorkerCompleted(form.BackgroundWorker1, New RunWorkerCompletedEventArgs(work.Result, Nothing, False))
            Assert.Equal({"7", "1", "1", "1", "1", "4", "1", "1", "1", "2", "3", "4", "1"},
                         {form.lblProductCount, form.lblDuplicateCount, form.lblHiddenProductCount, form.lblDeletedProductCount,
                          form.lblProductFragmentCount, form.lblSectionCount, form.lblHiddenSectionCount, form.lblDeletedSectionCount,
                          form.lblProductPriceEntries, form.lblComponentCount, form.lblAttributeCount, form.lblChoiceCount,
                          form.lblPermutationCount}.Select(Function(l) l.Text))
            ' The help window is not a message box, so Answering records its type name.
            Assert.Equal({"ReportingHelp"}, Answering(Sub() form.FAQToolStripMenuItem1.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheCountStopsItsProgressAndLeavesTheProgramRunning()
        Shop()
        Using form As SellerDeckStatCounter = Open(Of SellerDeckStatCounter)()
            Dim reports As New List(Of Integer)
            AddHandler form.BackgroundWorker1.ProgressChanged, Sub(s, e) reports.Add(e.ProgressPercentage)
            ' Cancellation is requested before the routine is called directly on the test thread.
            form.BackgroundWorker1.CancelAsync()
            ' Before the mend, End here closed the whole program (and this test host with it).
            Assert.Equal(5, CustomisedManager.ActinicStatisticReporter(form).ProductCount)
            ' With cancellation pending, the routine still returns a result counting Shop's five
            ' products and reports no progress.
            Assert.Empty(reports)
        End Using
    End Sub
#End Region

#Region "TestForm, Example"
    <Fact>
    Public Sub TestFormListsVersionsAndSitesByNameAndItsWorkerRunsTestProduct()
        Dim site As TestSite = Shop()
        Product(site, "JOKE", 1, "Red HAHA hat")
        Using form As TestForm = Open(Of TestForm)()
            ' The click lists the installed versions. Choosing "2014" fills the sites box, whose
            ' items show the site's name "Shop".
            Run(form, "btnProcess_Click_1", form.btnProcess, EventArgs.Empty)
            Assert.Contains("2014", form.cbversions.Items.Cast(Of String))
            form.cbversions.SelectedItem = "2014"
            Assert.Contains("Shop", form.cbSites.Items.Cast(Of Object).Select(Function(s) form.cbSites.GetItemText(s)))

            ' The worker's routine runs directly here. On this site it changes JOKE's description
            ' from "Red HAHA hat" to "Red  hat", keeping both spaces, and sets the label to
            ' Completed.
            form.BgWorker_DoWork(form.BackgroundWorker1, New DoWorkEventArgs(Nothing))
            Assert.Equal("Completed", form.lblResults.Text)
            Assert.Equal("Red  hat", Value(site, "SELECT [Short description] FROM Product WHERE [Product Reference] = 'JOKE'"))
        End Using
    End Sub

    <Fact>
    Public Sub ExampleButtonSetsTheLabel()
        Using form As New Example
            ' Example needs no site and no Load; the click alone sets the label.
            Run(form, "Button1_Click", form.Button1, EventArgs.Empty)
            Assert.Equal("You have clicked me!", form.Label1.Text)
        End Using
    End Sub
#End Region

End Class
