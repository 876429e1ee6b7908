' Runs one-off bulk maintenance jobs and reports against the shop database whose connection string
' each tool form exposes through myDatabaseManager.ConnString. Most public functions take their
' form ByRef, read its inputs and load full product, section, property or order lists through the
' manager classes. They then change or tally the items in memory, save them, and return a summary
' string or a result list. Long loops run on the form's BackgroundWorker: each pass checks
' CancellationPending to stop early and otherwise calls ReportProgress with a percentage built
' from a loop counter over the list count. Private helpers walk the section tree, find a product's
' duplicate under a fixed top section, and build names, prices and pricing properties for the
' public jobs.
Imports peldeTro.Actinic
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports peldeTro.garvidex.Actinic.BOL
Imports peldeTro.garvidex.Actinic.BLL


Namespace garvidex.Actinic.BLL
''' <summary>
''' Every member is Shared; the class holds no instance state, and the only shared values are the
''' two constants below.
''' </summary>
Public Class CustomisedManager

 ''' <summary>
 ''' Variable ID of the product description field, written by JalneVexProcess and copied to
 ''' duplicates by ResetProductDuplicates.
 ''' </summary>
 Private Const CProdDescriptionUDV As Integer = 66044
 ''' <summary>
 ''' The top-level section that GetMoreInfoProductDuplicate requires a duplicate's section chain to
 ''' end at.
 ''' </summary>
 Private Const CMoreInfoSectionID As Integer = 3304

 ''' <summary>
 ''' The image kinds stored on ImageFile.FileType; nothing else in this class reads them.
 ''' </summary>
 Public Enum ImageType
  Product = 0
  Section = 1
  Fragment = 2
  Brochure = 3
 End Enum
 ''' <summary>
 ''' Selects which branch JalneVexProcess runs.
 ''' </summary>
 Public Enum SectionType
  ''' <summary>
  ''' the section ID of the Ink cartridge
  ''' </summary>
  InkCartridge = 0
  ''' <summary>
  ''' the section ID of the Toner
  ''' </summary>
  Toner = 1
 End Enum

#Region "Layout Reset"

 Public Shared Function ResetLayouts(ByRef myForm As LayoutSelectorForm) As String

  'Check which options have been selected

  Dim ResultString As String = String.Empty

  Dim constr As String = myForm.myDatabaseManager.ConnString


  ' The three resets run in this order and share the form's worker. Once cancellation is pending,
  ' each later reset still handles its first item before its own check sees the flag and returns.
  ' The Integer variable IDs convert to the String parameter.
  If myForm.cbProductLayouts.Checked = True Then ResetProductLayouts(myForm, 65566)
  If myForm.cbSectionLayouts.Checked = True Then ResetSectionLayouts(myForm, 65554)
  If myForm.cbResetDuplicates.Checked = True Then ResetProductDuplicates(myForm, CProdDescriptionUDV)

  ' Success is returned whether or not a reset was cancelled part way.
  ResultString = "Success"

  Return ResultString

 End Function

 ''' <summary>
 ''' Deletes the layout stored under nVariableID for every product whose nProductType is below 2,
 ''' across the full product list; the ID is handed on unchanged as text.
 ''' </summary>
 Public Shared Sub ResetProductLayouts(ByRef myForm As LayoutSelectorForm, ByVal nVariableID As String)
  Dim myProductList As ProductList = ProductManager.GetList(myForm.myDatabaseManager.ConnString)
  Dim i As Integer = 0
  For Each myProduct As Product In myProductList
   If myProduct.nProductType < 2 Then
    UserDefinedPropertyManager.DeleteLayout(myForm.myDatabaseManager.ConnString, nVariableID, myProduct.ProductReference)
   End If
   ' The check follows the delete, so the item in hand is always processed before a cancel takes
   ' effect.
   If myForm.BackgroundWorker1.CancellationPending = True Then
    myForm.BackgroundWorker1.CancelAsync()
    Exit Sub
   Else
    ' VB's / divides as floating point and the result is rounded to Integer on the call, so with 4
    ' products the reports run 0, 25, 50, 75; 100 is never sent from here.
    myForm.BackgroundWorker1.ReportProgress(i / myProductList.Count * 100)
    i += 1
   End If
  Next

 End Sub

 ''' <summary>
 ''' Follows the same pattern as ResetProductLayouts, but covers every section with no type filter
 ''' and is keyed by SectionID.
 ''' </summary>
 Public Shared Sub ResetSectionLayouts(ByRef myForm As LayoutSelectorForm, ByVal nVariableID As String)
  Dim mySectionList As SectionList = SectionManager.GetList(myForm.myDatabaseManager.ConnString)
  Dim i As Integer = 0
  For Each mySection As Section In mySectionList
   UserDefinedPropertyManager.DeleteLayout(myForm.myDatabaseManager.ConnString, nVariableID, mySection.SectionID)
   If myForm.BackgroundWorker1.CancellationPending = True Then
    myForm.BackgroundWorker1.CancelAsync()
    Exit Sub
   Else
    myForm.BackgroundWorker1.ReportProgress(i / mySectionList.Count * 100)
    i += 1
   End If
  Next

 End Sub

 ''' <summary>
 ''' Copies one variable's value from each original product with nProductType below 2 to all of that
 ''' product's duplicates, so duplicates carry the same text as their original.
 ''' </summary>
 Public Shared Sub ResetProductDuplicates(ByRef myForm As LayoutSelectorForm, ByVal nVariableID As String)
  Dim myProductList As ProductList = ProductManager.GetProductOriginalList(myForm.myDatabaseManager.ConnString)
  Dim myDuplicateProductList As ProductList
  Dim i As Integer = 0
  For Each myProduct As Product In myProductList
   If myProduct.nProductType < 2 Then
    ' sValue is read straight off the returned item, so GetItemByProductRefnVariableID must hand
    ' back an object even when the product has no entry; an empty value skips the copy.
    Dim strValue = UserDefinedPropertyManager.GetItemByProductRefnVariableID(myForm.myDatabaseManager.ConnString, nVariableID, myProduct.ProductReference).sValue

    If strValue <> "" Then
     myDuplicateProductList = ProductManager.GetDuplicateProductListByProdRef(myForm.myDatabaseManager.ConnString, myProduct.ProductReference)

     For Each myDuplicateMyProduct As Product In myDuplicateProductList
      ' The value 2 is passed through unchanged, as JalneVexProcess does when it writes the same
      ' variable.
      UserDefinedPropertyManager.CreateUpdateBynVariableID(strValue, 2, myDuplicateMyProduct.ProductReference, myForm.myDatabaseManager.ConnString, nVariableID)
     Next
    End If
   End If
   If myForm.BackgroundWorker1.CancellationPending = True Then
    myForm.BackgroundWorker1.CancelAsync()
    Exit Sub
   Else
    myForm.BackgroundWorker1.ReportProgress(i / myProductList.Count * 100)
    i += 1
   End If
  Next

 End Sub

