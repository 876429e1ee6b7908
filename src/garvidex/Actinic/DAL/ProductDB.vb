Imports System
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.Common
Imports peldeTro.garvidex.Actinic.BOL


Namespace garvidex.Actinic.DAL
''' <summary>
''' Shared data access for the Product table over ODBC. Each call opens and disposes its own
''' connection. Every read maps whole rows through FillDataRecord, which depends on
''' My.Settings.ActinicVersion matching the database's columns.
''' </summary>
Public Class ProductDB
   ''' <summary>
   ''' All products, sorted by reference in descending string order. For example, "B2" comes before
   ''' "B10", because "2" sorts after "1".
   ''' </summary>
   Public Shared Function GetList(ByVal myConnectionString As String) As ProductList
      ' The list is filled in the order the reader hands back rows, so the ORDER BY clause alone
      ' decides the order callers see. A table with no rows gives an empty ProductList rather than
      ' Nothing, so callers can loop over the result without a null check.
      Dim productList As New ProductList
         ' Every shared function here builds its own connection from the string it is given.
         ' Nothing is cached between calls, so two calls may target different databases, and each
         ' call pays the cost of opening a connection.
         Dim conn As New OdbcConnection(myConnectionString)
            ' The connection has to be open before ExecuteReader runs on the command that uses it.
            ' The reader depends on the connection staying open, which it does until the Using
            ' block below ends.
            conn.Open()
               Using conn
                  ' SELECT * is needed because FillDataRecord looks up columns by name, including
                  ' the version-dependent ones.
                  Dim cmd As New OdbcCommand("SELECT * FROM Product ORDER BY [Product Reference] DESC")
                  ' The command is created without a connection and attached here. It must point
                  ' at the open connection before ExecuteReader is called, or that call fails.
                  cmd.Connection = conn
                  ' The reader is forward-only. Each Read moves to the next row, and
                  ' FillDataRecord reads whichever row is current when it is called, so it must be
                  ' called inside the loop and not after it.
                  Dim dr As OdbcDataReader = cmd.ExecuteReader()
                     Using dr
                        Do While dr.Read()
                           ' FillDataRecord creates a new Product for each row, so list entries
                           ' never share an object. If it throws on any row, for example when a
                           ' version-gated column is absent from the table, the exception leaves
                           ' this function and the partly built list is lost.
                           productList.Add(FillDataRecord(dr))
                        Loop
                     End Using
               dr.Close()
            End Using
      ' The list is handed back only after the reader and connection have been released by their
      ' Using blocks.
      Return productList
   End Function

   ''' <summary>
   ''' Only rows whose nProductType is 2, mapped with the same full-record reader as the other
   ''' lists.
   ''' </summary>
   Public Shared Function GetFragmentList(ByVal myConnectionString As String) As ProductFragmentList
      ' Rows go through the same FillDataRecord as the Product lists and are added to a
      ' ProductFragmentList. Each entry is therefore a full Product carrying every column, not a
      ' reduced shape, and the same ActinicVersion rules apply.
      Dim productList As New ProductFragmentList
      Dim conn As New OdbcConnection(myConnectionString)
      conn.Open()
      Using conn
         ' The type value 2 is written into the SQL as a literal, not a parameter. Product
         ' Reference decides the order, sorted descending as strings like GetList.
         Dim cmd As New OdbcCommand("SELECT * FROM Product WHERE nProductType = 2 ORDER BY [Product Reference] DESC")
         cmd.Connection = conn
         Dim dr As OdbcDataReader = cmd.ExecuteReader()
         Using dr
            Do While dr.Read()
               productList.Add(FillDataRecord(dr))
            Loop
         End Using
         dr.Close()
      End Using
      Return productList
   End Function

   ''' <summary>
   ''' Products whose parent section is SectionID, in ascending Product sequence order.
   ''' </summary>
   Public Shared Function GetListBySectionID(ByVal SectionID As Integer, ByVal myConnectionString As String) As ProductList
      ' A section ID that matches no rows gives an empty list, not Nothing.
      Dim productList As New ProductList
      Dim conn As New OdbcConnection(myConnectionString)
      conn.Open()
      Using conn
         ' There is no second sort key, so rows that share the same Product sequence value come
         ' back in whatever order the database chooses.
         Dim cmd As New OdbcCommand("SELECT * FROM Product WHERE nParentSectionID = ? ORDER BY [Product sequence] ASC")
         cmd.Connection = conn
         ' The only marker in this query, so position alone ties this value to nParentSectionID;
         ' the name given here is not used.
         cmd.Parameters.AddWithValue("nParentSectionID", SectionID)
         ' The single parameter must already be in the collection when the command runs, because
         ' the marker is filled at execution time.
         Dim dr As OdbcDataReader = cmd.ExecuteReader()
         Using dr
            Do While dr.Read()
            productList.Add(FillDataRecord(dr))
            Loop
         End Using
         dr.Close()
      End Using
      Return productList
   End Function

''' <summary>
''' Returns every product whose reference contains no "!", sorted ascending by reference. This
''' filter is the exact opposite of the one in GetDuplicateProductList, so a row with a non-NULL
''' reference appears in one of the two lists and never both. A row whose reference is NULL passes
''' neither LIKE nor NOT LIKE, so it appears in neither list.
''' </summary>
Public Shared Function GetProductOriginalList(ByVal myConnectionString As String) As ProductList
      Dim productList As New ProductList
      Dim conn As New OdbcConnection(myConnectionString)
         conn.Open()
      Using conn
            ' References without a "!" are treated as originals. References containing one are
            ' returned by the duplicate queries below instead.
            Dim cmd As New OdbcCommand("SELECT * FROM Product WHERE [Product Reference] NOT LIKE '%!%' ORDER BY [Product Reference] ASC")
            cmd.Connection = conn
            Dim dr As OdbcDataReader = cmd.ExecuteReader()
            Using dr
               Do While dr.Read()
                  productList.Add(FillDataRecord(dr))
               Loop
            End Using
         dr.Close()
      End Using
      Return productList
   End Function

   ''' <summary>
   ''' Returns the products whose references appear in the list, sorted ascending by reference. A
   ''' reference with no row is simply absent from the result.
   ''' </summary>
   Public Shared Function GetProductByProdRefString(ByVal myConnectionString As String,ByVal prodRefString As List(Of String)) As ProductList
      ' Passing Nothing for prodRefString throws at the Count check below, before any connection
      ' is created.
      Dim productList As New ProductList
      Dim conn As OdbcConnection
      Dim prodStr As String = String.Empty
      ' With no references there would be no markers, and the query would end in "IN ()", which is
      ' not valid SQL. Returning the empty list here avoids that and also skips opening a
      ' connection at all.
      If prodRefString.Count = 0 Then
         Return productList
      End If
      ' Builds one marker per reference, comma-separated. For example, three references give
      ' "?,?,?", so the query reads "IN (?,?,?)".
      For Each prodRef As String In prodRefString
         ' prodStr is still empty on the first pass, so the first marker goes in without a leading
         ' comma. Every later pass adds a comma before its marker.
         If prodStr <> String.Empty Then
            prodStr &= ","
         End If
         prodStr &= "?"
      Next
      ' The connection is created only after the early return above, so an empty list never
      ' reaches the database.
      conn = New OdbcConnection(myConnectionString)
      conn.Open()
      Using conn
          ' Only the markers enter the SQL text; the reference strings themselves are supplied as
          ' parameters.
          Dim cmd As New OdbcCommand("SELECT * FROM Product WHERE [Product Reference] IN (" & prodStr & ") ORDER BY [Product Reference] ASC")
         cmd.Connection = conn
         ' Values are bound in list order, one per marker built above. A reference listed twice
         ' still returns its row only once, since IN matches each row a single time.
         For Each prodRef As String In prodRefString
            ' Every parameter here has the same name, "prodRef". Names are not used for binding,
            ' so only the order of this loop ties each value to its marker. That order matches the
            ' loop that built the markers, because both walk the same list from the start.
            cmd.Parameters.AddWithValue("prodRef", prodRef)
         Next
         ' The rows come back sorted by reference, not in the order the references were given in
         ' prodRefString.
         Dim dr As OdbcDataReader = cmd.ExecuteReader()
            Using dr
               Do While dr.Read()
                  productList.Add(FillDataRecord(dr))
               Loop
            End Using
         dr.Close()
      End Using
      Return productList
   End Function

   ''' <summary>
   ''' Returns the product with this reference. If several rows share it, the last one read wins. If
   ''' none matches, the blank Product created at the start comes back instead of Nothing.
   ''' </summary>
   Public Shared Function GetItem(ByVal myConnectionString As String, ByVal productReference As String) As Product
    ' Because this starts as New Product, a reference with no row returns an object holding
    ' whatever New Product sets. A caller that must tell a miss from a hit can call
    ' DoesProductExist first.
    Dim aProduct As New Product
      Dim conn As New OdbcConnection(myConnectionString)
         conn.Open()
      Using conn
         ' This is the same single-marker query that DoesProductExist uses. Here every column is
         ' needed, because FillDataRecord reads them all by name.
         Dim cmd As New OdbcCommand("SELECT * FROM [Product] WHERE [Product Reference] = ?")
         cmd.Connection = conn
         ' The single marker is bound explicitly as VarChar, rather than leaving AddWithValue to
         ' infer a type from the String.
         cmd.Parameters.Add("@productReference", OdbcType.VarChar)
         cmd.Parameters("@productReference").Value = productReference
         Dim dr As OdbcDataReader = cmd.ExecuteReader()
            Using dr
               Do While dr.Read()
                  ' Each pass replaces aProduct with a freshly built record. Earlier matches are
                  ' discarded, not merged, so only the last row read survives.
                  aProduct = FillDataRecord(dr)
               Loop
            End Using
         dr.Close()
      End Using
      ' Returned after the reader and connection have been disposed. The Product does not depend
      ' on either of them.
      Return aProduct
   End Function

   ''' <summary>
   ''' True when at least one row has this reference. All matching rows are read, but only the fact
   ''' that one existed is kept.
   ''' </summary>
   Public Shared Function DoesProductExist(ByVal myConnectionString As String, ByVal productReference As String) As Boolean
    ' Starts as False, so an empty result leaves it False.
    Dim found As Boolean=false
      Dim conn As New OdbcConnection(myConnectionString)
         conn.Open()
      Using conn
       ' Whole rows are fetched even though only their presence is used. FillDataRecord is not
       ' called here, so the ActinicVersion setting plays no part and a mismatch between it and
       ' the database cannot make this check throw.
       Dim cmd As New OdbcCommand("SELECT * FROM [Product] WHERE [Product Reference] = ?")
         cmd.Connection = conn
         cmd.Parameters.Add("@productReference", OdbcType.VarChar)
         cmd.Parameters("@productReference").Value = productReference
         Dim dr As OdbcDataReader = cmd.ExecuteReader()
            Using dr
               ' The loop runs to the end of the result instead of stopping at the first row.
               ' Setting found again on later rows changes nothing.
               Do While dr.Read()
                 found=true
               Loop
            End Using
         dr.Close()
      End Using
      Return found
   End Function

