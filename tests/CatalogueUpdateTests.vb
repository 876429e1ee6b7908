Imports System.ComponentModel
Imports System.Data.Odbc
Imports System.Reflection
Imports System.Windows.Forms

' Catalogue tools, each job through its form and the routine Process runs, against a made site.
Public Class CatalogueUpdateTests

#Region "Helpers"
    ''' <summary>
    ''' Unlike the search tests' helper, this one takes a parent, so nested sections can be made.
    ''' </summary>
    Private Shared Sub Section(ByVal site As TestSite, ByVal id As Integer, ByVal parent As Integer, ByVal text As String, ByVal ParamArray more() As Object)
        site.Seed("[Catalog Section]", {"nSectionID", id, "nParentSectionID", parent, "Section text", text, "Status", "N"}.Concat(more).ToArray())
    End Sub

    Private Shared Sub Product(ByVal site As TestSite, ByVal ref As String, ByVal sectionID As Integer, ByVal ParamArray more() As Object)
        ' The description defaults to the reference. A reference containing "!", such as "1!PEN1",
        ' is seeded as type 1; all others are type 0.
        site.Seed("Product", {"Product Reference", ref, "nParentSectionID", sectionID, "Status", "N", "Short description", ref,
                               "nProductType", If(ref.Contains("!"), 1, 0)}.Concat(more).ToArray())
    End Sub

    Private Shared Sub Udv(ByVal site As TestSite, ByVal id As Integer, ByVal variableID As Integer, ByVal contentID As String, ByVal value As String)
        ' Every row made here has content level 2.
        site.Seed("UserDefinedProperties", "nID", id, "nVariableID", variableID, "sContentID", contentID, "sValue", value, "nContentLevel", 2)
    End Sub

    Private Shared Sub Prop(ByVal site As TestSite, ByVal id As Integer, ByVal ref As String, ByVal type As Integer, ByVal sequence As Integer,
                            Optional ByVal parent As Integer = 0, Optional ByVal string1 As String = "")
        ' parent and string1 default to 0 and "", so a property given only the first four values
        ' has no parent.
        site.Seed("ProductProperties", "nPropertyID", id, "sProductRef", ref, "nType", type, "nSequence", sequence,
             "nParentPropertyID", parent, "sString1", string1, "sStatus", "N")
    End Sub

    Private Shared Function Value(ByVal site As TestSite, ByVal sql As String) As String
        Return Convert.ToString(site.Scalar(sql))
    End Function

    ''' <summary>
    ''' A form of the given kind on the site, as File &gt; Choose Site leaves it; the folder is the
    ''' test's own, as other test classes may change the shared settings meanwhile.
    ''' </summary>
    Private Shared Function Open(Of T As {ActinicForm, New})(ByVal site As TestSite) As T
        ' The form is never shown, so Load does not run; the manager is set directly from the
        ' test's own folder.
        Dim form As New T
        form.myDatabaseManager = New DatabaseManager(site.Folder & "\ActinicCatalog.mdb")
        Return form
    End Function

    ''' <summary>
    ''' Raises the form's worker DoWork as Process's RunWorkerAsync does, on a thread of its own, and
    ''' gives the progress reports. A routine that throws stops in the override's message box, so a
    ''' run that does not end counts as a failure.
    ''' </summary>
    Private Shared Function RunWorker(ByVal form As ActinicForm) As List(Of Integer)
        Dim reports As New List(Of Integer)
        ' A handler added here gathers the progress reports. The list is returned only after the
        ' thread ends.
        AddHandler form.BackgroundWorker1.ProgressChanged, Sub(s, e) reports.Add(e.ProgressPercentage)
        ' OnDoWork is the protected method that raises DoWork with every attached handler, as the
        ' worker does after RunWorkerAsync.
        Dim onDoWork As MethodInfo = GetType(BackgroundWorker).GetMethod("OnDoWork", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim t As New Threading.Thread(Sub() onDoWork.Invoke(form.BackgroundWorker1, {New DoWorkEventArgs(Nothing)}))
        t.IsBackground = True
        t.Start()
        ' The wait is two minutes (120000 ms). If Join returns False, the test fails instead of
        ' hanging the run.
        Assert.True(t.Join(120000), "the worker did not end (an error message box?)")
        Return reports
    End Function
#End Region

#Region "LayoutSelectorForm"
    <Fact>
    Public Sub LayoutSelectorResetsProductLayoutsAndCopiesDescriptionsToDuplicates()
        Dim site As New TestSite
        Section(site, 2, 0, "Pens")
        Product(site, "PEN1", 2)
        Product(site, "1!PEN1", 2)
        Product(site, "INK1", 2)
        Product(site, "1!INK1", 2)
        Product(site, "FRAG", 2, "nProductType", 2)
        ' Rows 1 to 3 are layouts: PEN1's and FRAG's under one variable, and section 2's under
        ' another. Rows 4 to 6 are the descriptions of PEN1, INK1 (empty) and duplicate 1!INK1.
        Udv(site, 1, 65566, "PEN1", "layout")
        Udv(site, 2, 65566, "FRAG", "layout")
        Udv(site, 3, 65554, "2", "section layout")
        Udv(site, 4, 66044, "PEN1", "Pen text")
        Udv(site, 5, 66044, "INK1", "")
        Udv(site, 6, 66044, "1!INK1", "kept")
        Dim form = Open(Of LayoutSelectorForm)(site)
        form.cbProductLayouts.Checked = True
        form.cbResetDuplicates.Checked = True
        ' Only the product-layout and duplicate options are on; section layouts are left.
        RunWorker(form)
        Assert.Equal("Success", form.lblResults.Text)
        ' Fragments (type 2) keep their layout; the unchecked section option changes nothing.
        Assert.Equal("FRAG,2", Value(site, "SELECT group_concat(sContentID) FROM UserDefinedProperties WHERE nVariableID IN (65566, 65554)"))
        ' 1!PEN1 had no description row; it now has PEN1's text at content level 2.
        Assert.Equal("Pen text|2", Value(site, "SELECT sValue || '|' || nContentLevel FROM UserDefinedProperties WHERE nVariableID = 66044 AND sContentID = '1!PEN1'"))
        ' An original with an empty description leaves its duplicates as they were.
        Assert.Equal("kept", Value(site, "SELECT sValue FROM UserDefinedProperties WHERE sContentID = '1!INK1'"))
    End Sub

    <Fact>
    Public Sub LayoutSelectorResetsOnlySectionLayoutsWhenOnlyThatBoxIsChecked()
        Dim site As New TestSite
        Section(site, 2, 0, "Pens")
        Section(site, 3, 2, "Nibs")
        Product(site, "PEN1", 2)
        Udv(site, 1, 65566, "PEN1", "layout")
        Udv(site, 2, 65554, "2", "section layout")
        Udv(site, 3, 65554, "3", "section layout")
        Dim form = Open(Of LayoutSelectorForm)(site)
        form.cbSectionLayouts.Checked = True
        RunWorker(form)
        ' Both section layouts are removed, the nested section 3 as well as 2, while PEN1's
        ' product layout stays.
        Assert.Equal("PEN1", Value(site, "SELECT group_concat(sContentID) FROM UserDefinedProperties"))
    End Sub
#End Region

#Region "JalneVexWorker"
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub JalneVexTakesDescriptionAndRelatedProductsFromTheMoreInfoDuplicate(ByVal toner As Boolean)
        Dim site As New TestSite
        Udv(site, 1, 1, "site", "")
        Section(site, 100, 0, "Printers")
        Section(site, 101, 100, "Ink A")
        Section(site, 3304, 0, "More info")
        Section(site, 3305, 3304, "More INK1")
        Section(site, 3306, 3304, "More HID1")
        Product(site, "INK1", 101)
        Product(site, "HID1", 101, "bSuppressHtml", 1)
        ' 1!INK1 sits in a section under 3304, and it is the duplicate INK1 takes its description
        ' from.
        Product(site, "1!INK1", 3305, "Full description", "<p>Ink</p><table>")
        Product(site, "1!HID1", 3306)
        Product(site, "REL1", 3305, "Product sequence", 1)
        Product(site, "2!REL2", 3305, "Product sequence", 2)
        Dim form = Open(Of JalneVexWorker)(site)
        form.tbSectionID.Text = "100"
        ' Both settings of rbSectionToner must give the same result here.
        form.rbSectionToner.Checked = toner
        RunWorker(form)
        Assert.Equal("Success - we have updated the sections within 1 sections", form.lblResults.Text)
        ' Only INK1 gets a description: its duplicate's HTML, with the table tag given
        ' id="printerstable". HID1, which is hidden, gets none.
        Assert.Equal("INK1:<p>Ink</p><table id=""printerstable"">", Value(site, "SELECT group_concat(sContentID || ':' || sValue) FROM UserDefinedProperties WHERE nVariableID = 66044"))
        ' Related products are the duplicate's section siblings, named by the part after "!".
        Assert.Equal("INK1>REL1#0,INK1>REL2#1", Value(site, "SELECT group_concat(sProductRef || '>' || sRelatedProductRef || '#' || nOrder) FROM (SELECT * FROM RelatedProducts ORDER BY nOrder)"))
    End Sub

    <Fact>
    Public Sub JalneVexProcessAsksForAWholeSectionNumber()
        Dim site As New TestSite
        Dim form = Open(Of JalneVexWorker)(site)
        form.tbSectionID.Text = "ten"
        ' btnProcess_Click is private and declared on JalneVexWorker itself, so GetMethod finds it
        ' without walking base types.
        GetType(JalneVexWorker).GetMethod("btnProcess_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form.btnProcess, EventArgs.Empty})
        Assert.Equal("Please enter the number of the root section", form.lblResults.Text)
        ' "ten" is not a whole number, so the click only sets the message and the worker never
        ' starts.
        Assert.False(form.BackgroundWorker1.IsBusy)
    End Sub
#End Region

#Region "SSPMover, SSPMetaDataCopier, SingleProductPageSetter, SellerDeckTraddeOrderingTool, LanbeMex"
    <Fact>
    Public Sub SPPMoverMovesProductsUpAndHidesTheirSection()
        Dim site As New TestSite
        Section(site, 1, 0, "Top")
        ' The products moved out of section 2 take over its sequence 7 and its meta texts.
        Section(site, 2, 1, "Pens", "Catalogue section sequence", 7, "sMetaDescription", "Pens meta", "sMetaKeywords", "pens",
                "sPageTitle", "Pens title", "sPageName", "pens.html")
        Product(site, "PEN1", 2, "bGeneratePopupPage", 1)
        Product(site, "1!PEN1", 2)
        Product(site, "FRAG", 2, "nProductType", 2)
        Product(site, "TOP1", 1)
        Dim form = Open(Of SSPMover)(site)
        RunWorker(form)
        Assert.Equal("There have been 2 products moved.", form.lblMyresults.Text)
        ' PEN1 and 1!PEN1 move up to section 1 with sequence 7; the fragment FRAG stays in section
        ' 2, and TOP1 is untouched. Only PEN1, which had a pop-up page, gets the single-page flag
        ' 1 and display-by-link 2.
        Assert.Equal("1!PEN1:1:7:0:0,FRAG:2:0:0:0,PEN1:1:7:1:2,TOP1:1:0:0:0", Value(site, "SELECT group_concat(r) FROM (SELECT [Product Reference] || ':' || nParentSectionID || ':' || [Product sequence] || ':' || ifnull(bGenerateSingleProductPage, 0) || ':' || ifnull(nDisplayByLink, 0) AS r FROM Product ORDER BY 1)"))
        ' PEN1's single-page fields take section 2's meta description, keywords, title and page
        ' name.
        Assert.Equal("Pens meta|pens|Pens title|pens.html", Value(site, "SELECT sSPPMetaDescription || '|' || sSPPMetaKeyWords || '|' || sSingleProductPageTitle || '|' || sSingleProductPageName FROM Product WHERE [Product Reference] = 'PEN1'"))
        ' The emptied section is marked deleted, and its page name gets the prefix "x_".
        Assert.Equal("D|x_pens.html", Value(site, "SELECT Status || '|' || sPageName FROM [Catalog Section] WHERE nSectionID = 2"))
    End Sub

    <Fact>
    Public Sub SPPMetaDataCopierWritesProductAndGrandparentTextIntoTheParentSection()
        Dim site As New TestSite
        Section(site, 1, 0, "Top", "sMetaDescription", "Top meta", "sMetaKeywords", "top")
        Section(site, 2, 1, "Pens", "sMetaDescription", "Pens meta", "sMetaKeywords", "pens")
        Product(site, "PEN1", 2, "Short description", "Red Pen")
        Product(site, "TOP1", 1)
        Dim form = Open(Of SSPMetaDataCopier)(site)
        RunWorker(form)
        Assert.Equal("There have been 1 sections updated. There were 0 sections not updated", form.lblResults.Text)
        ' Section 1 has no grandparent and keeps its text. Section 2's description becomes its
        ' product's "Red Pen", then ".", then the grandparent's "Top meta", and its keywords are
        ' replaced by the grandparent's "top".
        Assert.Equal("Top meta|top,Red Pen.Top meta|top", Value(site, "SELECT group_concat(sMetaDescription || '|' || sMetaKeywords) FROM (SELECT * FROM [Catalog Section] ORDER BY nSectionID)"))
    End Sub

    <Fact>
    Public Sub SingleProductPageSetterGivesBaseProductsAPageNamedAfterThem()
        Dim site As New TestSite
        ' Both products sit under section 0, and only the base product has a pop-up page.
        Product(site, "AB/12", 0, "Short description", "Red Pen & Ink", "bGeneratePopupPage", 1)
        Product(site, "1!AB/12", 0)
        Dim form = Open(Of SingleProductPageSetter)(site)
        RunWorker(form)
        Assert.Equal("There were 2 products updated", form.lblResults.Text)
        ' The page name joins description and reference with "-", and spaces, "&" and "/" each
        ' become "-": "Red Pen & Ink" and "AB/12" give Red-Pen---Ink-AB-12.html. The duplicate is
        ' counted among the 2 updated but gets no page.
        Assert.Equal("1!AB/12:0::0,AB/12:1:Red-Pen---Ink-AB-12.html:2", Value(site, "SELECT group_concat(r) FROM (SELECT [Product Reference] || ':' || ifnull(bGenerateSingleProductPage, 0) || ':' || ifnull(sSingleProductPageName, '') || ':' || ifnull(nDisplayByLink, 0) AS r FROM Product ORDER BY 1)"))
    End Sub

    ''' <summary>
    ''' The override is joined to DoWork by the base form's Handles alone: each click runs the routine
    ''' once, so its last progress report (100) comes once.
    ''' </summary>
    <Fact>
    Public Sub ProcessRunsTheRoutineOncePerClick()
        Dim site As New TestSite
        Section(site, 1, 0, "Top")
        Section(site, 2, 1, "Pens")
        Product(site, "PEN1", 2)
        ' CType gives the array literal the element type ActinicForm, which both forms share.
        For Each form As ActinicForm In {CType(Open(Of SSPMetaDataCopier)(site), ActinicForm), Open(Of SingleProductPageSetter)(site)}
            ' A second DoWork handler would run the routine twice and give two reports of 100.
            Assert.Equal(1, RunWorker(form).Where(Function(p) p = 100).Count())
        Next
    End Sub

    <Fact>
    Public Sub TraddeOrderingRenumbersPermutationsInChoiceOrder()
        Dim site As New TestSite
        Product(site, "INK1", 0)
        ' Attribute 10 lists choice 12 (sequence 1) before choice 11 (sequence 2). Permutations 20
        ' and 21 name their attribute:choice pairs in sString1.
        Prop(site, 10, "INK1", 6, 0)
        Prop(site, 11, "INK1", 7, 2, 10)
        Prop(site, 12, "INK1", 7, 1, 10)
        Prop(site, 20, "INK1", 8, 5, 0, "10:11")
        Prop(site, 21, "INK1", 8, 6, 0, "10:12")
        Dim form = Open(Of SellerDeckTraddeOrderingTool)(site)
        RunWorker(form)
        Assert.Equal("There were 2 permuations' orders updated", form.ssMainForm.Items("tsStatus").Text)
        ' Permutation 21 (choice 12) now comes first at 0 and 20 follows at 1, in the choices'
        ' order rather than the old 5 and 6.
        Assert.Equal("20:1,21:0", Value(site, "SELECT group_concat(nPropertyID || ':' || nSequence) FROM (SELECT * FROM ProductProperties WHERE nType = 8 ORDER BY 1)"))
    End Sub

    <Fact>
    Public Sub TraddeOrderingLeavesPermutationsOfAProductWithoutChoices()
        Dim site As New TestSite
        Product(site, "INK1", 0)
        Prop(site, 20, "INK1", 8, 5, 0, "10:11")
        Dim form = Open(Of SellerDeckTraddeOrderingTool)(site)
        ' The routine is called directly and returns the status text. With no choices to order by,
        ' sequence 5 stays.
        Assert.Equal("There were 0 permuations' orders updated", CustomisedManager.ReOrderPermutationsToChoiceOrder(form))
        Assert.Equal("5", Value(site, "SELECT nSequence FROM ProductProperties"))
    End Sub

    ''' <summary>Code writes nType from the enum; the DAL and Type read the catalogue's codes 4 to 8.</summary>
    <Fact>
    Public Sub PropertyTypesAreTheCatalogueCodes()
        For Each type As ProductPropertyType In {ProductPropertyType.ProductPricing, ProductPropertyType.Component,
                                                  ProductPropertyType.Attribute, ProductPropertyType.Choice, ProductPropertyType.Permutation}
            ' Setting nType from each enum value must give the same value back from Type.
            Assert.Equal(type, New ProductProperty With {.nType = type}.Type)
        Next
        ' The two ends of the range are pinned to the catalogue's codes 4 and 8.
        Assert.Equal({4, 8}, {CInt(ProductPropertyType.ProductPricing), CInt(ProductPropertyType.Permutation)})
    End Sub

    <Fact>
    Public Sub LanbeMexAddsOnePricingRowPerOriginalProductOnce()
        Dim site As New TestSite
        Product(site, "P1", 0, "Price", 150)
        Product(site, "P2", 0, "Price", 250)
        ' 1!P1 is a duplicate, so only P1 and P2 are originals.
        Product(site, "1!P1", 0, "Price", 150)
        Dim form = Open(Of LanbeMex)(site)
        ' OnClick raises btnProcess's Click as a user click does, so the form's own handler runs
        ' the routine.
        Dim click As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        click.Invoke(form.btnProcess, {EventArgs.Empty})
        Assert.Equal("There were 2 prices 'disabled' for products", form.lblResults.Text)
        ' Run again, it finds the rows it wrote and updates them.
        Assert.Equal("There were 2 prices 'disabled' for products", CustomisedManager.MelreLiaPriceDisabler(form))
        ' Each original ends with exactly one pricing row (type 4) holding 1, its own price and
        ' flag 1. The duplicate gets none, and the second run added no rows.
        Assert.Equal("P1:4:1:150:1,P2:4:1:250:1", Value(site, "SELECT group_concat(r) FROM (SELECT sProductRef || ':' || nType || ':' || nValue1 || ':' || nValue2 || ':' || bFlag3 AS r FROM ProductProperties ORDER BY 1)"))
    End Sub

    <Fact>
    Public Sub ToolsTakeTheSavedSiteAtStart()
        Dim site As New TestSite
        Dim form As New SSPMover
        ' OnLoad raises Load without showing the form. With the site the new TestSite saved, the
        ' form makes its own database manager.
        GetType(Form).GetMethod("OnLoad", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {EventArgs.Empty})
        Assert.True(form.myDatabaseManager.CheckDatabaseConnection())
        Assert.True(form.btnProcess.Enabled)
    End Sub
#End Region

End Class