#End Region


 ''' <summary>
 ''' Adds one new ProductPricing property per original product, with the product's current Price in
 ''' nValue2, nValue1 set to 1 and bFlag3 set. It counts the saves that return True, does no
 ''' progress reporting and never checks cancellation.
 ''' </summary>
 Public Shared Function MelreLiaPriceDisabler(ByRef myForm As LanbeMex) As String
  Dim ResultString As String = String.Empty

  Dim i As Integer = 0

  Dim myproductlist As ProductList = ProductManager.GetProductOriginalList(myForm.myDatabaseManager.ConnString)

  For Each myProduct As Product In myproductlist

   Dim myProdProp As New ProductProperty

   myProdProp.nType = ProductPropertyType.ProductPricing
   myProdProp.nValue1 = 1
   myProdProp.nValue2 = myProduct.Price
   myProdProp.nSequence = 0
   myProdProp.bFlag1 = 0
   myProdProp.bFlag2 = 0
   myProdProp.nSectionID = 0
   myProdProp.sStatus = "N"
   myProdProp.nParentPropertyID = 0
   myProdProp.nValue3 = 0
   myProdProp.bFlag3 = True
   myProdProp.bFlag4 = 0
   myProdProp.sReportDescription = ""
   myProdProp.bFlag5 = 0
   myProdProp.bFlag6 = 0
   myProdProp.bFlag7 = 0
   myProdProp.nValue4 = -1
   myProdProp.nContentCategory = -1
   myProdProp.sString1 = ""
   myProdProp.sString2 = ""
   myProdProp.sString3 = ""
   myProdProp.sString4 = ""
   myProdProp.bFlag8 = 0
   myProdProp.bFlag9 = 0
   myProdProp.bFlag10 = 0
   myProdProp.bFlag11 = 0
   myProdProp.sProductReference = myProduct.ProductReference


   ' A failed save is only left out of the count; the loop carries on.
   If ProductPropertyManager.Save(myForm.myDatabaseManager.ConnString, myProdProp, False) = True Then
    i = i + 1
   End If
  Next


  ResultString = "There were " & i & " prices 'disabled' for products"

  Return ResultString
 End Function


 ''' <summary>
 ''' For every product whose section has a parent, rewrites that section's meta description and
 ''' keywords from the product and the grandparent section.
 ''' </summary>
 Public Shared Function SPPMetaDataCopy(ByRef myForm As SSPMetaDataCopier) As String
  Dim ResultString As String = String.Empty
  Dim i As Integer = 0
  Dim j As Integer = 0
  Dim constr As String = myForm.myDatabaseManager.ConnString
  Dim nCount As Integer = 1
  Dim myParentSection As Section


  Dim myProductList As ProductList = ProductManager.GetList(constr)


  If myProductList.Count > 0 Then

   For Each aProduct As Product In myProductList
    ' The product's section is loaded fresh for each product, so several products in one section
    ' each rewrite and save it; the section ends with the last product's description.
    myParentSection = SectionManager.GetItem(constr, aProduct.nParentSectionID)
    If myParentSection.ParentSectionID <> 0 Then


     Dim mySection As Section = SectionManager.GetItem(constr, myParentSection.ParentSectionID)

     If Not IsNothing(mySection) Then


      ' Example: short description Red Boot and grandparent description Winter range give Red
      ' Boot.Winter range. The keywords are copied as they are.
      myParentSection.MetaDescription = aProduct.ShortDescription & "." & mySection.MetaDescription
      myParentSection.MetaKeywords = mySection.MetaKeywords
      myParentSection.HasChanged = True

      ' A Save result of -1 counts as not updated (j); any other value counts as updated (i).
      If SectionManager.Save(constr, myParentSection) <> -1 Then
       i = i + 1
      Else
       j = j + 1
      End If
     End If
    End If
    If myForm.BackgroundWorker1.CancellationPending = True Then
     myForm.BackgroundWorker1.CancelAsync()
     Exit For
    Else
     ' nCount starts at 1, so the last product reports 100.
     myForm.BackgroundWorker1.ReportProgress(nCount / myProductList.Count * 100)
     nCount += 1
    End If
   Next


  End If

  ResultString = "There have been " & i & " sections updated. There were " & j & " sections not updated"

  Return ResultString
 End Function

 ''' <summary>
 ''' Lifts each product out of its section into that section's parent, then retires the old section.
 ''' Products with nParentSectionID 0 or nProductType 2 are left alone, as are products whose
 ''' section is already at the top.
 ''' </summary>
 Public Shared Function SPPMover(ByRef myForm As SSPMover) As String
  Dim ResultString As String = String.Empty
  Dim i As Integer = 0
  Dim j As Integer = 0
  Dim constr As String = myForm.myDatabaseManager.ConnString

  Dim nCount As Integer = 1


  Dim myProductList As ProductList = ProductManager.GetList(constr)


  Dim mySectionList As SectionList = SectionManager.GetList(constr)

  Dim pagedSSPSectionList As SectionList
  Dim pagedSSPLinkedProductList As ProductList

  pagedSSPSectionList = New SectionList
  pagedSSPLinkedProductList = New ProductList

  If myProductList.Count > 0 Then

   For Each aProduct As Product In myProductList


    If aProduct.nParentSectionID <> 0 And aProduct.nProductType <> 2 Then
     Dim mySection As New Section
     ' Sections come from the list loaded before the loop, not from a query per product.
     mySection = mySectionList.GetSectionBySectionID(aProduct.nParentSectionID)
     If mySection.ParentSectionID <> 0 Then

      ' change the parent sectionID to the section above it and the sequence to the parent section


      aProduct.nParentSectionID = mySection.ParentSectionID
      ' The product takes the old section's Sequence, so it sits where the section sat in the
      ' parent.
      aProduct.ProductSequence = mySection.Sequence

      ' Type 1 products move but keep their page settings. Other types get a single product page
      ' titled and named after the old section.
      If aProduct.nProductType <> 1 Then
       aProduct.bGenerateSingleProductPage = True
       aProduct.nDisplayByProductName = 1
       aProduct.sSPPMetaDescription = mySection.MetaDescription
       aProduct.sSPPMetaKeyWords = mySection.MetaKeywords
       aProduct.sSingleProductPageTitle = mySection.PageTitle
       aProduct.sSingleProductPageName = mySection.PageName
       ' -1 is VB's True, so products with a popup page get nDisplayByLink 2.
       If aProduct.bGeneratePopupPage = -1 Then
        aProduct.nDisplayByLink = 2
       End If

      End If

      aProduct.HasChanged = True

      pagedSSPLinkedProductList.Add(aProduct)
      ' now we can hide and rename the old section

      If mySection.Status <> "D" Then
       ' The Status check keeps a section already marked D from gaining a second x_ prefix when
       ' another of its products arrives.
       mySection.PageName = "x_" & mySection.PageName
       mySection.Status = "D"
      End If


      mySection.HasChanged = True

      ' A section with several products is added once per product; i counts products, not
      ' sections.
      pagedSSPSectionList.Add(mySection)
      i = i + 1


     End If
    End If

    If myForm.BackgroundWorker1.CancellationPending = True Then
     myForm.BackgroundWorker1.CancelAsync()
     Exit For
    Else
     myForm.BackgroundWorker1.ReportProgress(nCount / myProductList.Count * 100)
     nCount += 1
    End If
   Next
  End If

  ' Both saves run after the loop, so a cancelled run still saves the products and sections
  ' gathered so far. Products are saved before sections.
  Try
   ProductManager.Save(constr, pagedSSPLinkedProductList)
   SectionManager.Save(constr, pagedSSPSectionList)
  Catch ex As Exception
   ' Any save failure surfaces as a new Exception whose message is Error: followed by the original
   ' message.
   Throw New Exception("Error: " & ex.Message)
  End Try

  ResultString = "There have been " & i & " products moved."

  Return ResultString
 End Function

