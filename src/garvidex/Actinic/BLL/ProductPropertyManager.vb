Imports peldeTro.garvidex.Actinic.DAL
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BLL
''' <summary>
''' Business rules for product property rows. Save decides between insert and update using the -1
''' (or 0) key sentinel.
''' </summary>
Public Class ProductPropertyManager


    ''' <summary>
    ''' retrieves a list of all product properties from the database
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetList(ByVal myConnectionString As String) As ProductPropertyList

        Dim newList As New ProductPropertyList
        newList = ProductPropertyDB.GetList(myConnectionString)
        Return newList


    End Function
    Public Shared Function Insert(ByVal myConnectionstring As String, _
                 ByVal aProductProperty As ProductProperty) As Boolean

        Return ProductPropertyDB.Insert(myConnectionstring, aProductProperty)

    End Function

    Public Shared Function Update(ByVal myConnectionstring As String, _
                                  ByVal aProductProperty As ProductProperty) As Boolean
        Return ProductPropertyDB.Update(myConnectionstring, aProductProperty)

    End Function

    Public Shared Function GetItem(ByVal myConnectionstring As String, _
                            ByVal nPropertyID As Integer) As ProductProperty
        Return ProductPropertyDB.GetItem(myConnectionstring, nPropertyID)

    End Function

    Public Shared Function Delete(ByVal myConnectionstring As String, _
                                  ByVal aProductProperty As ProductProperty) As Boolean


        Return ProductPropertyDB.Delete(myConnectionstring, aProductProperty)


    End Function

    ''' <summary>
    ''' retrieves a list of all product properrtys of a given type Actinic.BOL.ProductPropertyType from the database
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetListBynType(ByVal myConnectionString As String, _
                                          ByVal nType As Integer) As ProductPropertyList


        Return ProductPropertyDB.GetListBynType(myConnectionString, nType)


    End Function

    ''' <summary>
    ''' retrieves a list of all product properrtys of a given type Actinic.BOL.ProductPropertyType from the database
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetListByProdRefnType(ByVal myConnectionString As String, _
                                          ByVal ProdRef As String, ByVal nType As Integer) As ProductPropertyList


        Return ProductPropertyDB.GetListByProdRefnType(myConnectionString, ProdRef, nType)

    End Function

    ''' <summary>
    ''' if this product property has a nPropertyID of -1 then we have not looked to see if it already exist in the
    ''' database. It is clearly a product property with no pk. It could exist.
    ''' if OverrideCheck = true, then even though the nPropertyID = -1, no check for existance will be made. This is used if we already know the propery does not exist.
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="aProductProperty"></param>
    ''' <param name="OverrideCheck"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Save(ByVal myConnectionString As String, ByVal aProductProperty As ProductProperty, Optional ByVal OverrideCheck As Boolean = False) As Boolean

        Try

            ' An nPropertyID of -1, or the 0 a new ProductProperty starts with, marks a property with
            ' no key yet. Any other value is treated as an existing row and updated without a lookup.
            If aProductProperty.nPropertyID > 0 Then
                Update(myConnectionString, aProductProperty)

            Else

                Dim nExistingPropertyID As Integer = -1
                'check to see if it actually exists in the db and update it if it does
                If OverrideCheck = False Then
                    nExistingPropertyID = DoesProductPropertyExist(myConnectionString, aProductProperty)
                End If


                If nExistingPropertyID <> -1 Then
                    'it exists
                    aProductProperty.nPropertyID = nExistingPropertyID
                    ' The found key is set on aProductProperty first so that Update targets that
                    ' row.
                    Update(myConnectionString, aProductProperty)
                Else
                    'insert it
                    Insert(myConnectionString, aProductProperty)

                End If

            End If

            ' True means only that no exception was thrown. The results of Update and Insert are
            ' not checked.
            Return True
        Catch ex As Exception

            ' Any exception from the lookup, Update or Insert is swallowed and reported as False.
            Return False

        End Try
    End Function

    Public Shared Function Save(ByVal myConnectionString As String, ByVal aProductPropertyList As ProductPropertyList, Optional ByVal OverrideCheck As Boolean = False) As Boolean
        Dim success As Boolean = aProductPropertyList.Count > 0

        For Each iprodProp As ProductProperty In aProductPropertyList

            ' Every property is saved; one failure makes the result False. An empty list returns
            ' False.
            If Not Save(myConnectionString, iprodProp, OverrideCheck) Then success = False

        Next
        Return success

    End Function
    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aProductPropertyList As ProductPropertyList) As Boolean
        Dim success As Boolean = aProductPropertyList.Count > 0

        For Each iprodProp As ProductProperty In aProductPropertyList

            ' Every property is inserted; one failure makes the result False. An empty list
            ' returns False.
            If Not Insert(myConnectionString, iprodProp) Then success = False

        Next
        Return success

    End Function

    ''' <summary>
    ''' Checks if a product property exists, based on ProdRef, Ptype, 
    ''' and svalue and relxml, which ever are not "". 
    ''' then returns the existing propid. if not found, returns -1
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="aProdProp"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function DoesProductPropertyExist(ByVal myConnectionString As String, ByVal aProdProp As ProductProperty) As Integer


        ' Save relies on -1 meaning no match.
        Return ProductPropertyDB.DoesProductPropertyExist(myConnectionString, aProdProp)


    End Function


End Class
End Namespace
