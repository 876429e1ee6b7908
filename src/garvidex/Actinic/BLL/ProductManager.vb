' Business-layer entry points for products: most methods pass a connection string straight to
' ProductDB, and the rest filter, compare or save in memory. The text-match methods load every
' product through GetList and filter the list locally, so each call reads the whole catalogue.
' Saving goes through Save, which asks DoesProductExist by ProductReference to choose Update or
' Insert and then writes the product's user-defined properties through UserDefinedPropertyManager.
' Update skips any product whose HasChanged is false. The two report methods run on a form's
' BackgroundWorker, reporting percent progress and stopping when cancellation is pending.
Imports peldeTro.garvidex.Actinic.DAL
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BLL
Public Class ProductManager
    ''' <summary>
    ''' Adds 1 to every product's Price and calls Update for each one, joining the Boolean results
    ''' into one string that starts with the separator. For example, two products give ", True,
    ''' True". Update writes nothing and yields False for a product whose HasChanged is false.
    ''' </summary>
    Public Shared Function Runtest(ByVal myConnectionString As String) As String
        ''add 1.00 to products for testing
        Dim prodList As ProductList
        Dim strRes As String = String.Empty
        
        prodList = GetList(myConnectionString)
        
        Dim aProduct As Product
        
        For Each aProduct In prodList
            aProduct.Price = aProduct.Price + 1
            strRes += ", " + Update(myConnectionString, aProduct).ToString
        Next


        Return strRes
        
        
    End Function

    Public Shared Function GetList(ByVal myConnectionString As String) As ProductList

        Dim newList As New ProductList
        newList = ProductDB.GetList(myConnectionString)
        Return newList


    End Function
    Public Shared Function GetFragmentList(ByVal myConnectionString As String) As ProductFragmentList
        Return ProductDB.GetFragmentList(myConnectionString)
    End Function

    Public Shared Function GetProductListOfProductsWithPermutations(ByVal myConnectionString As String) As ProductList
        Dim newList As New ProductList
        Dim prodRefList As List(Of String)
        ' This works in two steps: it first collects the references of products that have a
        ' Permutation-type property, then fetches the products for that whole reference list in
        ' one DAL call.
        prodRefList = ProductPropertyDB.GetProdRefListBynType(myConnectionString, ProductPropertyType.Permutation)


        newList = ProductDB.GetProductByProdRefString(myConnectionString, prodRefList)
        Return newList


    End Function
    Public Shared Function GetProductOriginalList(ByVal myConnectionString As String) As ProductList

        Dim newList As New ProductList
        newList = ProductDB.GetProductOriginalList(myConnectionString)
        Return newList


    End Function
    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal ProductReference As String) As Product
        Dim aProduct As New Product
        ' A blank reference skips the database and returns a new, empty Product. VB string
        ' comparison treats Nothing as equal to "", so a Nothing reference takes the same path.
        If ProductReference <> "" Then
            aProduct = ProductDB.GetItem(myConnectionString, ProductReference)
        End If
        Return aProduct


    End Function
    ''' <summary>
    ''' returns the list of duplicated products
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetDuplicateProductList(ByVal myConnectionString As String) As ProductList
        Dim newProductList As New ProductList
        newProductList = ProductDB.GetDuplicateProductList(myConnectionString)
        Return newProductList
    End Function
    ''' <summary>
    ''' returns products with matches in the short description
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="match"></param>
    ''' <param name="BlCaseSensitive"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetProdShortDescriptionMatch(ByVal myConnectionString As String, _
                                          ByVal match As String, Optional ByVal BlCaseSensitive As Boolean = False) As ProductList
        ' Filters in memory after loading every product. Without case sensitivity both sides are
        ' lower-cased, so match "Red" finds "red shirt". An empty match is contained in every
        ' string, so it returns all products.
        Dim ProdList As ProductList = GetList(myConnectionString)
        Dim resultList = New ProductList
      
        For Each aProd As Product In ProdList

            If BlCaseSensitive Then
                If aProd.ShortDescription.Contains(match) Then
                    resultList.Add(aProd)

                End If
            Else

                If aProd.ShortDescription.ToLower.Contains(match.ToLower) Then
                    resultList.Add(aProd)

                End If

            End If
            
        Next
        Return resultList


    End Function
    ''' <summary>
    ''' returns a product list of products with product refs ending with endsWith
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="endsWith"></param>
    ''' <param name="BlCaseSensitive"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetProdRefEndsWith(ByVal myConnectionString As String, _
                                               ByVal endsWith As String, Optional ByVal BlCaseSensitive As Boolean = False) As ProductList
        ' Uses the same in-memory filter as the short description match, applied to the end of
        ' ProductReference. For example, endsWith "-xl" matches "TS01-XL" when the match is
        ' case-insensitive. An empty endsWith matches every product.
        Dim ProdList As ProductList = GetList(myConnectionString)
        Dim resultList = New ProductList

        For Each aProd As Product In ProdList
            If BlCaseSensitive Then
                If aProd.ProductReference.EndsWith(endsWith) Then
                    resultList.Add(aProd)

                End If
            Else

                If aProd.ProductReference.ToLower.EndsWith(endsWith.ToLower) Then
                    resultList.Add(aProd)

                End If

            End If

        Next
        Return resultList
    End Function

    ''' <summary>
    ''' returns a product list of products with product refs starting with startsWith
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="startsWith"></param>
    ''' <param name="BlCaseSensitive"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetProdRefStartsWith(ByVal myConnectionString As String, _
                                  ByVal startsWith As String, Optional ByVal BlCaseSensitive As Boolean = False) As ProductList
        ' Applies the prefix version of the same filter, so startsWith "ts" matches "TS01-XL"
        ' case-insensitively. An empty startsWith matches every product.
        Dim ProdList As ProductList = GetList(myConnectionString)
        Dim resultList = New ProductList

        For Each aProd As Product In ProdList
            If BlCaseSensitive Then
                If aProd.ProductReference.StartsWith(startsWith) Then
                    resultList.Add(aProd)

                End If
            Else

                If aProd.ProductReference.ToLower.StartsWith(startsWith.ToLower) Then
                    resultList.Add(aProd)

                End If

            End If

        Next
        Return resultList
    End Function

    Public Shared Function GetDuplicateProductListByProdRef(ByVal myConnectionString As String, ByVal ProdRef As String) As ProductList
        Dim newProductList As New ProductList
        newProductList = ProductDB.GetDuplicateProductListByProdRef(myConnectionString, ProdRef)
        Return newProductList

    End Function

    
    
    ''' <summary>
    ''' Compares the original product lists from the form's two database connections and lists each
    ''' reference found in both, one per line, followed by the match count. The nested loops make c
    ''' × c2 comparisons, and a reference that repeats in either list is counted once per matching
    ''' pair.
    ''' </summary>
    Public Shared Function ReportOnDuplicateReferences(ByRef myForm As MainForm) As String
        Dim albl As String = String.Empty

        Dim myCounter As Integer = 0
        Dim ProductOriginalList As ProductList
        Dim ProductOriginalList2 As ProductList

        ProductOriginalList = GetProductOriginalList(myForm.myDatabaseManager.ConnString)
        ProductOriginalList2 = GetProductOriginalList(myForm.myDatabaseManager2.ConnString)
        Dim c As Integer = ProductOriginalList.Count
        Dim c2 As Integer = ProductOriginalList2.Count
        Dim myCounter2 As Integer = 0
        

        For Each aProd As Product In ProductOriginalList
            For Each bProd As Product In ProductOriginalList2
                ' Matching is exact and case-sensitive on ProductReference.
                If bProd.ProductReference = aProd.ProductReference Then

                    albl += bProd.ProductReference + vbCrLf
                    myCounter += 1
                End If

            Next
            ' Cancellation is checked once per outer product. When it is pending, the loop ends
            ' and the partial report is still returned with the count so far.
            If myForm.BackgroundWorker1.CancellationPending Then
                myForm.BackgroundWorker1.CancelAsync()
                Exit For
            End If
            ' Progress is reported before myCounter2 is incremented, so with c = 4 the values sent
            ' are 0, 25, 50 and 75, and 100 is never sent. An empty first list skips the loop, so
            ' the division by c = 0 never runs.
            myForm.BackgroundWorker1.ReportProgress(CInt(myCounter2 / c * 100))
            myCounter2 += 1
        Next



        albl +=  vbCrLf + vbCrLf + " There have been " + CStr(myCounter) + " product references matched"
        Return albl
    End Function
    ''' <summary>
    ''' Walks the original product list from the connection held by My.Forms.ActinicImporterForm,
    ''' not by myForm. It counts products with the same progress and cancellation handling as
    ''' ReportOnDuplicateReferences, and the returned text gives that count.
    ''' </summary>
    Public Shared Function ImportProductsFromCSV(ByRef myForm As ActinicImporterModalPopupProgressForm) As String
        Dim albl As String = String.Empty

        Dim myCounter As Integer = 0
        
        Dim ProductOriginalList As ProductList

        ProductOriginalList = GetProductOriginalList(My.Forms.ActinicImporterForm.myDatabaseManager.ConnString)
       
        Dim c As Integer = ProductOriginalList.Count
       
        Dim myCounter2 As Integer = 0


        For Each aProduct As Product In ProductOriginalList
            ' The counter is incremented before the cancellation check, so the product at which
            ' cancellation is seen is included in the count.
            myCounter += 1
            If myForm.BackgroundWorker1.CancellationPending Then
                myForm.BackgroundWorker1.CancelAsync()
                Exit For
            End If
            myForm.BackgroundWorker1.ReportProgress(CInt(myCounter2 / c * 100))
            myCounter2 += 1
        Next



        albl += vbCrLf + vbCrLf + " There have been " + CStr(myCounter) + " product references matched"
        Return albl
    End Function

    ''' <summary>
    ''' Each user-defined property is saved before the product row is inserted. The result reflects
    ''' only ProductDB.Insert, not the property saves.
    ''' </summary>
    Public Shared Function Insert(ByVal myConnectionstring As String, _
                   ByVal aProduct As Product) As Boolean

        'save the udvs for this prod
        For Each aUd As UserDefinedProperty In aProduct.UDPList
            UserDefinedPropertyManager.Save(myConnectionstring, aUd)

        Next


        Return ProductDB.Insert(myConnectionstring, aProduct)

    End Function

    ''' <summary>
    ''' False means either that there was no change to write or that ProductDB.Update returned
    ''' False, so callers cannot tell the two cases apart.
    ''' </summary>
    Public Shared Function Update(ByVal myConnectionstring As String, _
                                  ByVal aProduct As Product) As Boolean
        'first check if anything actually needs updating
        If aProduct.HasChanged Then
            Return ProductDB.Update(myConnectionstring, aProduct)
        Else
            Return False
        End If

    End Function

    Public Shared Function Save(ByVal myConnectionString As String, _
                     ByVal aProduct As Product) As Boolean

        Dim success As Boolean = False
        ' Existence is decided by ProductReference alone. A product whose reference is already
        ' stored goes to Update, which still skips it if HasChanged is false.
        If DoesProductExist(myConnectionString, aProduct.ProductReference) = True Then
            success = Update(myConnectionString, aProduct)
        Else
            success = Insert(myConnectionString, aProduct)
        End If
        'save all of its udvs
        For Each aUd As UserDefinedProperty In aProduct.UDPList
            ' Properties are saved on both paths, and their results do not affect the returned
            ' value.
            UserDefinedPropertyManager.Save(myConnectionString, aUd)
        Next
        Return success

    End Function

    ''' <summary>
    ''' Only changed products are saved, and success holds the result of the last one saved. For
    ''' example, three changed products where only the last succeeds return True. A list with no
    ''' changed products, or with no items, returns False.
    ''' </summary>
    Public Shared Function Save(ByVal myConnectionString As String, ByVal aProdList As ProductList) As Boolean
        Dim success As Boolean = False

        For Each iProd As Product In aProdList
            If iProd.HasChanged Then
                success = Save(myConnectionString, iProd)
            End If
        Next
        Return success
    End Function

    ''' <summary>
    ''' There is no HasChanged filter here: every product goes through Insert. The return value is
    ''' the last product's result, or False for an empty list.
    ''' </summary>
    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aProdList As ProductList) As Boolean
        Dim success As Boolean = False

        For Each iProd As Product In aProdList

            success = Insert(myConnectionString, iProd)

        Next
        Return success

    End Function


    Public Shared Function GetListBySectionID(ByVal SectionID As Integer, ByVal myConnectionString As String) As ProductList
        Return ProductDB.GetListBySectionID(SectionID, myConnectionString)

    End Function

    Public Shared Function DoesProductExist(ByVal myConnectionString As String, ByVal productReference As String) As Boolean


        Return ProductDB.DoesProductExist(myConnectionString, productReference)


    End Function
    ''' <summary>
    ''' These are Comparison functions for List.Sort. The DESC versions swap the arguments to
    ''' reverse the order.
    ''' </summary>
    Public Shared Function sortAlphabeticallyASC(ByVal x As Product, ByVal y As Product) As Integer

        Return x.ShortDescription.CompareTo(y.ShortDescription)
    End Function

    Public Shared Function sortAlphabeticallyDESC(ByVal x As Product, ByVal y As Product) As Integer

        Return y.ShortDescription.CompareTo(x.ShortDescription)
    End Function

    Public Shared Function sortPriceASC(ByVal x As Product, ByVal y As Product) As Integer

        Return x.Price.CompareTo(y.Price)
    End Function

    Public Shared Function sortPriceDESC(ByVal x As Product, ByVal y As Product) As Integer

        Return y.Price.CompareTo(x.Price)
    End Function
End Class
End Namespace