#Region "Statistics"
 ''' <summary>
 ''' Fills an ActinicStatReport from counts that the product, section and property lists compute
 ''' themselves, and reports fixed milestones from 20 to 100 between the loads.
 ''' </summary>
 Public Shared Function ActinicStatisticReporter(ByRef myForm As SellerDeckStatCounter) As ActinicStatReport
  Dim ResultString As String = String.Empty
  Dim j As Integer = 0
  Dim i As Integer = 0
  Dim constr As String = myForm.myDatabaseManager.ConnString

  Dim myReport As New ActinicStatReport

  Dim nCount As Integer = 1

  Dim myProductList As ProductList = ProductManager.GetList(constr)
  UpdateProgressBar(myForm, 20)

  myReport.ProductCount = myProductList.NormalProductCount
  myReport.HiddenProductCount = myProductList.HiddenProductCount
  UpdateProgressBar(myForm, 30)

  myReport.DeletedProductCount = myProductList.DeletedProductCount
  myReport.DuplicateCount = myProductList.DuplicateProductCount
  UpdateProgressBar(myForm, 40)

  myReport.ProductFragmentCount = myProductList.ProductFragmentCount
  UpdateProgressBar(myForm, 50)

  Dim mySectionList As SectionList = SectionManager.GetList(constr)
  ' SectionCount is the raw list count, while the product figure uses NormalProductCount.
  myReport.SectionCount = mySectionList.Count
  myReport.DeletedSectionCount = mySectionList.DeletedsectionCount
  myReport.HiddenSectionCount = mySectionList.HiddensectionCount
  UpdateProgressBar(myForm, 60)

  ' only do this if the number of products is large?

  Dim myPropertyList As ProductPropertyList = ProductPropertyManager.GetList(constr)

  UpdateProgressBar(myForm, 70)
  ' Each count is one GetTypeCount pass over the single property list loaded above.
  myReport.ProductPriceEntries = myPropertyList.GetTypeCount(ProductPropertyType.ProductPricing)
  myReport.ComponentCount = myPropertyList.GetTypeCount(ProductPropertyType.Component)
  myReport.AttributeCount = myPropertyList.GetTypeCount(ProductPropertyType.Attribute)
  UpdateProgressBar(myForm, 80)
  myReport.ChoiceCount = myPropertyList.GetTypeCount(ProductPropertyType.Choice)
  myReport.PermutationCount = myPropertyList.GetTypeCount(ProductPropertyType.Permutation)
  UpdateProgressBar(myForm, 100)

  Return myReport

 End Function


 ''' <summary>
 ''' Progress step for jobs that report fixed percentages rather than a loop ratio.
 ''' </summary>
 Public Shared Sub UpdateProgressBar(ByVal myForm As ActinicForm, ByVal percentage As Integer)
  ' On cancel no more progress is reported; the report runs on to its end and the worker completes.
  If myForm.BackgroundWorker1.CancellationPending = True Then
   myForm.BackgroundWorker1.CancelAsync()
  Else
   myForm.BackgroundWorker1.ReportProgress(percentage)
  End If
 End Sub

#End Region
 ''' <summary>
 ''' For each product in every section below the section ID typed on the form, copies the full
 ''' description of the product's duplicate under CMoreInfoSectionID into the product's description
 ''' variable. It then links the product to the other products in that duplicate's section.
 ''' </summary>
 Public Shared Function JalneVexProcess(ByRef myForm As JalneVexWorker) As String
  Dim constr As String = myForm.myDatabaseManager.ConnString
  Dim ResultString As String = String.Empty
  Dim i As Integer = 0
  Dim rootSectionID As Integer = 0
  Dim sType As SectionType = SectionType.InkCartridge
  Dim iTotalCount As Integer
  ' CInt throws on text that is not a whole number, before any work starts.
  rootSectionID = CInt(myForm.tbSectionID.Text)

  ' InkCartridge is the default; a checked radio button overrides it, and the ink button is read
  ' last.
  If myForm.rbSectionToner.Checked = True Then sType = SectionType.Toner
  If myForm.rbSectionInkCartridge.Checked = True Then sType = SectionType.InkCartridge

  ' Only sections below the root at any depth are included, not the root itself; their count
  ' drives the progress ratio.
  Dim tmpSectionList As SectionList = getAllSubSubSections(constr, rootSectionID)
  iTotalCount = tmpSectionList.Count
  ' i starts at 1 here, so the final section reports 100.
  i = 1

  For Each aSection As Section In tmpSectionList

   Dim tmpProdList As ProductList = ProductManager.GetListBySectionID(aSection.SectionID, constr)
   For Each tmpProd As Product In tmpProdList

    If Not tmpProd.bSuppressHTML And tmpProd.nProductType < 2 And tmpProd.Status <> "D" Then

     ' now only perform if product is live, a base product and selected for upload to the web
     If sType = SectionType.InkCartridge Then


      ' next step is to find the duplicate product in the 'more information 'section'
      ' pass in the base product ref so we get the duplicate product
      Dim dProduct As Product = GetMoreInfoProductDuplicate(tmpProd.ProductReference, constr)

      ' A returned reference of -1 stands for no duplicate found, and the product is skipped.
      If dProduct.ProductReference <> "-1" Then

       ' we have found the more information product
       ' next step is to update the duplicate products' full description and set it as the base products description (consider reformat html
       Dim formattedFullDescription As String = FormatFullDescription(dProduct.FullDescription)

       ' Writes or overwrites the product's CProdDescriptionUDV value, passing 2 as
       ' ResetProductDuplicates does.
       UserDefinedPropertyManager.CreateUpdateBynVariableID(formattedFullDescription, 2, tmpProd.ProductReference, constr, CProdDescriptionUDV)

       ' finally we need to make that base product link to all of the products that were in the same section as the duplicate product

       Dim dupeProductsInDuplicatesSection As ProductList = ProductManager.GetListBySectionID(dProduct.nParentSectionID, constr)

       ' remove the duplicate product from this list
       Dim relatedProductList As New ProductList

       ' Every product in the duplicate's section except the duplicate itself becomes a related
       ' product of the base product.
       For Each tmpProduct As Product In dupeProductsInDuplicatesSection
        If tmpProduct.ProductReference <> dProduct.ProductReference Then
         ' add to the list
         relatedProductList.Add(tmpProduct)
        End If
       Next
       RelatedProductManager.InsertProducts(constr, tmpProd.ProductReference, relatedProductList)

      End If
     ElseIf sType = SectionType.Toner Then   ' now we need to find the toner version of the code ... this can reside in the more information section
      ' This branch runs the same three steps as the ink branch: duplicate lookup, description
      ' copy and related products.
      Dim tProduct As Product = GetMoreInfoProductDuplicate(tmpProd.ProductReference, constr)

      If tProduct.ProductReference <> "-1" Then
       Dim formattedFullDescription As String = FormatFullDescription(tProduct.FullDescription)

       UserDefinedPropertyManager.CreateUpdateBynVariableID(formattedFullDescription, 2, tmpProd.ProductReference, constr, CProdDescriptionUDV)

       Dim dupeProductsInDuplicatesSection As ProductList = ProductManager.GetListBySectionID(tProduct.nParentSectionID, constr)

       Dim relatedProductList As New ProductList

       For Each tmpProduct As Product In dupeProductsInDuplicatesSection
        If tmpProduct.ProductReference <> tProduct.ProductReference Then
         ' add to the list
         relatedProductList.Add(tmpProduct)
        End If
       Next
       RelatedProductManager.InsertProducts(constr, tmpProd.ProductReference, relatedProductList)

      End If

     End If

    End If
   Next

   If myForm.BackgroundWorker1.CancellationPending = True Then
    myForm.BackgroundWorker1.CancelAsync()
    Exit For
   Else
    ' Progress is measured per section, not per product.
    myForm.BackgroundWorker1.ReportProgress(i / iTotalCount * 100)
    i += 1
   End If

  Next

  ' The message reports the number of sections below the root, even when the run was cancelled
  ' early.
  ResultString = "Success - we have updated the sections within " & iTotalCount & " sections"

  Return ResultString
 End Function


 ''' <summary>
 ''' Keeps one value per product for each of four fixed variable IDs and deletes any extras.
 ''' </summary>
 Public Shared Function RemoveDuplicateUDV(ByRef myform As SellerDeckGoogleBaseTool) As String
  Dim constr As String = myform.myDatabaseManager.ConnString
  Dim ResultString As String = String.Empty
  Dim UDVList As New UserDefinedPropertyList
  Dim tmpUDVList As New UserDefinedPropertyList
  Dim i As Integer = 0
  Dim prodIN As String = String.Empty
  Dim myUDFVIDS() As Integer
  Dim myProductList As ProductList = ProductManager.GetList(constr)

  ' Every product is queried once for each of these IDs, so the job makes four lookups per
  ' product.
  myUDFVIDS = {66135, 66063, 66136, 66137}

  For Each aProduct As Product In myProductList
   For Each UDFID As Integer In myUDFVIDS
    UDVList = UserDefinedPropertyManager.GetListByProductRefnVariableID(constr, UDFID, aProduct.ProductReference)
    ' With three entries, indexes 1 and 2 are deleted and entry 0, the first in the order the
    ' manager returns, is kept. i counts only deletes that return True.
    If UDVList.Count > 1 Then

     ' loop through udf's and remove all but the 0th
     For j = 1 To UDVList.Count - 1
      If UserDefinedPropertyManager.Delete(constr, UDVList(j).nId) Then
       i += 1
      End If
     Next
    End If
   Next
  Next

  ResultString = "There have been " & i & " duplicate variables removed"

  Return ResultString
 End Function

#Region "Order Reports"

 ''' <summary>
 ''' Builds one CustomerOrder per email address for orders in the form's date range that contain one
 ''' of the references in lblProdRefSummary. It returns only the customers with no successful order
 ''' in that range, each with lifetime failed and successful counts.
 ''' </summary>
 Public Shared Function CyviTiaIncompleteOrder(ByRef myForm As CyviTiaForm) As CustomerOrderList
  Dim constr As String = myForm.myDatabaseManager.ConnString
  Dim myProdRefSummary As String = myForm.lblProdRefSummary.Text

  ' get the orders of every payment status: PopulateCyviTiaOrderFields tells the failed ones apart
  ' Lets try a dropdown to select the payment status for the report

  Dim myOrderList As OrderList = OrderManager.GetCompletedOrderListBetweenDatesByProdRef(constr, CDate(myForm.DateTimePicker1.Value.ToShortDateString), CDate(myForm.DateTimePicker2.Value.ToShortDateString), myProdRefSummary.Split(","c), "F", False)

  ' The orders above were fetched with both picker dates cut to midnight by the ToShortDateString
  ' round trip.
  Dim myCustomerOrders As New CustomerOrderList
  Dim myIncompleteOrderList As New CustomerOrderList
  ' A Nothing order list leaves both result lists empty.
  If Not IsNothing(myOrderList) Then
   Dim i As Integer = 0
   Dim aCustomerOrder As CustomerOrder
   For Each aOrder As Order In myOrderList
    aCustomerOrder = PopulateCyviTiaOrderFields(myForm, aOrder)
    ' see if customer order already is in the results
    ' THERE  could be a problem with the summary of the file name for the susb proceeses if we cancel.

    Dim customerOrderPredicate As New CustomerOrderList.CustomerOrderPredicateClass(aCustomerOrder.EmailAddress)

    ' Customers are matched by the email on the order's invoice contact. The first order for an
    ' address creates the entry; later orders only add their 1 or 0 success and failure counts.
    Dim foundResult As CustomerOrder = myCustomerOrders.Find(AddressOf customerOrderPredicate.PredicateFunction)

    If Not IsNothing(foundResult) Then
     ' update the failed and succeed values of the foundresult
     foundResult.SuccessOrders += aCustomerOrder.SuccessOrders
     foundResult.FailedOrders += aCustomerOrder.FailedOrders
    Else

     ' add this customer order to the list of customers
     myCustomerOrders.Add(aCustomerOrder)

    End If

    If myForm.BackgroundWorker1.CancellationPending = True Then
     myForm.BackgroundWorker1.CancelAsync()
     Exit For
    Else
     ' i starts at 0 and is raised after reporting, so this phase never reports 100.
     myForm.BackgroundWorker1.ReportProgress(i / myOrderList.Count * 100)
     i += 1
    End If

   Next

   i = 0
   ' get a list of customer details who have not sent in a successful order

   For Each aCustOrder As CustomerOrder In myCustomerOrders
    ' Customers with at least one successful order in the range are dropped; only those whose
    ' orders here all failed remain.
    If aCustOrder.SuccessOrders <= 0 Then
     myIncompleteOrderList.Add(aCustOrder)
    End If
   Next

   ' basically now we want to see if they have placed  orders or failed orders withing this period

   i = 0
   For Each aIncompleteOrder As CustomerOrder In myIncompleteOrderList

    ' we just want to know how many orders have failed like 5 failed orders and 0 complted in the time
    aIncompleteOrder.FailedOrderHistory = CyviTiaOrderCount(myForm, aIncompleteOrder.EmailAddress, True)

    ' Each customer costs two database counts: the call with True fills FailedOrderHistory and the
    ' call with False fills SuccessOrderHistory.
    aIncompleteOrder.SuccessOrderHistory = CyviTiaOrderCount(myForm, aIncompleteOrder.EmailAddress, False)

    If myForm.BackgroundWorker1.CancellationPending = True Then
     myForm.BackgroundWorker1.CancelAsync()
     Exit For
    Else
     myForm.BackgroundWorker1.ReportProgress(i / myIncompleteOrderList.Count * 100)
     i += 1
    End If
   Next

  End If

  Return myIncompleteOrderList
 End Function


 ''' <summary>
 ''' Hands the whole form and the email to the data layer; the flag defaults to True.
 ''' </summary>
 Public Shared Function CyviTiaOrderCount(ByRef myForm As CyviTiaForm, ByVal strEmail As String, Optional ByVal BlIncompleted As Boolean = True) As Integer
  CyviTiaOrderCount = DAL.OrderDB.OrderCountByEmail(myForm, strEmail, BlIncompleted)

 End Function
 ''' <summary>
 ''' 16 May 2009
 ''' </summary>
 Public Shared Function PopulateCyviTiaOrderFields(ByRef myForm As CyviTiaForm, ByVal aOrder As Order) As CustomerOrder

  ' populate original order
  aOrder.PopulateOrderInfo(myForm.myDatabaseManager.ConnString, True, False, False)

  ' Fills the order's details first, then copies its invoice contact and totals into a fresh
  ' CustomerOrder that counts as exactly one failed or one successful order.
  Dim myCustomerOrder As New CustomerOrder
  myCustomerOrder.DateOrdered = CDate(aOrder.DateOrdered)
  ' OrderTotalCost is held in hundredths: 12345 becomes 123.45 through FormatCurrency, and CDec
  ' then parses the currency text back under the current culture.
  myCustomerOrder.OrderValue = CDec(FormatCurrency(aOrder.OrderTotalCost / 100, 2))
  myCustomerOrder.ItemsOrdered = CStr(aOrder.nTotalItemsOrdered)
  myCustomerOrder.CustomerName = CStr(aOrder.InvoiceContact.Name)
  myCustomerOrder.EmailAddress = CStr(aOrder.InvoiceContact.EmailAddress)
  myCustomerOrder.TelNo = CStr(aOrder.InvoiceContact.PhoneNumber)
  myCustomerOrder.Address1 = CStr(aOrder.InvoiceContact.AddressLine1)
  myCustomerOrder.Address2 = CStr(aOrder.InvoiceContact.AddressLine2)
  myCustomerOrder.Address3 = CStr(aOrder.InvoiceContact.AddressLine3)
  myCustomerOrder.Address4 = CStr(aOrder.InvoiceContact.AddressLine4)
  myCustomerOrder.PostCode = CStr(aOrder.InvoiceContact.PostalCode)
  myCustomerOrder.CompanyName = CStr(aOrder.InvoiceContact.Company)
  myCustomerOrder.OrderNumber = CStr(aOrder.OrderNumber)

  ' lets test the failure rate
  If aOrder.nPaymentStatus <> PaymentStatusType.Success Then
   ' Any payment status other than Success counts as a failure.
   myCustomerOrder.FailedOrders = 1
   myCustomerOrder.SuccessOrders = 0
  Else
   myCustomerOrder.FailedOrders = 0
   myCustomerOrder.SuccessOrders = 1
  End If


  Return myCustomerOrder
 End Function

 ''' <summary>
 ''' Adds up QuantityOrdered for one product across every order line in the list, into windows of 7,
 ''' 14, 30 and epochDays days ending at endDate, and writes them to the report product. The
 ''' epochDays window becomes TotalSold.
 ''' </summary>
 Private Shared Sub GetCyviTiaProductOrdersByDays(ByRef aStockReportProduct As StockReportProduct, ByVal oList As OrderList, ByVal epochDays As Integer, ByVal endDate As Date)
  Dim Totalsold As Integer = 0
  Dim sevendayCount As Integer = 0
  Dim fourteenDayCount = 0
  Dim thirtyDayCount As Integer = 0
  Dim sixtyDayCount = 0
  Dim totalRevenue As Decimal = 0
  Dim myProductRef As String = aStockReportProduct.productReference
  Dim myOrderDate As Date

  For Each aOrder As Order In oList
   For Each aOrderProduct As OrderDetail In aOrder.OrderContents

    ' We need to add up the amount of shoes sold
    If aOrderProduct.ProductReference = myProductRef Then
     myOrderDate = CDate(aOrder.DateOrdered)
     ' We need to find the total times the option has been ordered an allocate to 7, 14, 30, 60 days.
     ' The only thing we need to take care of is that the option has been ordered successfully as for incompleted orders they will never be converted.

     ' are wr currently dates in the below seven days
     ' we need to ensure that the oprderdate is after the end date


     If myOrderDate < endDate And myOrderDate > endDate.AddDays(0 - 7) Then
      ' Each window is open at both ends. With endDate the 15th at 23:59:59, an order on the 9th
      ' at 10:00 is after the 8th at 23:59:59 and counts for seven days; an order stamped exactly
      ' at endDate falls in none.
      sevendayCount = sevendayCount + aOrderProduct.QuantityOrdered
     End If

     If myOrderDate < endDate And myOrderDate > endDate.AddDays(0 - 14) Then
      fourteenDayCount = fourteenDayCount + aOrderProduct.QuantityOrdered
     End If

     If myOrderDate < endDate And myOrderDate > endDate.AddDays(0 - 30) Then
      thirtyDayCount = thirtyDayCount + aOrderProduct.QuantityOrdered
     End If

     If myOrderDate < endDate And myOrderDate > endDate.AddDays(0 - epochDays) Then
      ' With the span from CyviTiaStockReporter, a from-date of the 15th and a span of 31 put the
      ' lower bound at the 14th at 23:59:59, so an order at midnight on the 15th still counts.
      sixtyDayCount = sixtyDayCount + aOrderProduct.QuantityOrdered
     End If
     totalRevenue += aOrderProduct.TotalCost
    End If
   Next

  Next

  aStockReportProduct.SevenDays = sevendayCount
  aStockReportProduct.FourteenDays = fourteenDayCount
  aStockReportProduct.ThirtyDays = thirtyDayCount
  aStockReportProduct.TotalSold = sixtyDayCount

 End Sub

 ''' <summary>
 ''' Builds a stock report for the references listed in lblProdRefSummary. It fetches the orders in
 ''' the picker range once, counts each product's sales in day windows, and adds stock on hand,
 ''' revenue and days until sell-out.
 ''' </summary>
 Public Shared Function CyviTiaStockReporter(ByRef myForm As CyviTiaForm) As StockReportProductList
  Dim constr As String = myForm.myDatabaseManager.ConnString

  ' We needinitialise the Query variables 27th March 2011

  ' First thing want the number of days since the 1st Jan 2011
  '
  Dim sixtyDayCount As Long = 0
  Dim nowDate As Date
  Dim dayCounterstartDate As Date = myForm.dtpStockReportFromDate.Value.ToShortDateString & " 00:00:00"
  ' The day count runs from the from-date through the to-date, both days included, so TotalSold
  ' counts every order fetched. Example: from 11/15 to 12/15 gives 31.
  sixtyDayCount = DateDiff(DateInterval.Day, CDate(myForm.dtpStockReportFromDate.Value.ToShortDateString & " 00:00:00"), myForm.dtpStockReportToDate.Value.Date) + 1
  ' The to-date is pushed to 23:59:59 so orders on that last day are fetched and counted.
  nowDate = CDate(myForm.dtpStockReportToDate.Value.ToShortDateString & " 23:59:59")
  Dim nCount As Integer = 0
  ' References are split on commas and trimmed as each is used below; an empty label gives one
  ' empty reference.
  Dim myProdRefs() As String = myForm.lblProdRefSummary.Text.Split(",")
  Dim myStockReportProdList As New StockReportProductList
  Dim myOrderList As OrderList = OrderManager.GetCompletedOrderListBetweenDatesByProdRef(constr, dayCounterstartDate, nowDate, myProdRefs, "N")

  For Each aord As Order In myOrderList
   ' Each order is filled once here, so the per-product pass below reuses the same orders for
   ' every reference.
   aord.PopulateOrderInfo(constr, False, False, True)
   If myForm.BackgroundWorker2.CancellationPending = True Then
    myForm.BackgroundWorker2.CancelAsync()
    Exit For
   Else
    myForm.BackgroundWorker2.ReportProgress(nCount / myOrderList.Count * 100)
    nCount += 1
   End If
  Next

  nCount = 0

  Dim aStockProduct As StockReportProduct
  Dim PercentageStock As Decimal
  Dim prodDays As List(Of Integer)
  Dim aProd As Product
  Dim productReference As String
  Dim stockOnHand As Integer
  Dim ProductRef As String
  Dim SellOutDays As Decimal

  For Each myProd As String In myProdRefs
   ProductRef = Trim(myProd)
   aStockProduct = New StockReportProduct
   prodDays = New List(Of Integer)
   aStockProduct.productReference = ProductRef
   ' sixtyDayCount holds the inclusive span from above, so TotalSold covers the whole range.
   GetCyviTiaProductOrdersByDays(aStockProduct, myOrderList, CInt(sixtyDayCount), nowDate)
   aProd = ProductManager.GetItem(constr, ProductRef)
   stockOnHand = aProd.nStockOnHand
   aStockProduct.StockOnHand = stockOnHand

   If aStockProduct.TotalSold <> 0 Then
    ' Price is in hundredths: 3 sold at 1999 gives 59.97. With nothing sold, TotalSalesRevenue is
    ' left unset.
    aStockProduct.TotalSalesRevenue = String.Format("{0:F2}", CDec(aStockProduct.TotalSold * aProd.Price / 100))
   End If
   SellOutDays = 0
   If stockOnHand > 0 Then


    ' work out the sales over the last 30 days
    Dim monthlySales As Decimal
    ' monthlySales holds sales per day: 60 sold in 30 days gives 2, and 50 in stock then gives 25
    ' sell-out days.
    monthlySales = CDec(aStockProduct.ThirtyDays / 30)
    If monthlySales > 0 Then
     SellOutDays = CDec(stockOnHand) / CDec(monthlySales)
    Else
     SellOutDays = 0
    End If
    ' Convert.ToInt32 rounds halves to even, so 12.5 days becomes 12. Without stock, or without
    ' sales in the last 30 days, SellOutDays stays as the new object had it.
    aStockProduct.SellOutDays = Convert.ToInt32(SellOutDays)

   Else
    SellOutDays = 0
   End If

   myStockReportProdList.Add(aStockProduct)
   If myForm.BackgroundWorker2.CancellationPending = True Then
    myForm.BackgroundWorker2.CancelAsync()
    Exit For
   Else
    ' nCount is raised before the report here, so the last reference reports 100.
    nCount += 1
    myForm.BackgroundWorker2.ReportProgress(nCount / myProdRefs.Length * 100)
   End If

  Next

  Return myStockReportProdList
 End Function

 ''' <summary>
 ''' Lists sold items between the two sales-report dates, one SalesReportItem per root order line,
 ''' with the size taken from its component line. With the filter box ticked, only orders holding a
 ''' reference from My.Settings.prodRefString are used; otherwise every completed order in the range
 ''' is used.
 ''' </summary>
 Public Shared Function CyviTiaSalesReport(ByRef myForm As CyviTiaForm) As SalesReportItemList
  Dim myItemList As New SalesReportItemList
  Dim myOrderList As OrderList
  Dim constr As String = myForm.myDatabaseManager.ConnString
  Dim sizefilterCheck As Boolean = False

  ' need to utilise the number of days from the stock report form

  ' First thing want the number of days since the 1st Jan 2011
  '
  Dim sixtyDayCount As Long = 0
  Dim nowDate As Date
  Dim dayCounterstartDate As Date = myForm.dtpSalesReportFrom.Value.ToShortDateString & " 00:00:00"
  sixtyDayCount = DateDiff(DateInterval.Day, CDate(myForm.dtpSalesReportFrom.Value.ToShortDateString & " 00:00:00"), Date.Today)
  ' The to-date is extended to 23:59:59 so that day's orders are included.
  nowDate = CDate(myForm.dtpSalesReportTo.Value.ToShortDateString & " 23:59:59")
  Dim nCount As Integer = 0
  Dim myProdRefs() As String = My.Settings.prodRefString.Split(",")


  If myForm.cbxSalesReportFilter.Checked = True Then sizefilterCheck = True

  myOrderList = New OrderList
  If sizefilterCheck = True Then

   myOrderList = OrderManager.GetCompletedOrderListBetweenDatesByProdRef(constr, dayCounterstartDate, nowDate, myProdRefs, "N")

  Else
   myOrderList = OrderManager.GetCompletedOrderListBetweenDates(constr, dayCounterstartDate, nowDate, "N")
  End If

  ' loop through the list and get every order between and include the dates

  For Each myOrder As Order In myOrderList

   myOrder.PopulateOrderInfo(constr, False, False, True)
   Dim nmasterid As Integer = 0
   Dim aSalesReportItem As SalesReportItem = Nothing
   For Each orderdet As OrderDetail In myOrder.OrderContents
    ' A line with nComponentParentID 0 opens a new item, and the item still open is handed to
    ' addNewSaleItem first. Each item is therefore added only after its component lines have been
    ' seen.
    If orderdet.nComponentParentID = 0 Then
     ' must be a root product

     ' check the previous salesreportItem
     If Not IsNothing(aSalesReportItem) Then
      myItemList.addNewSaleItem(aSalesReportItem)
     End If
     aSalesReportItem = New SalesReportItem
     nmasterid = orderdet.OrderDetailID
     aSalesReportItem.ProdRef = orderdet.ProductReference
     aSalesReportItem.ProductName = orderdet.sProductDescription
     ' Quantities of 1000 or more are left out of Qty, while Total still takes the line cost.
     If orderdet.QuantityOrdered < 1000 Then aSalesReportItem.Qty = orderdet.QuantityOrdered

     aSalesReportItem.Total = orderdet.TotalCost
    Else
     ' has to be a component
     If (orderdet.nComponentParentID = nmasterid) And (orderdet.ProductReference <> "") And orderdet.bIsComponent = True Then
      ' A component counts only when it points at the current root line's OrderDetailID, has a
      ' reference and is flagged as a component; it then replaces the item's reference. Example:
      ' root 501 SH1 followed by a component with parent 501, reference SH1-38 and text Please
      ' select size: 38 gives ProdRef SH1-38 and Size 38 with a leading space.
      aSalesReportItem.ProdRef = orderdet.ProductReference
      aSalesReportItem.Size = FormatSizeText(orderdet.sProductDescription)

     End If
    End If
   Next

   ' The last root item of the order is added here, since no later root line would flush it.
   If Not IsNothing(aSalesReportItem) Then
    myItemList.addNewSaleItem(aSalesReportItem)
   End If

   If myForm.BackgroundWorker3.CancellationPending = True Then
    myForm.BackgroundWorker3.CancelAsync()
    Exit For
   Else
    myForm.BackgroundWorker3.ReportProgress(nCount / myOrderList.Count * 100)
    nCount += 1
   End If
  Next

  Return myItemList


 End Function

 ''' <summary>
 ''' Works like CyviTiaIncompleteOrder but returns every customer, including those with successful
 ''' orders.
 ''' </summary>
 Public Shared Function OrderSalesReporter(ByRef myForm As CyviTiaForm) As CustomerOrderList
  Dim constr As String = myForm.myDatabaseManager.ConnString
  Dim result As String = String.Empty

  ' This is the same fetch as in CyviTiaIncompleteOrder without the product filter, with both
  ' dates cut to midnight.
  Dim myOrderList As OrderList = OrderManager.GetCompletedOrderListBetweenDates(constr, CDate(myForm.DateTimePicker1.Value.ToShortDateString), CDate(myForm.DateTimePicker2.Value.ToShortDateString), "F")

  Dim myCustomerOrders As New CustomerOrderList
  Dim myIncompleteOrderList As New CustomerOrderList
  If Not IsNothing(myOrderList) Then
   Dim i As Integer = 0
   Dim aCustomerOrder As CustomerOrder
   For Each aOrder As Order In myOrderList
    aCustomerOrder = PopulateCyviTiaOrderFields(myForm, aOrder)
    ' see if customer order already is in the results
    ' THERE  could be a problem with the summary of the file name for the susb proceeses if we cancel.

    Dim customerOrderPredicate As New CustomerOrderList.CustomerOrderPredicateClass(aCustomerOrder.EmailAddress)

    ' Customers merge by invoice email, summing the 1 or 0 counts from PopulateCyviTiaOrderFields.
    Dim foundResult As CustomerOrder = myCustomerOrders.Find(AddressOf customerOrderPredicate.PredicateFunction)

    If Not IsNothing(foundResult) Then
     ' update the failed and succeed values of the foundresult
     foundResult.SuccessOrders += aCustomerOrder.SuccessOrders
     foundResult.FailedOrders += aCustomerOrder.FailedOrders
    Else

     ' add this customer order to the list of customers
     myCustomerOrders.Add(aCustomerOrder)

    End If

    If myForm.BackgroundWorker1.CancellationPending = True Then
     myForm.BackgroundWorker1.CancelAsync()
     Exit For
    Else
     myForm.BackgroundWorker1.ReportProgress(i / myOrderList.Count * 100)
     i += 1
    End If

   Next

   ' We have just processed all of the orders and we have extracted
   i = 0

   ' get the extra history fields

   For Each aCustOrder As CustomerOrder In myCustomerOrders

    ' add extra info for the rest of the orders to find the history
    aCustOrder.FailedOrderHistory = CyviTiaOrderCount(myForm, aCustOrder.EmailAddress, True)

    ' Every merged customer gets both lifetime counts, at the cost of two queries each.
    aCustOrder.SuccessOrderHistory = CyviTiaOrderCount(myForm, aCustOrder.EmailAddress, False)

    If myForm.BackgroundWorker1.CancellationPending = True Then
     myForm.BackgroundWorker1.CancelAsync()
     Exit For
    Else
     myForm.BackgroundWorker1.ReportProgress(i / myCustomerOrders.Count * 100)
     i += 1
    End If
   Next

  End If

  Return myCustomerOrders
 End Function

 ''' <summary>
 ''' Strips the option prompts from a component description to leave the chosen value, so Please
 ''' select size: 38 becomes 38 with its leading space kept. Replace is case-sensitive, so each
 ''' casing needs its own line.
 ''' </summary>
 Public Shared Function FormatSizeText(ByVal size As String) As String
  FormatSizeText = String.Empty
  FormatSizeText = size.Replace("Please select size:", "")
  FormatSizeText = FormatSizeText.Replace("Please select heel and platform height:", "")
  FormatSizeText = FormatSizeText.Replace("Please select colour:", "")
  FormatSizeText = FormatSizeText.Replace("Now select colour :", "")
  FormatSizeText = FormatSizeText.Replace("shoe selection -", "")
  FormatSizeText = FormatSizeText.Replace("Shoe selection - ", "")
  FormatSizeText = FormatSizeText.Replace("Shoe selection - ", "")

 End Function
#End Region
 ''' <summary>
 ''' Reports the grid's RowCount less one; no cell is read and nothing is written.
 ''' </summary>
 Public Shared Function SpreadSheetImportDemo(ByRef myForm As SellerDeckSpreadSheetImporter) As String
  Dim ResultString As String = String.Empty
  Dim constr As String = myForm.myDatabaseManager.ConnString
  Dim rowCount As Integer = 0
  Dim productsAlterCount As Integer = 0
  Dim priceBandsAlteredCount As Integer = 0
  Dim prodDescripAlteredCount As Integer = 0 'not sure if we will need this at all
  Dim responseCount As Integer = 0
  Dim nCount As Integer = 1
  Dim prodRef As String = String.Empty
  Dim prodDescription As String = String.Empty
  Dim eANCode As String = String.Empty
  Dim iPrice As Decimal = 0 'What do we implement this as?
  Dim itemCode As String = String.Empty
  Dim rowCount2 As Integer = myForm.DataGridView1.RowCount

  For Each row As DataGridViewRow In myForm.DataGridView1.Rows
  Next

  ResultString = ResultString & vbCrLf & "There have been " & CStr(rowCount2 - 1) & " rows updated"

  Return ResultString
 End Function

 ''' <summary>
 ''' Imports prices from the grid. Each row whose reference matches a product sets that product's
 ''' price and adds two banded pricing properties; unmatched rows can become new products when
 ''' cbNewProducts is ticked. All saves and inserts happen after the loop.
 ''' </summary>
 Public Shared Function CalvoLinProcess(ByRef myForm As SellerDeckSpreadSheetImporter) As String
  Dim ResultString As String = String.Empty
  Dim constr As String = myForm.myDatabaseManager.ConnString
  ' The two combo boxes give the band numbers for the second and third prices; SelectedValue must
  ' be set, or ToString throws.
  Dim cbPrice2Band As String = myForm.cbPrice2.SelectedValue.ToString
  Dim cbPrice3Band As String = myForm.cbPrice3.SelectedValue.ToString
  Dim myProductList As ProductList = ProductManager.GetList(constr)
  Dim nTotalCount As Integer = myProductList.Count
  Dim rowCount As Integer = 0
  Dim productsAlterCount As Integer = 0
  Dim priceBandsAlteredCount As Integer = 0
  Dim prodDescripAlteredCount As Integer = 0 'not sure if we will need this at all
  Dim responseCount As Integer = 0
  Dim nCount As Integer = 1
  Dim alteredProductsList As New ProductList
  Dim alteredProductpropertyList As New ProductPropertyList
  Dim newProductList As New ProductList
  Dim newProductPropertyList As New ProductPropertyList


  Dim newProductFlag As Boolean = myForm.cbNewProducts.Checked
  Dim IsnewProductCreated As Boolean = False

  ' Bands 2 and 3 are only starting values: CInt on the combo text replaces them, and it throws if
  ' the text is not a number.
  Dim price2Band As Integer = 2
  Dim price3Band As Integer = 3
  Dim prodRef As String = String.Empty
  Dim prodDescription As String = String.Empty
  Dim eANCode As String = String.Empty
  Dim iPrice As Decimal = 0
  Dim itemCode As String = String.Empty  ' needs to be added into the datagridview and row List

  If Not IsNothing(CInt(cbPrice2Band)) Then
   price2Band = CInt(cbPrice2Band)
  End If

  If Not IsNothing(CInt(cbPrice3Band)) Then
   price3Band = CInt(cbPrice3Band)
  End If

  Dim price2 As Decimal = 0
  Dim price3 As Decimal = 0


  Dim rowCount2 As Integer = myForm.DataGridView1.RowCount

  For Each row As DataGridViewRow In myForm.DataGridView1.Rows
   ' Each row starts unmatched. Cells are read as 0 reference, 1 EAN, 2 description, 3 price, 4
   ' second price, 5 third price and 6 item code, with DBNull cells read as empty or 0.
   IsnewProductCreated = False
   'just get prodref, price, qty
   prodRef = If(IsDBNull(row.Cells.Item(0).Value), String.Empty, CStr(row.Cells.Item(0).Value))
   eANCode = If(IsDBNull(row.Cells.Item(1).Value), String.Empty, CStr(row.Cells.Item(1).Value))
   prodDescription = If(IsDBNull(row.Cells.Item(2).Value), String.Empty, CStr(row.Cells.Item(2).Value))
   iPrice = If(IsDBNull(row.Cells.Item(3).Value), 0, CDec(row.Cells.Item(3).Value))
   price2 = If(IsDBNull(row.Cells.Item(4).Value), 0, CDec(row.Cells.Item(4).Value))
   price3 = If(IsDBNull(row.Cells.Item(5).Value), 0, CDec(row.Cells.Item(5).Value))
   itemCode = If(IsDBNull(row.Cells.Item(6).Value), String.Empty, CStr(row.Cells.Item(6).Value))

   ' now we can compare the result to the productList

   For Each oproduct As Product In myProductList
    If prodRef = oproduct.ProductReference Then
     ' Prices are entered in units and stored in hundredths; CInt rounds halves to even, so 12.345
     ' becomes 1234.
     oproduct.Price = CInt(CDbl(iPrice) * 100)
     ' do I need to use a productpropertylist here instead

     oproduct.HasChanged = True
     alteredProductsList.Add(oproduct)

     ' The band number goes into both nValue1 and nSequence of each new pricing property.
     alteredProductpropertyList.Add(CreateNewProdPropForCalvolin(oproduct.ProductReference, prodDescription, CStr(price2), price2Band, 0, 0))
     alteredProductpropertyList.Add(CreateNewProdPropForCalvolin(oproduct.ProductReference, prodDescription, CStr(price3), price3Band, 0, 0))

     ' The flag marks a match, not a creation; it keeps the row from also producing a new product.
     IsnewProductCreated = True
     Exit For
    End If
    If myForm.BackgroundWorker1.CancellationPending = True Then
     myForm.BackgroundWorker1.CancelAsync()
     Exit For
    Else
     ' nCount counts the steps of both loops, at most rowCount2 * (nTotalCount + 1), so the
     ' percentage stays within 100.
     myForm.BackgroundWorker1.ReportProgress(nCount / (rowCount2 * (nTotalCount + 1)) * 100)
     nCount += 1
    End If
   Next
   rowCount += 1

   If (IsnewProductCreated = False) And (newProductFlag = True) Then
    ' lets create a new product
    If (Not prodRef = String.Empty) And (Not eANCode = String.Empty) Then
     ' A new product needs both a reference and an EAN. Its two properties point at the product
     ' just appended to newProductList.
     newProductList.Add(CreateNewProduct(myForm.myDatabaseManager.ConnString, prodRef, prodDescription, iPrice))

     newProductPropertyList.Add(CreateNewProdPropForCalvolin(newProductList(newProductList.Count - 1).ProductReference, prodDescription, CStr(price2), price2Band, 0, 0))
     newProductPropertyList.Add(CreateNewProdPropForCalvolin(newProductList(newProductList.Count - 1).ProductReference, prodDescription, CStr(price3), price3Band, 0, 0))

    End If

   End If

   ' After a cancel inside the product loop, this second check sees the same pending flag and
   ' leaves the row loop, so the saves below still run with what was gathered.
   If myForm.BackgroundWorker1.CancellationPending = True Then
    myForm.BackgroundWorker1.CancelAsync()
    Exit For
   Else
    myForm.BackgroundWorker1.ReportProgress(nCount / (rowCount2 * (nTotalCount + 1)) * 100)
    nCount += 1
   End If

  Next

  ResultString = "There have been " & CStr(rowCount) & " rows processed"
  ' update the products and product properties based on the lists


  If alteredProductsList.Count > 0 Then

   ProductManager.Save(myForm.myDatabaseManager.ConnString, alteredProductsList)
   ResultString = ResultString & vbCrLf & "There have been " & CStr(alteredProductsList.Count) & " products updated"
  End If

  ' This save runs even for an empty list, and the message counts properties queued rather than
  ' properties saved.
  ProductPropertyManager.Save(myForm.myDatabaseManager.ConnString, alteredProductpropertyList, False)
  ResultString = ResultString & vbCrLf & "There have been " & CStr(alteredProductpropertyList.Count) & " price bands updated"

  If newProductFlag = True And newProductList.Count > 0 Then
   ProductManager.Insert(myForm.myDatabaseManager.ConnString, newProductList)
   ResultString = ResultString & vbCrLf & "There have been " & CStr(newProductList.Count) & " new products"

   ProductPropertyManager.Insert(myForm.myDatabaseManager.ConnString, newProductPropertyList)
   ResultString = ResultString & vbCrLf & "There have been " & CStr(newProductPropertyList.Count) & " new prices"

  End If

  Return ResultString
 End Function

 ''' <summary>
 ''' Turns on a single product page for every product whose reference has no !, naming the page from
 ''' its short description and reference. It then saves the whole product list one product at a
 ''' time.
 ''' </summary>
 Public Shared Function RunProductPageSetter(ByRef myForm As SingleProductPageSetter) As String
  Dim constr As String = myForm.myDatabaseManager.ConnString
  Dim ResultString As String = String.Empty
  Dim i As Integer = 0
  Dim myProductList As New ProductList
  myProductList = ProductManager.GetList(constr)

  For Each aProduct As Product In myProductList
   ' only select base products
   If Not aProduct.ProductReference.Contains("!") Then
    aProduct.bGenerateSingleProductPage = True
    aProduct.sSingleProductPageName = GetSPPHtmlName(aProduct)
    aProduct.nDisplayByProductName = 1
    ' Products with a popup page also get nDisplayByLink 2.
    If aProduct.bGeneratePopupPage = True Then aProduct.nDisplayByLink = 2
    i += 1
    If myForm.BackgroundWorker1.CancellationPending = True Then
     myForm.BackgroundWorker1.CancelAsync()
     Exit For
    Else
     ' i counts only base products but divides by the full list size, so with duplicates present
     ' this phase stops short of 100.
     myForm.BackgroundWorker1.ReportProgress(i / myProductList.Count * 100)

    End If
    aProduct.HasChanged = True
   End If

  Next

  ' A cancel ends only the first loop. The save loop below still saves every product, changed or
  ' not, and i then counts all of them for the message.
  i = 0
  ' now we want to update the products
  For Each myProduc As Product In myProductList
   ProductManager.Save(constr, myProduc)
   myForm.BackgroundWorker1.ReportProgress(i / myProductList.Count * 100)
   i += 1
  Next

  ResultString = "There were " & i & " products updated"

  Return ResultString
 End Function

 ''' <summary>
 ''' Builds a page file name, so short description Red Boot/Suede and reference AB 12 give
 ''' Red-Boot-Suede-AB-12.html. delim replaces the stripped characters, but the joining hyphen is
 ''' fixed, so delim _ gives Red_Boot_Suede-AB_12.html.
 ''' </summary>
 Public Shared Function GetSPPHtmlName(ByVal p As Product, Optional ByVal delim As String = "-") As String
  Dim result As String = String.Empty
  Dim shortDescriptionPart As String = stripInvalidCharacters(p.ShortDescription, delim)

  Dim prodCodePart As String = stripInvalidCharacters(p.ProductReference, delim)

  result = shortDescriptionPart & "-" & prodCodePart & ".html"


  Return result

 End Function

 ''' <summary>
 ''' Replaces each of twelve characters (space, apostrophe, * ! &amp; / \ # ? , &lt; &gt;) with rep;
 ''' an empty rep removes them, and other characters such as dots pass through.
 ''' </summary>
 Public Shared Function stripInvalidCharacters(ByVal s As String, ByVal rep As String) As String
  s = s.Replace(" ", rep)
  s = s.Replace("'", rep)
  s = s.Replace("*", rep)
  s = s.Replace("!", rep)
  s = s.Replace("&", rep)
  s = s.Replace("/", rep)
  s = s.Replace("\", rep)
  s = s.Replace("#", rep)
  s = s.Replace("?", rep)
  s = s.Replace(",", rep)
  s = s.Replace("<", rep)
  s = s.Replace(">", rep)
  Return s
 End Function


 ''' <summary>
 ''' Writes EAN codes from the grid into the product variable whose ID the form holds in
 ''' nVariableID, reading the product reference from column 0 and the EAN from column 1. Matching
 ''' values are collected in the loop and saved one by one after it.
 ''' </summary>
 Public Shared Function EANUpdate(ByRef myForm As BarCodeUpdater) As String
  Dim ResultString As String = String.Empty
  Dim constr As String = myForm.myDatabaseManager.ConnString
  Dim rowCount As Integer = 0
  Dim responseCount As Integer = 0
  Dim eANAlterCount As Integer = 0
  Dim eanEntryCode As String = String.Empty
  Dim prodRef As String = String.Empty
  Dim prodDescription As String = String.Empty
  Dim eANCode As String = String.Empty
  Dim iPrice As Decimal = 0 '
  Dim itemCode As String = String.Empty
  Dim myProductList As ProductList = ProductManager.GetList(constr)
  Dim nTotalCount As Integer = myProductList.Count
  Dim lostCount As Integer = 0
  Dim ean As Decimal = 0
  Dim nCount As Integer = 1
  Dim updatedList As New ProductList
  Dim mUDPList As New UserDefinedPropertyList
  Dim flagUPD As Boolean = False
  Dim eanVariableID As Integer = myForm.nVariableID
  Dim tb As String = String.Empty
  Dim prodcode As String = String.Empty
  Dim UDP As UserDefinedProperty
  Dim rowCount2 As Integer = myForm.DataGridView1.RowCount


  For Each row As DataGridViewRow In myForm.DataGridView1.Rows
   flagUPD = False
   ' A DBNull cell gives an empty value, not the previous row's.
   prodcode = If(IsDBNull(row.Cells.Item(0).Value), String.Empty, Trim(CStr(row.Cells.Item(0).Value)))
   eANCode = If(IsDBNull(row.Cells.Item(1).Value), String.Empty, Trim(CStr(row.Cells.Item(1).Value)))

   ' Rows missing either value are skipped and counted nowhere. Rows with both count in rowCount,
   ' and those matching no product also count in lostCount.
   If (Not eANCode = "") And (Not prodcode = "") Then
    For Each aProduct As Product In myProductList
     ' only deal with the products that have an ean 
     If prodcode = aProduct.ProductReference Then
      ' update the Product UDF
      Dim mUDP As New UserDefinedProperty
      ' The existing record is fetched so its fields can be overwritten in place, so the call must
      ' not return Nothing.
      mUDP = UserDefinedPropertyManager.GetItemByProductRefnVariableID(constr, eanVariableID, aProduct.ProductReference)
      ' populate the mUDP
      mUDP.sContentID = prodcode ' can this be a nonstring value
      mUDP.sValue = eANCode
      mUDP.nVariableID = eanVariableID
      mUDP.nUseParentSetting = 0
      mUDP.nContentLevel = UserDefindPropertyLevels.Product
      mUDP.sStatus = "N"
      aProduct.HasChanged = True
      mUDPList.Add(mUDP)
      flagUPD = True

     End If


    Next
    rowCount += 1
    If flagUPD = False Then lostCount += 1
   End If

   ' Progress goes straight to the form's toolstrip bar with no cancellation check; nCount starts
   ' at 1, so the last row shows 100.
   myForm.tsprogbar.Value = CInt(nCount / rowCount2 * 100)
   nCount += 1
  Next

  ResultString = "There have been " & CStr(rowCount) & " rows processed"
  ResultString = ResultString & vbCrLf & "There were " & lostCount & " product codes not found"

  If mUDPList.Count > 0 Then
   Dim UDPCount As Integer = 0

   For Each aUDP As UserDefinedProperty In mUDPList
    ' A save is counted only when it returns True.
    If UserDefinedPropertyManager.Save(myForm.myDatabaseManager.ConnString, aUDP) = True Then
     UDPCount += 1
    End If

   Next


   ResultString = ResultString & vbCrLf & "There have been " & CStr(UDPCount) & " EAN codes updated"


  End If
  Return ResultString
 End Function

 ''' <summary>
 ''' Bulk-writes product variables from a grid. DataGridView2's first row maps each column to a
 ''' variable ID chosen in a combo box, and each DataGridView1 row gives a product reference in
 ''' column 0 followed by values for those columns. All values are gathered first, then saved in one
 ''' call.
 ''' </summary>
 Public Shared Function VariableUpdater(ByRef myForm As SellerDeckGoogleBaseTool) As String
  Dim ResultString As String = String.Empty
  Dim constr As String = myForm.myDatabaseManager.ConnString

  Dim myProductList As ProductList
  myProductList = ProductManager.GetList(constr)
  Dim myUDPList As UserDefinedPropertyList
  ' Every variable value is loaded once, so existing entries can be reused without a query per
  ' cell.
  myUDPList = UserDefinedPropertyManager.GetList(constr)

  Dim nTotalCount As Integer = myProductList.Count
  Dim rowCount As Integer = 0
  Dim eANAlterCount As Integer = 0
  Dim eanEntryCode As String = String.Empty
  Dim iPrice As Decimal = 0 '
  Dim itemCode As String = String.Empty
  Dim lostCount As Integer = 0
  Dim ean As Decimal = 0
  Dim nCount As Integer = 1
  Dim updatedList As New ProductList
  Dim mUDPList As New UserDefinedPropertyList
  Dim flagUPD As Boolean = False
  Dim proddescription As String = String.Empty

  Dim i As Integer
  Dim CNTvar As Integer = 0
  Dim prodcode As String = String.Empty
  Dim rowcells As List(Of String)
  Dim tmpProduct As Product
  Dim tb As String = String.Empty
  Dim flag As Boolean
  Dim nRowCount As Integer
  Dim rowCount2 As Integer = myForm.DataGridView1.RowCount
  Dim nCells As Integer = myForm.DataGridView1.Columns.Count
  Dim tmpStringList As New List(Of String)
  Dim tmpRowCell As String
  Dim tmpRowCellInt As Integer
  Dim tmpCBCell As DataGridViewCell
  Dim tmpCount As Integer
  Dim myUDFIDList As New List(Of Integer)
  Dim mytmpUDF As UserDefinedProperty
  Dim j As Integer
  Dim tmpUDF As UserDefinedProperty
  Dim iVariableID As Integer = 0
  Dim valueIndex As Integer
  Const colZeropName As String = "ProductID"
  Dim nCount2 As Integer = 0
  Dim sResult As String = String.Empty

  ' need to loop through the first row and get all of the UDFIDs and ownVariable name 
  ' call list variableID to match the datagridview index


  For Each cell As DataGridViewCell In myForm.DataGridView2.Rows(0).Cells
   ' Column 0 holds the product reference and gets a placeholder ID of 0, so list index i lines up
   ' with cell index i of each data row. The two grids must have the same columns in the same
   ' order, or rowcells(i) can fall out of range.
   If cell.ColumnIndex = 0 Then
    myUDFIDList.Add(0)

   Else
    ' A combo cell that converts to 0 or less leaves its column ignored below.
    myUDFIDList.Add(CInt(CType(cell, DataGridViewComboBoxCell).Value))

   End If
  Next

  nRowCount = myForm.DataGridView1.Rows.Count

  For Each row As DataGridViewRow In myForm.DataGridView1.Rows
   flagUPD = False
   rowcells = New List(Of String)


   For Each cell As DataGridViewCell In row.Cells
    ' Every cell is read as a text box cell, with DBNull becoming an empty string, so rowcells
    ' holds one string per column.
    If CType(cell, DataGridViewTextBoxCell).Value Is System.DBNull.Value Then
     rowcells.Add("")
    ElseIf CType(cell, DataGridViewTextBoxCell).Value Is DBNull.Value Then
     rowcells.Add("")
    ElseIf IsNothing(CType(cell, DataGridViewTextBoxCell)) Then
     rowcells.Add("")

    Else

     rowcells.Add(CType(cell, DataGridViewTextBoxCell).Value)
    End If

   Next

   If Not rowcells(0) = "" Then

    prodcode = Trim(rowcells(0).ToString)

    ' ascertain whether we have a product

    tmpProduct = myProductList.GetProductByReference(prodcode)

    ' A reference not found in the list adds nothing to any counter.
    If Not IsNothing(tmpProduct) Then
     If tmpProduct.ProductReference = prodcode Then

      ' if we have a product then we have the opportunity to find relevent eans ...
      ' loop round the selected cell rows
      ' this loops through the rowcells list which in turn are a collection of the productcode and all of the udvids cells for that row
      For i = 0 To myUDFIDList.Count - 1
       valueIndex = 0
       If Not i = 0 Then ' ignore column 0
        valueIndex = myUDFIDList(i)
        If valueIndex > 0 Then
         tmpUDF = New UserDefinedProperty

         ' An existing value for this product and variable is reused and overwritten; otherwise
         ' the fresh UserDefinedProperty is filled. Empty cells are written as empty values.
         If Not IsNothing(myUDPList.GetUDVByProductReferenceUDVID(tmpProduct.ProductReference, valueIndex)) Then
          tmpUDF = myUDPList.GetUDVByProductReferenceUDVID(tmpProduct.ProductReference, valueIndex)
         End If
         tmpUDF.sContentID = prodcode
         tmpUDF.sValue = rowcells(i)

         tmpUDF.nVariableID = valueIndex
         tmpUDF.nUseParentSetting = 0
         tmpUDF.nContentLevel = UserDefindPropertyLevels.Product
         tmpUDF.sStatus = "N"

         mUDPList.Add(tmpUDF)
        End If
       End If
       tmpProduct.HasChanged = True
      Next

      flagUPD = True
      CNTvar = CNTvar + 1

     Else
      ' This counter is raised only when the lookup returns a product whose reference differs from
      ' the trimmed code.
      eANAlterCount = eANAlterCount + 1
     End If
    End If


   End If


   rowCount = rowCount + 1


  Next

  ResultString = "There have been " & CStr(CNTvar) & " rows processed"
  ResultString = ResultString & vbCrLf & "There were " & eANAlterCount & " product codes not found"
  If mUDPList.Count > 0 Then

   ' The list Save returns the number saved, which the message reports.
   nCount2 = UserDefinedPropertyManager.Save(myForm.myDatabaseManager.ConnString, mUDPList)

   ResultString = ResultString & vbCrLf & "There have been " & CStr(nCount2) & " EAN codes updated"


  End If
  Return ResultString
 End Function
 ''' <summary>
 ''' Builds an unsaved product in section 0 with reference, short description and a price in
 ''' hundredths: 4.50 gives 450, with CInt rounding halves to even. CalvoLinProcess inserts it
 ''' later.
 ''' </summary>
 Public Shared Function CreateNewProduct(ByVal conn As String, ByVal productID As String, ByVal description As String, ByVal priceband1 As Decimal) As Product
  Dim myProduct As New Product
  myProduct.ProductReference = productID
  myProduct.ShortDescription = description

  myProduct.Price = CInt(priceband1 * 100)
  myProduct.nParentSectionID = 0
  myProduct.HasChanged = True

  Return myProduct
 End Function
 ''' <summary>
 ''' Builds an unsaved ProductPricing property for a product. priceband is text in units, so 4.5
 ''' gives nValue2 450, and nSequence fills both nValue1 and nSequence. Limits of 0 become empty
 ''' strings; other limits become their number as text.
 ''' </summary>
 Public Shared Function CreateNewProdPropForCalvolin(ByVal prodCode As String, ByVal proddescription As String, ByVal priceband As String, ByVal nSequence As Integer, ByVal lowerlimit As Integer, ByVal upperlimit As Integer) As ProductProperty
  Dim prodProp As New ProductProperty
  prodProp.sProductReference = prodCode

  prodProp.nValue2 = CDbl(priceband) * 100

  If lowerlimit = 0 Then
   prodProp.sString1 = ""
  Else
   prodProp.sString1 = lowerlimit
  End If
  If upperlimit = 0 Then
   prodProp.sString2 = ""
  Else
   prodProp.sString2 = upperlimit
  End If
  prodProp.nType = ProductPropertyType.ProductPricing
  prodProp.nValue1 = nSequence 'default pricing level ?
  prodProp.nSequence = nSequence 'default pricing sequence
  prodProp.bFlag1 = 0
  prodProp.bFlag2 = True
  prodProp.nSectionID = 0 ' this should be the sectionID where the product resides
  prodProp.sStatus = "N"
  prodProp.nParentPropertyID = 0
  prodProp.nValue3 = 0
  prodProp.bFlag3 = True
  prodProp.bFlag4 = 0
  prodProp.sReportDescription = ""
  prodProp.bFlag5 = 0
  prodProp.bFlag6 = 0
  prodProp.bFlag7 = 0
  prodProp.nValue4 = -1
  prodProp.nContentCategory = -1
  prodProp.sString3 = ""
  prodProp.sString4 = ""
  prodProp.bFlag8 = 0
  prodProp.bFlag9 = 0
  prodProp.bFlag10 = 0
  prodProp.bFlag11 = 0

  Return prodProp
 End Function

 Private Shared Sub UpdateProductPricing(ByVal prodProp As ProductProperty)

 End Sub

 ''' <summary>
 ''' Returns every section below sectionID at any depth, not the section itself: its children first,
 ''' then each child's whole subtree in turn. Example: children 11 and 12, with 13 under 11, give
 ''' 11, 12, 13. Each level costs one query.
 ''' </summary>
 Private Shared Function getAllSubSubSections(ByVal conn As String, ByVal sectionID As Integer) As SectionList
  Dim tempList As New SectionList
  Dim returnlist As SectionList
  returnlist = SectionManager.GetListByParentID(conn, sectionID)
  tempList.AddRange(returnlist)
  For Each asection As Section In returnlist
   tempList.AddRange(getAllSubSubSections(conn, asection.SectionID))
  Next

  Return tempList

 End Function

 ''' <summary>
 ''' Returns the first duplicate with sequence 0 whose section chain is topped by
 ''' CMoreInfoSectionID, or a blank new Product when none qualifies.
 ''' </summary>
 Private Shared Function GetMoreInfoProductDuplicate(ByVal productref As String, ByVal conn As String) As Product
  Dim myProduct As New Product
  ' we need to strip off the !
  If productref.IndexOf("!") > 0 Then productref = productref.Substring(productref.IndexOf("!") + 1)
  ' The prefix up to and including the first ! is dropped unless ! is the first character, so
  ' A!123 becomes 123 while !123 is kept. The OrigHeader reference is never searched.
  If productref <> "OrigHeader" Then
   Dim myProductList As ProductList = ProductManager.GetDuplicateProductListByProdRef(conn, productref)

   For Each p As Product In myProductList
    ' Each candidate walks its section chain to the top, one query per level, and the first match
    ' in list order wins.
    If (p.ProductSequence = 0) And (GetTopSectionID(p.nParentSectionID, conn) = CMoreInfoSectionID) Then
     Return p
    End If
   Next
  End If

  Return myProduct
 End Function

 ''' <summary>
 ''' Reads a section's products straight from DAL.ProductDB, without going through ProductManager.
 ''' </summary>
 Private Shared Function GetProductsInSection(ByVal nSectionID As Integer, ByVal conn As String) As ProductList
  Dim productList As ProductList = DAL.ProductDB.GetListBySectionID(nSectionID, conn)

  Return productList
 End Function

 ''' <summary>
 ''' Climbs parent links, one query per section, until it reaches a section with ParentSectionID 0,
 ''' and returns that top section's ID.
 ''' </summary>
 Private Shared Function GetTopSectionID(ByVal nParentSectionID As Integer, ByVal conn As String) As Integer
  Dim myParentSection As Section

  myParentSection = SectionManager.GetItem(conn, nParentSectionID)
  If myParentSection.ParentSectionID <> 0 Then
   Return GetTopSectionID(myParentSection.ParentSectionID, conn)
  Else
   Return myParentSection.SectionID
  End If

 End Function

 ''' <summary>
 ''' Adds id printerstable to every &lt;table tag when the first one is not at the very start, so
 ''' &lt;p&gt;Fits&lt;/p&gt;&lt;table&gt; becomes &lt;p&gt;Fits&lt;/p&gt;&lt;table
 ''' id="printerstable"&gt;. A string that begins with &lt;table is returned unchanged.
 ''' </summary>
 Private Shared Function FormatFullDescription(ByVal fullDescription As String) As String
  Dim result As String = fullDescription

  ' if there is table within the  String

  If fullDescription.IndexOf("<table") > 0 Then
   ' replace with <table id = "printerstable"
   result = fullDescription.Replace("<table", "<table id=""printerstable""")
  End If

  Return result

 End Function


#Region "Permutations"
 ''' <summary>
 ''' Renumbers each product's permutations to follow the order of its choices. Choices and
 ''' permutations are loaded once by type, and for each product with permutations both sets are
 ''' sorted by sequence. Each choice then claims the first permutation whose sString1 is the
 ''' choice's parent and own property ID joined by a colon.
 ''' </summary>
 Public Shared Function ReOrderPermutationsToChoiceOrder(ByRef myForm As ActinicForm) As String
  Dim result As String = String.Empty
  Dim allProductsWithPermutations As ProductList
  Dim Choicelist As ProductPropertyList
  Dim permutationList As ProductPropertyList
  Dim counter As Integer = 0

  Dim updatedPermutationList As New ProductPropertyList

  Choicelist = ProductPropertyManager.GetListBynType(myForm.myDatabaseManager.ConnString, ProductPropertyType.Choice)
  permutationList = ProductPropertyManager.GetListBynType(myForm.myDatabaseManager.ConnString, ProductPropertyType.Permutation)

  allProductsWithPermutations = ProductManager.GetProductListOfProductsWithPermutations(myForm.myDatabaseManager.ConnString)
  Dim j As Integer = 0
  For Each tmpProduct As Product In allProductsWithPermutations
   Dim sortedProductPropertyList As ProductPropertyList
   Dim sortedPermutationList As ProductPropertyList
   Dim comparerObject As New ProductPropertyList.PropertyComparer_BySequence
   ' GetByProdReference gives Nothing for a product without choices: its permutations stay as they are.
   sortedProductPropertyList = If(Choicelist.GetByProdReference(tmpProduct.ProductReference), New ProductPropertyList)

   sortedProductPropertyList.Sort(comparerObject)
   sortedPermutationList = permutationList.GetByProdReference(tmpProduct.ProductReference)

   sortedPermutationList.Sort(comparerObject)

   Dim k As Integer = 0
   ' This is where we match the first choice to the permutation html ref variable


   For Each choiceItem As ProductProperty In sortedProductPropertyList


    ' Example: choices with parent 7 and IDs 21 then 22 give 7:21 and 7:22, so the matching
    ' permutations get sequences 0 and 1. Permutations matching no choice keep their old sequence
    ' and are not saved.
    Dim fullRef As String = choiceItem.nParentPropertyID & ":" & choiceItem.nPropertyID

    For Each permuationProperty As ProductProperty In sortedPermutationList


     If permuationProperty.sString1 = fullRef Then

      ' add the permutation property to the top of the sequence
      ' we need to remove the other ones after it

      permuationProperty.nSequence = k
      k += 1

      counter += 1
      updatedPermutationList.Add(permuationProperty)
      Exit For
     End If
    Next


   Next
   ' This phase only reports progress; it never checks for cancellation.
   myForm.BackgroundWorker1.ReportProgress(j / allProductsWithPermutations.Count * 100)
   j += 1

  Next
  Dim i As Integer = 0
  ' next step is to save 1.) prodprop permutations that are not inside the updated ProductPropertyList 

  ' to save the updatedProductPropertyList2
  If updatedPermutationList.Count > 0 Then
   For Each oProdProp As ProductProperty In updatedPermutationList


    ' Each updated permutation is saved separately, passing True as the third argument.
    ProductPropertyManager.Save(myForm.myDatabaseManager.ConnString, oProdProp, True)
    i += 1
    myForm.BackgroundWorker1.ReportProgress(i / updatedPermutationList.Count * 100)
   Next

  End If


  result = "There were " & CStr(counter) & " permuations' orders updated"

  Return result
 End Function


#End Region

#Region "Template Functions"

 ''' <summary>
 ''' Removes every HAHA from product short descriptions and marks those products changed, then saves
 ''' the whole list, even after a cancel.
 ''' </summary>
 Public Shared Function TestProduct(ByRef myForm As ActinicForm) As String
  Dim tproductlist As ProductList = ProductManager.GetList(myForm.myDatabaseManager.ConnString)
  Dim nCount As Integer = 0
  For Each aproduct As Product In tproductlist

   If InStr(aproduct.ShortDescription, "HAHA") > 0 Then
    aproduct.ShortDescription = aproduct.ShortDescription.Replace("HAHA", "")
    aproduct.HasChanged = True
   End If

   If myForm.BackgroundWorker1.CancellationPending = True Then
    myForm.BackgroundWorker1.CancelAsync()
    Exit For
   Else
    myForm.BackgroundWorker1.ReportProgress(nCount / tproductlist.Count * 100)
    nCount += 1
   End If

  Next

  ProductManager.Save(myForm.myDatabaseManager.ConnString, tproductlist)

  Return "Completed"
 End Function
 ''' <summary>
 ''' Runs the cancel and progress handling used by the other jobs over every product, with no
 ''' per-product work in the loop body.
 ''' </summary>
 Public Shared Function TemplateFunction(ByRef myForm As ActinicForm) As String
  Dim myProductList As ProductList = ProductManager.GetList(myForm.myDatabaseManager.ConnString)
  Dim nCount As Integer = 0
  For Each tProduct As Product In myProductList




   If myForm.BackgroundWorker1.CancellationPending = True Then
    myForm.BackgroundWorker1.CancelAsync()
    Exit For
   Else
    myForm.BackgroundWorker1.ReportProgress(nCount / myProductList.Count * 100)
    nCount += 1
   End If


  Next

  Return "completed"
 End Function
#End Region

 ''' <summary>
 ''' Steps through every product with the usual cancel and progress handling and returns completed.
 ''' </summary>
 Public Shared Function ImageFileConflictResolver(ByRef myForm As ActinicForm) As String
  Dim myProductList As ProductList = ProductManager.GetList(myForm.myDatabaseManager.ConnString)
  Dim mySectionList As SectionList = SectionManager.GetList(myForm.myDatabaseManager.ConnString)

  Dim nCount As Integer = 0
  For Each tProduct As Product In myProductList


   If myForm.BackgroundWorker1.CancellationPending = True Then
    myForm.BackgroundWorker1.CancelAsync()
    Exit For
   Else
    myForm.BackgroundWorker1.ReportProgress(nCount / myProductList.Count * 100)
    nCount += 1
   End If

  Next

  Return "completed"
 End Function


 ''' <summary>
 ''' A typed list of ImageFile entries.
 ''' </summary>
 Public Class ImageList
  Inherits List(Of ImageFile)
 End Class
 ''' <summary>
 ''' Holds a file name, its ImageType and a source string, as plain properties with no checks.
 ''' </summary>
 Public Class ImageFile
  Private _fileName As String
  Private _fileType As ImageType
  Private _fileSource As String

  Property FileName() As String
   Get
    Return _fileName
   End Get
   Set(ByVal value As String)
    _fileName = value
   End Set
  End Property
  Property FileType() As ImageType
   Get
    Return _fileType
   End Get
   Set(ByVal value As ImageType)
    _fileType = value
   End Set
  End Property
  Property Filesource() As String
   Get
    Return _fileSource
   End Get
   Set(ByVal value As String)
    _fileSource = value
   End Set
  End Property
 End Class

End Class
End Namespace