''' <summary>
''' Returns the products whose reference ends with "!" followed by prodRef, sorted descending as
''' strings. The pattern is built in code and passed as a parameter, so prodRef itself never becomes
''' part of the SQL text.
''' </summary>
Public Shared Function GetDuplicateProductListByProdRef(ByVal myConnectionString As String, ByVal prodRef As String) As ProductList
      Dim productList As New ProductList
      Dim conn As New OdbcConnection(myConnectionString)
      conn.Open()
      Using conn
         ' The leading "%!" makes this match references that end in "!" followed by prodRef.
         Dim cmd As New OdbcCommand("SELECT * FROM Product WHERE [Product Reference] LIKE ?  ORDER BY [Product Reference] DESC")
         cmd.Connection = conn
         ' For example, "ABC" gives the pattern "%!ABC", which matches "1!ABC" and "X!ABC" but not
         ' "ABC" itself or "1!ABCD". Any % or _ inside prodRef also acts as a wildcard.
         cmd.Parameters.AddWithValue("prodRef", "%!" & prodRef)
         ' The LIKE pattern is compared when the reader runs, using the database's own rules for
         ' case and collation.
         Dim dr As OdbcDataReader = cmd.ExecuteReader()
            Using dr
               Do While dr.Read()
                  productList.Add(FillDataRecord(dr))
               Loop
            End Using
         dr.Close()
      End Using
      Return productList
   End Function

  ''' <summary>
  ''' Returns every product whose reference contains "!", in descending string order.
  ''' GetProductOriginalList returns the remaining non-NULL references in ascending order.
  ''' </summary>
  Public Shared Function GetDuplicateProductList(ByVal myConnectionString As String) As ProductList
      Dim productList As New ProductList
      Dim conn As New OdbcConnection(myConnectionString)
         conn.Open()
      Using conn
            ' Every reference containing "!" anywhere, sorted descending as strings.
            Dim cmd As New OdbcCommand("SELECT * FROM Product WHERE [Product Reference] LIKE '%!%'  ORDER BY [Product Reference] DESC")
            cmd.Connection = conn
            Dim dr As OdbcDataReader = cmd.ExecuteReader()
            Using dr
               Do While dr.Read()
                  productList.Add(FillDataRecord(dr))
               Loop
            End Using
         dr.Close()
      End Using
      Return productList
   End Function

   ''' <summary>
   ''' Overwrites every column the current ActinicVersion knows about, on the row whose reference
   ''' equals aProduct.ProductReference. The reference appears only in the WHERE clause, so Update
   ''' can never change a product's reference. It returns True when at least one row changed and
   ''' False when none matched, and it throws a wrapped exception when the statement fails.
   ''' </summary>
   Public Shared Function Update(ByVal myConnectionString As String, ByVal aProduct As Product) As Boolean
   Dim conn As New OdbcConnection(myConnectionString)
      ' Holds the row count returned by ExecuteNonQuery. That count is what decides the result
      ' below.
      Dim noOfRows As Integer
      Dim success As Boolean = False
         conn.Open()
            Using conn
               ' The statement is built in pieces: the fixed SET list, up to three version
               ' clauses, and then the WHERE clause. The parameters added further down must be
               ' built from the same pieces, in the same order.
               Dim sql As String
               ' ODBC binds parameters by position, not by name. The names given to AddWithValue
               ' below are ignored, so each value must be added in exactly the order its "?"
               ' appears in this SET list.
               sql = "update       product set  [magic number] = ? , version = ?, [update prog version no] = ?, [update count] = ?,[last update] = ?, [ip address] = ?, status = ?, [catalog reference] = ?, nparentsectionid = ?, [product sequence] = ?, [full description] = ?, price = ? , [can be ordered online] = ?, [max quantity orderable] = ?, [min quantity orderable] = ?, taxtreatment = ?, sdetaillinktext = ?, bsuppresshtml = ?, sproducttemplate = ?, shippingopaquedata = ?, spricetext = ?, sbuttontext = ?, salternateforref = ?, nattributegroupid = ?, buseexternaldata = ?, bstockenabled = ?, nstockonhand = ?, nstockwarn = ?, nstocksuspend = ?, svariantofref = ?, bhassubitems = ?, npricingmodel = ?, sreportdescription = ?, nprintsequence = ?, stax1opaquedata = ?, stax2opaquedata = ?, bshipseparately = ?, nminyearvalue = ?, nmaxyearvalue = ?, bgeneratepopuppage = ?, sextendedinfolayout = ?, sextendedinfotext = ?,sextendedinfowidth = ?, sextendedinfoheight = ?, sextendedinfopage = ?,  bnoorderlineformainproduct = ?, [date prompt text] = ?, [other info prompt] = ?, bautoship = ?, ngroupid = ?, nproducttype = ?, soriginalprodref = ?, nduplicateindex = ?, slinkeditemid = ?,nlinkeditemtype = ?, blinked = ?, sfragmenttext = ?, bimageclickable = ?, slinktext = ?, slayoutid = ?, sfragmentimage = ?, bexcludefromfroogle = ?, ncontentcategory = ?, bincludeinbestsellers = ?, bincludeinnewproducts = ?, bincludeinalsobought = ?, bexcludefromshippingcalc = ?, bsharewithepos = ?, sbarcode = ?, bshipsupplappliedonce = ?, bhandsupplappliedonce = ?, dshippingsupplement = ?, dhandlingsupplement = ?,saltweight = ?, sshippingcategory = ?, nshippingquantity = ?, sddfilename = ?, [short description] = ?, [image filename] = ?, sthumbnailimage = ?,sdetailurlorfile = ?, sextendedinfoimage = ?, sfragmenttitle = ?, screatedate = ?"
               ' These three version tests must stay identical, and in the same order, to the
               ' three tests that add parameters further down. Any difference shifts every later
               ' value into the wrong column, or leaves the number of markers and parameters
               ' unequal.
               If My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11" Then
                  ' Begins with a comma because the base SET list above ends without one.
                  sql = sql & ",sPreviousRef=?, spreviousshortdescription = ?, npreviousproductentryflags = ?, ncostprice = ?"
               End If
               ' Catalog10 also passed the test above, so its SQL carries the four
               ' previous-reference and cost columns and then these four. That makes 8 extra
               ' markers in all. This clause also starts with a comma, to continue the SET list.
               If My.Settings.ActinicVersion = "Catalog10" Then
                  sql = sql & ", bdisplaybyimage = ?, bdisplaybylink = ?, bdisplaybybutton = ?,sextendedinfolinktext = ?"
               End If
               ' The vbTab inside this text is only whitespace between two assignments and does
               ' not change the SQL. For Catalog11 these fourteen columns follow the four added by
               ' the first test. For 2013 and 2014 they follow the base list directly.
               If My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Or My.Settings.ActinicVersion = "2014" Then
                  sql = sql & " ,bGenerateSingleProductPage = ?,sSingleProductPageName = ?,sSingleProductPageTitle = ?,sSPPMetaDescription = ?, sSPPMetaKeyWords = ?," & vbTab & "bSPPIncludeInSiteMap = ?, nDisplayByImage=?,nDisplayByLink=?,nDisplayByProductName=?,bSPPDisplayExtInfoByImage=?, bSPPDisplayExtInfoByBtn=?,bSPPDisplayExtInfoByLink=?,sSPPDisplayExtInfoByLinkTxt=?,sProductListLinkText=?"
               End If
               ' The WHERE marker comes after every version-dependent clause. Parameter counts
               ' work out as follows: 84 base SET columns, then 4 more for Catalog9 (89 with the
               ' reference), 4+4 for Catalog10 (93), 4+14 for Catalog11 (103) and 14 for 2013 or
               ' 2014 (99). Any other setting value gets just the base list plus the reference
               ' (85).
               sql = sql & " WHERE ([product reference] = ?) "


            ' Unlike the read methods, this command gets its connection through the constructor.
            ' The connection is already open at this point.
            Dim cmd As New OdbcCommand(sql,conn)

                  ' This is the first of the 84 base values. From here down to sCreateDate, each
                  ' value must keep the exact position of its column in the base SET list. To add
                  ' a column, put its assignment in the SQL and its value here at the same
                  ' position.
                  cmd.Parameters.AddWithValue("[Magic number]", aProduct.MagicNumber)
                  cmd.Parameters.AddWithValue("Version", aProduct.Version)
                  cmd.Parameters.AddWithValue("[Update prog version no]", aProduct.ProgVersionNumber)
                  cmd.Parameters.AddWithValue("[Update count]", aProduct.UpdateCount)
                  cmd.Parameters.AddWithValue("[Last update]", aProduct.LastUpdate)
                  cmd.Parameters.AddWithValue("[IP Address]", aProduct.IpAddress)
                  cmd.Parameters.AddWithValue("Status", aProduct.Status)
                  cmd.Parameters.AddWithValue("[Catalog reference]", aProduct.CatalogReference)
                  ' The parameter names in this method look like column names, some with brackets
                  ' and some without. They have no effect on where a value lands.
                  cmd.Parameters.AddWithValue("nParentSectionID", aProduct.nParentSectionID)
                  cmd.Parameters.AddWithValue("[Product sequence]", aProduct.ProductSequence)
                  ' Bound as OdbcType.Text, a long-text type, instead of the type AddWithValue
                  ' would infer from a String. sExtendedInfoText further down is bound the same
                  ' way.
                  Dim productfullDesc As New OdbcParameter("[Full Description]", OdbcType.Text)
                  productfullDesc.Value = aProduct.FullDescription
                  cmd.Parameters.Add(productfullDesc)
                  ' AddWithValue picks the ODBC type from the runtime type of the Product
                  ' property's value, so changing a property's type in Product also changes the
                  ' type sent here.
                  cmd.Parameters.AddWithValue("Price", aProduct.Price)
                  cmd.Parameters.AddWithValue("[Can be ordered online]", aProduct.CanBeOrdered)
                  cmd.Parameters.AddWithValue("[Max quantity orderable]", aProduct.MaxQuantityOrderable)
                  cmd.Parameters.AddWithValue("[Min quantity orderable]", aProduct.MinQuantityOrderable)
                  cmd.Parameters.AddWithValue("TaxTreatment", aProduct.TaxTreatment)
                  cmd.Parameters.AddWithValue("sDetailLinkText", aProduct.sDetailLinkText)
                  ' Flags are passed here as Boolean values, which AddWithValue binds as a bit
                  ' type, rather than as the -1/0 integers Insert sends.
                  cmd.Parameters.AddWithValue("bSuppressHtml", aProduct.bSuppressHTML)
                  cmd.Parameters.AddWithValue("sProductTemplate", aProduct.sProductTemplate)
                  cmd.Parameters.AddWithValue("ShippingOpaqueData", aProduct.ShippingOpaqueData)
                  cmd.Parameters.AddWithValue("sPriceText", aProduct.sPriceText)
                  cmd.Parameters.AddWithValue("sButtonText", aProduct.sButtonText)
                  cmd.Parameters.AddWithValue("sAlternateForRef", aProduct.sAlternateForRef)
                  cmd.Parameters.AddWithValue("nAttributeGroupID", aProduct.nAttributeGroupID)
                  cmd.Parameters.AddWithValue("bUseExternalData", aProduct.bUseExternalData)
                  cmd.Parameters.AddWithValue("bStockEnabled", aProduct.bStockEnabled)
                  cmd.Parameters.AddWithValue("nStockOnHand", aProduct.nStockOnHand)
                  cmd.Parameters.AddWithValue("nStockWarn", aProduct.nStockWarn)
                  cmd.Parameters.AddWithValue("nStockSuspend", aProduct.nStockSuspend)
                  cmd.Parameters.AddWithValue("sVariantOfRef", aProduct.sVariantOfRef)
                  cmd.Parameters.AddWithValue("bHasSubItems", aProduct.bHasSubItems)
                  cmd.Parameters.AddWithValue("nPricingModel", aProduct.nPricingModel)
                  cmd.Parameters.AddWithValue("sReportDescription", aProduct.sReportDescription)
                  cmd.Parameters.AddWithValue("nPrintSequence", aProduct.nPrintSequence)
                  cmd.Parameters.AddWithValue("sTax1OpaqueData", aProduct.sTax1OpaqueData)
                  cmd.Parameters.AddWithValue("sTax2OpaqueData", aProduct.sTax2OpaqueData)
                  cmd.Parameters.AddWithValue("bShipSeparately", aProduct.bShipSeparately)
                  cmd.Parameters.AddWithValue("nMinYearValue", aProduct.nMinYearValue)
                  cmd.Parameters.AddWithValue("nMaxYearValue", aProduct.nMaxYearValue)
                  cmd.Parameters.AddWithValue("bGeneratePopupPage", aProduct.bGeneratePopupPage)
                  cmd.Parameters.AddWithValue("sExtendedInfoLayout", aProduct.sExtendedInfoLayout)
                  ' Built like the Full Description parameter: OdbcType.Text is set first, then
                  ' the value. It sits at the sExtendedInfoText position of the SET list.
                  Dim sExtendedInfoText As New OdbcParameter("sExtendedInfoText", OdbcType.Text)
                  sExtendedInfoText.Value = aProduct.sExtendedInfoText
                  cmd.Parameters.Add(sExtendedInfoText)
                  cmd.Parameters.AddWithValue("sExtendedInfoWidth", aProduct.sExtendedInfoWidth)
                  cmd.Parameters.AddWithValue("sExtendedInfoHeight", aProduct.sExtendedInfoHeight)
                  cmd.Parameters.AddWithValue("sExtendedInfoPage", aProduct.sExtendedInfoPage)
                  cmd.Parameters.AddWithValue("bNoOrderLineForMainProduct", aProduct.bNoOrderLineForMainProduct)
                  cmd.Parameters.AddWithValue("[Date prompt text]", aProduct.DatePromptText)
                  cmd.Parameters.AddWithValue("[Other info prompt]", aProduct.OtherInfoPrompt)
                  cmd.Parameters.AddWithValue("bAutoShip", aProduct.bAutoShip)
                  cmd.Parameters.AddWithValue("nGroupID", aProduct.nGroupID)
                  ' nProductType is written from the object. Changing it can move a product into
                  ' or out of GetFragmentList's results, which select type 2.
                  cmd.Parameters.AddWithValue("nProductType", aProduct.nProductType)
                  cmd.Parameters.AddWithValue("sOriginalProdRef", aProduct.sOriginalProdRef)
                  cmd.Parameters.AddWithValue("nDuplicateIndex", aProduct.nDuplicateIndex)
                  cmd.Parameters.AddWithValue("sLinkedItemID", aProduct.sLinkedItemID)
                  cmd.Parameters.AddWithValue("nLinkedItemType", aProduct.nLinkedItemType)
                  cmd.Parameters.AddWithValue("bLinked", aProduct.bLinked)
                  cmd.Parameters.AddWithValue("sFragmentText", aProduct.sFragmentText)
                  cmd.Parameters.AddWithValue("bImageClickable", aProduct.bImageClickable)
                  cmd.Parameters.AddWithValue("sLinkText", aProduct.sLinkText)
                  cmd.Parameters.AddWithValue("sLayoutID", aProduct.sLayoutID)
                  cmd.Parameters.AddWithValue("sFragmentImage", aProduct.sFragmentImage)
                  cmd.Parameters.AddWithValue("bExcludeFromFroogle", aProduct.bExcludeFromFroogle)
                  cmd.Parameters.AddWithValue("nContentCategory", aProduct.nContentCategory)
                  cmd.Parameters.AddWithValue("bIncludeInBestSellers", aProduct.bIncludeInBestSellers)
                  cmd.Parameters.AddWithValue("bIncludeInNewProducts", aProduct.bIncludeInNewProducts)
                  cmd.Parameters.AddWithValue("bIncludeInAlsoBought", aProduct.bIncludeInAlsoBought)
                  cmd.Parameters.AddWithValue("bExcludeFromShippingCalc", aProduct.bExcludeFromShippingCalc)
                  cmd.Parameters.AddWithValue("bShareWithEpos", aProduct.bShareWithEpos)
                  cmd.Parameters.AddWithValue("sBarcode", aProduct.sBarcode)
                  cmd.Parameters.AddWithValue("bShipSupplAppliedOnce", aProduct.bShipSupplAppliedOnce)
                  cmd.Parameters.AddWithValue("bHandSupplAppliedOnce", aProduct.bHandSupplAppliedOnce)
                  cmd.Parameters.AddWithValue("dShippingSupplement", aProduct.dShippingSupplement)
                  cmd.Parameters.AddWithValue("dHandlingSupplement", aProduct.dHandlingSupplement)
                  cmd.Parameters.AddWithValue("sAltWeight", aProduct.sAltWeight)
                  cmd.Parameters.AddWithValue("sShippingCategory", aProduct.sShippingCategory)
                  cmd.Parameters.AddWithValue("nShippingQuantity", aProduct.nShippingQuantity)
                  cmd.Parameters.AddWithValue("sDDFileName", aProduct.sDDFileName)
                  cmd.Parameters.AddWithValue("[Short description]", aProduct.ShortDescription)
                  cmd.Parameters.AddWithValue("[Image FileName]", aProduct.ImageFileName)
                  cmd.Parameters.AddWithValue("sThumbnailImage", aProduct.sThumbnailImage)
                  cmd.Parameters.AddWithValue("sDetailUrlOrFile", aProduct.sDetailUrlOrFile)
                  cmd.Parameters.AddWithValue("sExtendedInfoImage", aProduct.sExtendedInfoImage)
                  cmd.Parameters.AddWithValue("sFragmentTitle", aProduct.sFragmentTitle)
                  ' This is the last base value, matching sCreateDate at the end of the base SET
                  ' list. After it come only the version-dependent values and the reference.
                  cmd.Parameters.AddWithValue("sCreateDate", aProduct.sCreateDate)
               ' Same test as the one that appended the sPreviousRef clause, so these four values
               ' fill exactly those four markers.
               If My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11" Then
                   ' These four values must be added only when the first SQL clause was appended.
                   ' Otherwise the count of parameters no longer matches the count of markers.
                   cmd.Parameters.AddWithValue("sPreviousRef", aProduct.sPreviousRef)
                   cmd.Parameters.AddWithValue("sPreviousShortDescription", aProduct.sPreviousShortDescription)
                   cmd.Parameters.AddWithValue("nPreviousProductEntryFlags", aProduct.nPreviousProductEntryFlags)
                   cmd.Parameters.AddWithValue("nCostPrice", aProduct.nCostPrice)
               End If
               ' Catalog10 also passed the previous test, so these four follow the
               ' previous-reference and cost values, in the same order as in the SQL.
               If My.Settings.ActinicVersion = "Catalog10" Then
                      ' These are Boolean display flags. The Catalog11 block below uses integer
                      ' nDisplayBy properties instead, not these.
                      cmd.Parameters.AddWithValue("bDisplayByImage", aProduct.bDisplayByImage)
                      cmd.Parameters.AddWithValue("bDisplayByLink", aProduct.bDisplayByLink)
                      cmd.Parameters.AddWithValue("bDisplayByButton", aProduct.bDisplayByButton)
                      cmd.Parameters.AddWithValue("sExtendedInfoLinkText", aProduct.sExtendedInfoLinkText)
               End If
               ' Catalog11 gets these fourteen after the four previous-reference and cost values;
               ' 2013 and 2014 get only these fourteen.
               If My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Or My.Settings.ActinicVersion = "2014" Then
                  ' The fourteen values follow the same column order as the fourteen assignments
                  ' in the matching SQL clause, starting with bGenerateSingleProductPage.
                  cmd.Parameters.AddWithValue("bGenerateSingleProductPage", aProduct.bGenerateSingleProductPage)
                  cmd.Parameters.AddWithValue("sSingleProductPageName", aProduct.sSingleProductPageName)
                  cmd.Parameters.AddWithValue("sSingleProductPageTitle", aProduct.sSingleProductPageTitle)
                  cmd.Parameters.AddWithValue("sSPPMetaDescription", aProduct.sSPPMetaDescription)
                  cmd.Parameters.AddWithValue("sSPPMetaKeyWords", aProduct.sSPPMetaKeyWords)
                  cmd.Parameters.AddWithValue("bSPPIncludeInSiteMap", aProduct.bSPPIncludeInSiteMap)
                  cmd.Parameters.AddWithValue("nDisplayByImage", aProduct.nDisplayByImage)
                  cmd.Parameters.AddWithValue("nDisplayByLink", aProduct.nDisplayByLink)
                  cmd.Parameters.AddWithValue("nDisplayByProductName", aProduct.nDisplayByProductName)
                  cmd.Parameters.AddWithValue("bSPPDisplayExtInfoByImage", aProduct.bSPPDisplayExtInfoByImage)
                  cmd.Parameters.AddWithValue("bSPPDisplayExtInfoByBtn", aProduct.bSPPDisplayExtInfoByBtn)
                  cmd.Parameters.AddWithValue("bSPPDisplayExtInfoByLink", aProduct.bSPPDisplayExtInfoByLink)
                  cmd.Parameters.AddWithValue("sSPPDisplayExtInfoByLinkTxt", aProduct.sSPPDisplayExtInfoByLinkTxt)
                  cmd.Parameters.AddWithValue("sProductListLinkText", aProduct.sProductListLinkText)
               End If
                  ' Added last because its marker is the one in the WHERE clause, which is
                  ' appended after all SET clauses whatever the version.
                  cmd.Parameters.AddWithValue("Product Reference", aProduct.ProductReference)

                  ' Only the execution is inside the Try. Errors from opening the connection or
                  ' building the command above reach the caller unwrapped.
                  Try
                     ' ExecuteNonQuery returns the number of rows the UPDATE changed. If several
                     ' rows share the reference, all of them are changed and the count is above 1.
                     noOfRows = cmd.ExecuteNonQuery()
                        ' True only when at least one row with this reference was changed. A
                        ' reference that matches no row gives False without any exception.
                        If noOfRows > 0 Then
                           success = True
                        Else
                           success = False
                        End If
                  Catch ex As System.Exception
                     success = False
                     ' The new message adds the product reference and the full SQL text, which
                     ' shows which version-dependent column list was used. Only the message of the
                     ' original exception is kept.
                     Throw New Exception(ex.Message & vbCrLf & "Error Updating Product: " & aProduct.ProductReference & vbCrLf & cmd.CommandText)
                  End Try
            End Using
      conn.Close()
      ' Reached only when ExecuteNonQuery did not throw, because the Catch block rethrows.
      Return success
   End Function

   ''' <summary>
   ''' Adds one row with a fixed list of 89 columns. Unlike Update, this column list does not depend
   ''' on ActinicVersion. sPreviousRef, sPreviousShortDescription, nPreviousProductEntryFlags and
   ''' nCostPrice are always written here. The Catalog10 display flags and the single-product-page
   ''' columns are never written here.
   ''' </summary>
   Public Shared Function Insert(ByVal myConnectionString As String, ByVal aProduct As Product) As Boolean
      Dim conn As New OdbcConnection(myConnectionString)
      Dim noOfRows As Integer
      Dim success As Boolean = False
         conn.Open()
            Using conn
               ' Product Reference is the eleventh column here, straight after Product sequence,
               ' whereas Update binds it last for its WHERE clause. The parameters below follow
               ' this column order, not Update's.
               Dim sql As String = "INSERT INTO Product([Magic number], Version, [Update prog version no], [Update count], [Last update], [IP Address], Status, [Catalog reference], nParentSectionID, [Product sequence], [Product Reference], [Full description], Price, [Can be ordered online], [Max quantity orderable], [Min quantity orderable], TaxTreatment, sDetailLinkText, bSuppressHtml, sProductTemplate, ShippingOpaqueData, sPriceText, sButtonText, sAlternateForRef, nAttributeGroupID, bUseExternalData, bStockEnabled, nStockOnHand, nStockWarn, nStockSuspend, sVariantOfRef, bHasSubItems, nPricingModel, sReportDescription, nPrintSequence, sTax1OpaqueData, sTax2OpaqueData, bShipSeparately, nMinYearValue, nMaxYearValue, bGeneratePopupPage, sExtendedInfoLayout, sExtendedInfoText, sExtendedInfoWidth, sExtendedInfoHeight, sExtendedInfoPage, bNoOrderLineForMainProduct, [Date prompt text], [Other info prompt], bAutoShip, nGroupID, nProductType, sOriginalProdRef, nDuplicateIndex, sLinkedItemID, nLinkedItemType, bLinked, sFragmentText, bImageClickable, sLinkText, sLayoutID, sFragmentImage, bExcludeFromFroogle, nContentCategory, bIncludeInBestSellers, bIncludeInNewProducts, bIncludeInAlsoBought, bExcludeFromShippingCalc, bShareWithEpos, sBarcode, bShipSupplAppliedOnce, bHandSupplAppliedOnce, dShippingSupplement, dHandlingSupplement, sAltWeight, sShippingCategory, nShippingQuantity, sDDFileName, [Short description], [Image FileName], sThumbnailImage, sDetailUrlOrFile, sExtendedInfoImage, nCostPrice, sFragmentTitle, sCreateDate, sPreviousRef, sPreviousShortDescription, nPreviousProductEntryFlags)" _
               & "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                  ' Built with the open connection, the same way as in Update.
                  Dim cmd As New OdbcCommand(sql, conn)

                  ' This is the first of 89 values, one for each column and marker in the INSERT.
                  ' The list follows the INSERT column order exactly. To add a column, add its
                  ' name, a "?" in VALUES and a value here, all at the same position.
                  cmd.Parameters.AddWithValue("Magic number", aProduct.MagicNumber)
                  cmd.Parameters.AddWithValue("Version", aProduct.Version)
                  cmd.Parameters.AddWithValue("Update prog version no", aProduct.ProgVersionNumber)
                  cmd.Parameters.AddWithValue("Update count", aProduct.UpdateCount)
                  cmd.Parameters.AddWithValue("Last update", aProduct.LastUpdate)
                  cmd.Parameters.AddWithValue("IP Address", aProduct.IpAddress)
                  cmd.Parameters.AddWithValue("Status", aProduct.Status)
                  cmd.Parameters.AddWithValue("Catalog reference", aProduct.CatalogReference)
                  ' This parameter is named "Product", but its value is nParentSectionID. Names
                  ' are ignored, so what matters is its ninth position, which matches the ninth
                  ' column, nParentSectionID.
                  cmd.Parameters.AddWithValue("Product", aProduct.nParentSectionID)
                  cmd.Parameters.AddWithValue("Product sequence", aProduct.ProductSequence)
                  ' The eleventh value, matching Product Reference as the eleventh column.
                  cmd.Parameters.AddWithValue("Product Reference", aProduct.ProductReference)
                  ' Bound through AddWithValue, so the ODBC type is inferred from the String.
                  ' Update binds this column as OdbcType.Text instead. sExtendedInfoText below is
                  ' handled the same way in this method.
                  cmd.Parameters.AddWithValue("Full description", aProduct.FullDescription)
                  cmd.Parameters.AddWithValue("Price", aProduct.Price)
                  cmd.Parameters.AddWithValue("Can be ordered online", aProduct.CanBeOrdered)
                  cmd.Parameters.AddWithValue("Max quantity orderable", aProduct.MaxQuantityOrderable)
                  cmd.Parameters.AddWithValue("Min quantity orderable", aProduct.MinQuantityOrderable)
                  cmd.Parameters.AddWithValue("TaxTreatment", aProduct.TaxTreatment)
                  cmd.Parameters.AddWithValue("sDetailLinkText", aProduct.sDetailLinkText)
                  ' bSuppressHtml is passed as the Boolean itself, without the CInt conversion
                  ' applied to the other flags in this method.
                  cmd.Parameters.AddWithValue("bSuppressHtml", aProduct.bSuppressHTML)
                  cmd.Parameters.AddWithValue("sProductTemplate", aProduct.sProductTemplate)
                  cmd.Parameters.AddWithValue("ShippingOpaqueData", aProduct.ShippingOpaqueData)
                  cmd.Parameters.AddWithValue("sPriceText", aProduct.sPriceText)
                  cmd.Parameters.AddWithValue("sButtonText", aProduct.sButtonText)
                  cmd.Parameters.AddWithValue("sAlternateForRef", aProduct.sAlternateForRef)
                  cmd.Parameters.AddWithValue("nAttributeGroupID", aProduct.nAttributeGroupID)
                  ' CInt turns True into -1 and False into 0, so these flags are sent as integers.
                  ' Update sends the same flags as Boolean values.
                  cmd.Parameters.AddWithValue("bUseExternalData", CInt(aProduct.bUseExternalData))
                  cmd.Parameters.AddWithValue("bStockEnabled", CInt(aProduct.bStockEnabled))
                  cmd.Parameters.AddWithValue("nStockOnHand", aProduct.nStockOnHand)
                  cmd.Parameters.AddWithValue("nStockWarn", aProduct.nStockWarn)
                  cmd.Parameters.AddWithValue("nStockSuspend", aProduct.nStockSuspend)
                  cmd.Parameters.AddWithValue("sVariantOfRef", aProduct.sVariantOfRef)
                  cmd.Parameters.AddWithValue("bHasSubItems", CInt(aProduct.bHasSubItems))
                  cmd.Parameters.AddWithValue("nPricingModel", aProduct.nPricingModel)
                  cmd.Parameters.AddWithValue("sReportDescription", aProduct.sReportDescription)
                  cmd.Parameters.AddWithValue("nPrintSequence", aProduct.nPrintSequence)
                  cmd.Parameters.AddWithValue("sTax1OpaqueData", aProduct.sTax1OpaqueData)
                  cmd.Parameters.AddWithValue("sTax2OpaqueData", aProduct.sTax2OpaqueData)
                  cmd.Parameters.AddWithValue("bShipSeparately", CInt(aProduct.bShipSeparately))
                  cmd.Parameters.AddWithValue("nMinYearValue", aProduct.nMinYearValue)
                  cmd.Parameters.AddWithValue("nMaxYearValue", aProduct.nMaxYearValue)
                  cmd.Parameters.AddWithValue("bGeneratePopupPage", CInt(aProduct.bGeneratePopupPage))
                  cmd.Parameters.AddWithValue("sExtendedInfoLayout", aProduct.sExtendedInfoLayout)
                  cmd.Parameters.AddWithValue("sExtendedInfoText", aProduct.sExtendedInfoText)
                  cmd.Parameters.AddWithValue("sExtendedInfoWidth", aProduct.sExtendedInfoWidth)
                  cmd.Parameters.AddWithValue("sExtendedInfoHeight", aProduct.sExtendedInfoHeight)
                  cmd.Parameters.AddWithValue("sExtendedInfoPage", aProduct.sExtendedInfoPage)
                  cmd.Parameters.AddWithValue("bNoOrderLineForMainProduct", CInt(aProduct.bNoOrderLineForMainProduct))
                  cmd.Parameters.AddWithValue("Date prompt text", aProduct.DatePromptText)
                  cmd.Parameters.AddWithValue("Other info prompt", aProduct.OtherInfoPrompt)
                  cmd.Parameters.AddWithValue("bAutoShip", CInt(aProduct.bAutoShip))
                  cmd.Parameters.AddWithValue("nGroupID", aProduct.nGroupID)
                  ' The type written here decides whether GetFragmentList later returns this row,
                  ' since that query selects type 2.
                  cmd.Parameters.AddWithValue("nProductType", aProduct.nProductType)
                  cmd.Parameters.AddWithValue("sOriginalProdRef", aProduct.sOriginalProdRef)
                  cmd.Parameters.AddWithValue("nDuplicateIndex", aProduct.nDuplicateIndex)
                  cmd.Parameters.AddWithValue("sLinkedItemID", aProduct.sLinkedItemID)
                  cmd.Parameters.AddWithValue("nLinkedItemType", aProduct.nLinkedItemType)
                  cmd.Parameters.AddWithValue("bLinked", CInt(aProduct.bLinked))
                  cmd.Parameters.AddWithValue("sFragmentText", aProduct.sFragmentText)
                  cmd.Parameters.AddWithValue("bImageClickable", CInt(aProduct.bImageClickable))
                  cmd.Parameters.AddWithValue("sLinkText", aProduct.sLinkText)
                  cmd.Parameters.AddWithValue("sLayoutID", aProduct.sLayoutID)
                  cmd.Parameters.AddWithValue("sFragmentImage", aProduct.sFragmentImage)
                  cmd.Parameters.AddWithValue("bExcludeFromFroogle", CInt(aProduct.bExcludeFromFroogle))
                  cmd.Parameters.AddWithValue("nContentCategory", aProduct.nContentCategory)
                  cmd.Parameters.AddWithValue("bIncludeInBestSellers", CInt(aProduct.bIncludeInBestSellers))
                  cmd.Parameters.AddWithValue("bIncludeInNewProducts", CInt(aProduct.bIncludeInNewProducts))
                  cmd.Parameters.AddWithValue("bIncludeInAlsoBought", CInt(aProduct.bIncludeInAlsoBought))
                  cmd.Parameters.AddWithValue("bExcludeFromShippingCalc", CInt(aProduct.bExcludeFromShippingCalc))
                  cmd.Parameters.AddWithValue("bShareWithEpos", CInt(aProduct.bShareWithEpos))
                  cmd.Parameters.AddWithValue("sBarcode", aProduct.sBarcode)
                  cmd.Parameters.AddWithValue("bShipSupplAppliedOnce", CInt(aProduct.bShipSupplAppliedOnce))
                  cmd.Parameters.AddWithValue("bHandSupplAppliedOnce", CInt(aProduct.bHandSupplAppliedOnce))
                  cmd.Parameters.AddWithValue("dShippingSupplement", aProduct.dShippingSupplement)
                  cmd.Parameters.AddWithValue("dHandlingSupplement", aProduct.dHandlingSupplement)
                  cmd.Parameters.AddWithValue("sAltWeight", aProduct.sAltWeight)
                  cmd.Parameters.AddWithValue("sShippingCategory", aProduct.sShippingCategory)
                  cmd.Parameters.AddWithValue("nShippingQuantity", aProduct.nShippingQuantity)
                  cmd.Parameters.AddWithValue("sDDFileName", aProduct.sDDFileName)
                  cmd.Parameters.AddWithValue("Short description", aProduct.ShortDescription)
                  cmd.Parameters.AddWithValue("Image FileName", aProduct.ImageFileName)
                  cmd.Parameters.AddWithValue("sThumbnailImage", aProduct.sThumbnailImage)
                  cmd.Parameters.AddWithValue("sDetailUrlOrFile", aProduct.sDetailUrlOrFile)
                  cmd.Parameters.AddWithValue("sExtendedInfoImage", aProduct.sExtendedInfoImage)
                  ' Bound between sExtendedInfoImage and sFragmentTitle because that is where
                  ' nCostPrice sits in the column list above, not beside the other
                  ' previous-reference fields.
                  cmd.Parameters.AddWithValue("nCostPrice", aProduct.nCostPrice)
                  cmd.Parameters.AddWithValue("sFragmentTitle", aProduct.sFragmentTitle)
                  cmd.Parameters.AddWithValue("sCreateDate", aProduct.sCreateDate)
                  ' The three previous-reference values close the list, matching the last three
                  ' columns. nCostPrice, which Update groups with them, was bound earlier at its
                  ' own column position.
                  cmd.Parameters.AddWithValue("sPreviousRef", aProduct.sPreviousRef)
                  cmd.Parameters.AddWithValue("sPreviousShortDescription", aProduct.sPreviousShortDescription)
                  cmd.Parameters.AddWithValue("nPreviousProductEntryFlags", aProduct.nPreviousProductEntryFlags)

                  Try
                     ' Any exception raised while the statement runs is caught by one of the two
                     ' Catch blocks below, which rethrow it.
                     noOfRows = cmd.ExecuteNonQuery()
                     ' Success depends only on the statement not throwing; the returned row count
                     ' is stored but plays no part in the result.
                     success = True
                  Catch ex As OdbcException
                     success = False
                     ' An OdbcException is rethrown as a plain Exception carrying only its
                     ' message. Callers cannot catch OdbcException from this method, and the
                     ' driver's error collection is not attached.
                     Throw New Exception(ex.Message)
                  Catch e As System.Exception
                     success = False
                     ' Any other failure is rewrapped the same way, keeping only its message.
                     Throw New Exception(e.Message)
                  End Try
               End Using
         conn.Close()
      ' True here means only that the INSERT ran without throwing.
      Return success
   End Function

   ''' <summary>
   ''' Writes only Status, nParentSectionID, the two description columns, Price and Image FileName
   ''' for one reference.
   ''' </summary>
   Public Shared Function UpdateByParentSectionID(ByVal myConnectionString As String, ByVal aProduct As Product) As Boolean
      Dim conn As New OdbcConnection(myConnectionString)
      Dim noOfRows As Integer
      Dim success As Boolean = False
         conn.Open()
            Using conn
               Dim sql As String
               ' Seven markers: six SET values, then the reference in the WHERE clause. The seven
               ' AddWithValue calls below follow this order.
               sql = "UPDATE Product SET Status = ?,nParentSectionID = ?,[Full Description] = ?, [Price] = ?, [Short Description] = ?,[Image FileName] = ? WHERE ([Product Reference] = ?)"
               Dim cmd As New OdbcCommand(sql, conn)

                  ' Unlike Update, this column list does not depend on ActinicVersion, so it
                  ' behaves the same under every setting.
                  cmd.Parameters.AddWithValue("Status", aProduct.Status)
                  cmd.Parameters.AddWithValue("nParentSectionID", aProduct.nParentSectionID)
                  cmd.Parameters.AddWithValue("Full description", aProduct.FullDescription)
                  cmd.Parameters.AddWithValue("Price", aProduct.Price)
                  cmd.Parameters.AddWithValue("Short description", aProduct.ShortDescription)
                  cmd.Parameters.AddWithValue("Image FileName", aProduct.ImageFileName)
                  ' Added last, because its marker is in the WHERE clause, after the six SET
                  ' markers.
                  cmd.Parameters.AddWithValue("Product Reference", aProduct.ProductReference)

                  ' Any failure is swallowed and reported as False. True means only that the
                  ' statement ran, even if no row matched the reference.
                  Try
                     ' The returned count is stored but never checked. That is why a reference
                     ' with no matching row still gives True.
                     noOfRows = cmd.ExecuteNonQuery()
                     success = True
                  Catch ex As System.Exception
                     ' The exception is dropped here. The caller sees only False, with no message
                     ' and no way to tell what failed.
                     success = False
                  End Try
            End Using
      conn.Close()
      Return success
   End Function

   ''' <summary>
   ''' Builds one Product from the row the reader is currently on. Every list and item read in this
   ''' class passes its rows through here. Every column named below must exist in the result, and
   ''' the three gated blocks at the end add more required columns, depending on
   ''' My.Settings.ActinicVersion.
   ''' </summary>
   Private Shared Function FillDataRecord(ByVal myDataRecord As IDataRecord) As Product
      ' A new object on each call, so rows never share a Product.
      Dim aProduct As New Product
      ' Every column is read by name, so the column order returned by SELECT * does not matter. A
      ' NULL column is skipped, leaving that property at whatever New Product gave it rather than
      ' failing the cast.
      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Magic number")) Then
         ' CType accepts whatever numeric type the driver returns for the column, where GetInt32
         ' would need the value to be an Int32 already.
         aProduct.MagicNumber = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("Magic number")), Integer)
      End If

      ' Each column is looked up by name twice: once for the NULL test and once for the read. Both
      ' lookups must succeed.
      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Version")) Then
         aProduct.Version = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("Version")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Update prog version no")) Then
         ' Text columns use GetString, which expects the driver to hand back a string. Numeric
         ' columns go through CType instead.
         aProduct.ProgVersionNumber = myDataRecord.GetString(myDataRecord.GetOrdinal("Update prog version no"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Update count")) Then
         aProduct.UpdateCount = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("Update count")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Last update")) Then
         ' LastUpdate is read as a string, so no date parsing or conversion happens here.
         aProduct.LastUpdate = myDataRecord.GetString(myDataRecord.GetOrdinal("Last update"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("IP Address")) Then
         aProduct.IpAddress = myDataRecord.GetString(myDataRecord.GetOrdinal("IP Address"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Status")) Then
         aProduct.Status = myDataRecord.GetString(myDataRecord.GetOrdinal("Status"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Catalog reference")) Then
         aProduct.CatalogReference = myDataRecord.GetString(myDataRecord.GetOrdinal("Catalog reference"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nParentSectionID")) Then
         aProduct.nParentSectionID = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nParentSectionID")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Product sequence")) Then
         aProduct.ProductSequence = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("Product sequence")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Product Reference")) Then
         ' Product Reference is the value GetItem, Update and UpdateByParentSectionID match on.
         aProduct.ProductReference = myDataRecord.GetString(myDataRecord.GetOrdinal("Product Reference"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Full description")) Then
         aProduct.FullDescription = myDataRecord.GetString(myDataRecord.GetOrdinal("Full description"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Price")) Then
         ' If the driver returns a fractional value, CType to Integer rounds it to the nearest
         ' whole number, with halves going to the even neighbour. For example, 2.5 gives 2 and 3.5
         ' gives 4.
         aProduct.Price = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("Price")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Can be ordered online")) Then
         ' Flags use GetBoolean. Unlike the CType reads, it expects the driver to deliver the
         ' column already as a Boolean.
         aProduct.CanBeOrdered = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("Can be ordered online"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Max quantity orderable")) Then
         aProduct.MaxQuantityOrderable = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("Max quantity orderable")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Min quantity orderable")) Then
         aProduct.MinQuantityOrderable = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("Min quantity orderable")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("TaxTreatment")) Then
         aProduct.TaxTreatment = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("TaxTreatment")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sDetailLinkText")) Then
         aProduct.sDetailLinkText = myDataRecord.GetString(myDataRecord.GetOrdinal("sDetailLinkText"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bSuppressHtml")) Then
         aProduct.bSuppressHTML = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bSuppressHtml"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sProductTemplate")) Then
         aProduct.sProductTemplate = myDataRecord.GetString(myDataRecord.GetOrdinal("sProductTemplate"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("ShippingOpaqueData")) Then
         aProduct.ShippingOpaqueData = myDataRecord.GetString(myDataRecord.GetOrdinal("ShippingOpaqueData"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sPriceText")) Then
         aProduct.sPriceText = myDataRecord.GetString(myDataRecord.GetOrdinal("sPriceText"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sButtonText")) Then
         aProduct.sButtonText = myDataRecord.GetString(myDataRecord.GetOrdinal("sButtonText"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sAlternateForRef")) Then
         aProduct.sAlternateForRef = myDataRecord.GetString(myDataRecord.GetOrdinal("sAlternateForRef"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nAttributeGroupID")) Then
         aProduct.nAttributeGroupID = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nAttributeGroupID")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bUseExternalData")) Then
         aProduct.bUseExternalData = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bUseExternalData"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bStockEnabled")) Then
         aProduct.bStockEnabled = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bStockEnabled"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nStockOnHand")) Then
         aProduct.nStockOnHand = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nStockOnHand")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nStockWarn")) Then
         aProduct.nStockWarn = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nStockWarn")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nStockSuspend")) Then
         aProduct.nStockSuspend = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nStockSuspend")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sVariantOfRef")) Then
         aProduct.sVariantOfRef = myDataRecord.GetString(myDataRecord.GetOrdinal("sVariantOfRef"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bHasSubItems")) Then
         aProduct.bHasSubItems = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bHasSubItems"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nPricingModel")) Then
         aProduct.nPricingModel = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nPricingModel")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sReportDescription")) Then
         aProduct.sReportDescription = myDataRecord.GetString(myDataRecord.GetOrdinal("sReportDescription"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nPrintSequence")) Then
         aProduct.nPrintSequence = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nPrintSequence")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sTax1OpaqueData")) Then
         aProduct.sTax1OpaqueData = myDataRecord.GetString(myDataRecord.GetOrdinal("sTax1OpaqueData"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sTax2OpaqueData")) Then
         aProduct.sTax2OpaqueData = myDataRecord.GetString(myDataRecord.GetOrdinal("sTax2OpaqueData"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bShipSeparately")) Then
         aProduct.bShipSeparately = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bShipSeparately"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nMinYearValue")) Then
         aProduct.nMinYearValue = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nMinYearValue")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nMaxYearValue")) Then
         aProduct.nMaxYearValue = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nMaxYearValue")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bGeneratePopupPage")) Then
         aProduct.bGeneratePopupPage = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bGeneratePopupPage"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoLayout")) Then
         aProduct.sExtendedInfoLayout = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoLayout"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoText")) Then
         aProduct.sExtendedInfoText = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoText"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoWidth")) Then
         ' Width and height are read as strings, not numbers, and are assigned as they are.
         aProduct.sExtendedInfoWidth = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoWidth"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoHeight")) Then
         aProduct.sExtendedInfoHeight = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoHeight"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoPage")) Then
         aProduct.sExtendedInfoPage = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoPage"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bNoOrderLineForMainProduct")) Then
         aProduct.bNoOrderLineForMainProduct = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bNoOrderLineForMainProduct"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Date prompt text")) Then
         aProduct.DatePromptText = myDataRecord.GetString(myDataRecord.GetOrdinal("Date prompt text"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Other info prompt")) Then
         aProduct.OtherInfoPrompt = myDataRecord.GetString(myDataRecord.GetOrdinal("Other info prompt"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bAutoShip")) Then
         aProduct.bAutoShip = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bAutoShip"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nGroupID")) Then
         aProduct.nGroupID = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nGroupID")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nProductType")) Then
         ' A value of 2 here is what GetFragmentList filters on.
         aProduct.nProductType = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nProductType")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sOriginalProdRef")) Then
         aProduct.sOriginalProdRef = myDataRecord.GetString(myDataRecord.GetOrdinal("sOriginalProdRef"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nDuplicateIndex")) Then
         aProduct.nDuplicateIndex = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nDuplicateIndex")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sLinkedItemID")) Then
         aProduct.sLinkedItemID = myDataRecord.GetString(myDataRecord.GetOrdinal("sLinkedItemID"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nLinkedItemType")) Then
         aProduct.nLinkedItemType = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nLinkedItemType")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bLinked")) Then
         aProduct.bLinked = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bLinked"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sFragmentText")) Then
         aProduct.sFragmentText = myDataRecord.GetString(myDataRecord.GetOrdinal("sFragmentText"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bImageClickable")) Then
         aProduct.bImageClickable = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bImageClickable"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sLinkText")) Then
         aProduct.sLinkText = myDataRecord.GetString(myDataRecord.GetOrdinal("sLinkText"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sLayoutID")) Then
         aProduct.sLayoutID = myDataRecord.GetString(myDataRecord.GetOrdinal("sLayoutID"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sFragmentImage")) Then
         aProduct.sFragmentImage = myDataRecord.GetString(myDataRecord.GetOrdinal("sFragmentImage"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bExcludeFromFroogle")) Then
         aProduct.bExcludeFromFroogle = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bExcludeFromFroogle"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nContentCategory")) Then
         aProduct.nContentCategory = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nContentCategory")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bIncludeInBestSellers")) Then
         aProduct.bIncludeInBestSellers = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bIncludeInBestSellers"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bIncludeInNewProducts")) Then
         aProduct.bIncludeInNewProducts = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bIncludeInNewProducts"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bIncludeInAlsoBought")) Then
         aProduct.bIncludeInAlsoBought = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bIncludeInAlsoBought"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bExcludeFromShippingCalc")) Then
         aProduct.bExcludeFromShippingCalc = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bExcludeFromShippingCalc"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bShareWithEpos")) Then
         aProduct.bShareWithEpos = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bShareWithEpos"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sBarcode")) Then
         aProduct.sBarcode = myDataRecord.GetString(myDataRecord.GetOrdinal("sBarcode"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bShipSupplAppliedOnce")) Then
         aProduct.bShipSupplAppliedOnce = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bShipSupplAppliedOnce"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bHandSupplAppliedOnce")) Then
         aProduct.bHandSupplAppliedOnce = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bHandSupplAppliedOnce"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("dShippingSupplement")) Then
         ' Both supplement columns use the same CType-to-Integer conversion as Price, with the
         ' same rounding of any fraction.
         aProduct.dShippingSupplement = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("dShippingSupplement")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("dHandlingSupplement")) Then
         aProduct.dHandlingSupplement = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("dHandlingSupplement")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sAltWeight")) Then
         aProduct.sAltWeight = myDataRecord.GetString(myDataRecord.GetOrdinal("sAltWeight"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sShippingCategory")) Then
         aProduct.sShippingCategory = myDataRecord.GetString(myDataRecord.GetOrdinal("sShippingCategory"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nShippingQuantity")) Then
         aProduct.nShippingQuantity = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nShippingQuantity")), Integer)
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sDDFileName")) Then
         aProduct.sDDFileName = myDataRecord.GetString(myDataRecord.GetOrdinal("sDDFileName"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Short description")) Then
         aProduct.ShortDescription = myDataRecord.GetString(myDataRecord.GetOrdinal("Short description"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("Image FileName")) Then
         aProduct.ImageFileName = myDataRecord.GetString(myDataRecord.GetOrdinal("Image FileName"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sThumbnailImage")) Then
         aProduct.sThumbnailImage = myDataRecord.GetString(myDataRecord.GetOrdinal("sThumbnailImage"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sDetailUrlOrFile")) Then
         aProduct.sDetailUrlOrFile = myDataRecord.GetString(myDataRecord.GetOrdinal("sDetailUrlOrFile"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoImage")) Then
         aProduct.sExtendedInfoImage = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoImage"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sFragmentTitle")) Then
         aProduct.sFragmentTitle = myDataRecord.GetString(myDataRecord.GetOrdinal("sFragmentTitle"))
      End If

      If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sCreateDate")) Then
         ' sCreateDate is the last column read under every setting. Anything after this point is
         ' read only for particular ActinicVersion values.
         aProduct.sCreateDate = myDataRecord.GetString(myDataRecord.GetOrdinal("sCreateDate"))
      End If

      ' GetOrdinal throws when a column does not exist in the row, so these reads are gated on
      ' ActinicVersion. The setting must describe the database actually being read, and the
      ' version lists in these three blocks must match those used when building the Update
      ' statement.
      If My.Settings.ActinicVersion = "Catalog9" Or My.Settings.ActinicVersion = "Catalog10" Or My.Settings.ActinicVersion = "Catalog11" Then
         ' Catalog9, Catalog10 and Catalog11 read these four. Under 2013, 2014 or any other value,
         ' these properties keep whatever New Product gave them.
         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sPreviousRef")) Then
            aProduct.sPreviousRef = myDataRecord.GetString(myDataRecord.GetOrdinal("sPreviousRef"))
         End If
         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sPreviousShortDescription")) Then
            aProduct.sPreviousShortDescription = myDataRecord.GetString(myDataRecord.GetOrdinal("sPreviousShortDescription"))
         End If
         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nPreviousProductEntryFlags")) Then
            aProduct.nPreviousProductEntryFlags = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nPreviousProductEntryFlags")), Integer)
         End If
         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nCostPrice")) Then
            aProduct.nCostPrice = CType(myDataRecord.GetValue(myDataRecord.GetOrdinal("nCostPrice")), Integer)
         End If
      End If

      ' Only Catalog10 reads the Boolean bDisplayBy* columns. Catalog11, 2013 and 2014 read the
      ' integer nDisplayBy* columns in the next block instead, so a change to one list does not
      ' carry over to the other.
      If My.Settings.ActinicVersion = "Catalog10" Then
           ' Reached only under Catalog10, which by now has also read the four previous-reference
           ' and cost columns above.
           If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bDisplayByImage")) Then
            aProduct.bDisplayByImage = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bDisplayByImage"))
           End If

           If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bDisplayByLink")) Then
            aProduct.bDisplayByLink = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bDisplayByLink"))
           End If

           If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bDisplayByButton")) Then
            aProduct.bDisplayByButton = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bDisplayByButton"))
           End If

           If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sExtendedInfoLinkText")) Then
            aProduct.sExtendedInfoLinkText = myDataRecord.GetString(myDataRecord.GetOrdinal("sExtendedInfoLinkText"))
           End If

      End If

      ' Catalog11 falls into both this block and the previous-reference block above, while 2013
      ' and 2014 fall only into this one.
      If My.Settings.ActinicVersion = "Catalog11" Or My.Settings.ActinicVersion = "2013" Or My.Settings.ActinicVersion = "2014" Then
         ' Under 2013 and 2014, this is the only gated block that runs. Catalog11 runs it after
         ' the previous-reference block.
         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bGenerateSingleProductPage")) Then
            aProduct.bGenerateSingleProductPage = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bGenerateSingleProductPage"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sSingleProductPageName")) Then
            aProduct.sSingleProductPageName = myDataRecord.GetString(myDataRecord.GetOrdinal("sSingleProductPageName"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sSingleProductPageTitle")) Then
            aProduct.sSingleProductPageTitle = myDataRecord.GetString(myDataRecord.GetOrdinal("sSingleProductPageTitle"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sSPPMetaDescription")) Then
            aProduct.sSPPMetaDescription = myDataRecord.GetString(myDataRecord.GetOrdinal("sSPPMetaDescription"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sSPPMetaKeyWords")) Then
            aProduct.sSPPMetaKeyWords = myDataRecord.GetString(myDataRecord.GetOrdinal("sSPPMetaKeyWords"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bSPPIncludeInSiteMap")) Then
            aProduct.bSPPIncludeInSiteMap = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bSPPIncludeInSiteMap"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nDisplayByImage")) Then
            ' GetInt32 expects the driver to return an Int32, unlike the CType reads above. The
            ' three integer display columns in this block therefore get no numeric conversion.
            aProduct.nDisplayByImage = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nDisplayByImage"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nDisplayByLink")) Then
            aProduct.nDisplayByLink = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nDisplayByLink"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("nDisplayByProductName")) Then
            aProduct.nDisplayByProductName = myDataRecord.GetInt32(myDataRecord.GetOrdinal("nDisplayByProductName"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bSPPDisplayExtInfoByImage")) Then
            aProduct.bSPPDisplayExtInfoByImage = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bSPPDisplayExtInfoByImage"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bSPPDisplayExtInfoByBtn")) Then
            aProduct.bSPPDisplayExtInfoByBtn = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bSPPDisplayExtInfoByBtn"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("bSPPDisplayExtInfoByLink")) Then
            aProduct.bSPPDisplayExtInfoByLink = myDataRecord.GetBoolean(myDataRecord.GetOrdinal("bSPPDisplayExtInfoByLink"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sSPPDisplayExtInfoByLinkTxt")) Then
            aProduct.sSPPDisplayExtInfoByLinkTxt = myDataRecord.GetString(myDataRecord.GetOrdinal("sSPPDisplayExtInfoByLinkTxt"))
         End If

         If Not myDataRecord.IsDBNull(myDataRecord.GetOrdinal("sProductListLinkText")) Then
            aProduct.sProductListLinkText = myDataRecord.GetString(myDataRecord.GetOrdinal("sProductListLinkText"))
         End If

      End If

      ' Cleared after all the assignments above, so a freshly read record starts out reporting no
      ' pending changes.
      aProduct.HasChanged = False
      ' The returned Product holds plain values copied out of the record. It does not depend on
      ' the reader, which is disposed once the caller's loop ends.
      Return aProduct
   End Function
End Class
End Namespace
