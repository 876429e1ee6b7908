' Typed list of products with counts by product type, hidden and deleted counts, and lookup by
' product reference. The three type counts are kept in private fields, and each property getter
' refills its field by rescanning the list before returning it. The hidden and deleted counts are
' computed and returned directly. GetProductByReference searches through the nested
' ProductReferencePredicateClass.
Imports System
Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class ProductList
    Inherits Generic.List(Of Product)
'-----------------------------------------------------------------------------

    '-------------------------------------------------------------------------
    ' Properties
    '-------------------------------------------------------------------------
#Region "Properties"

    ''' <summary>
    ''' These fields are scratch results: each one is correct only right after its property getter
    ''' has rerun the matching Set method.
    ''' </summary>
    Private _normalProductCount As Int32 = 0
    Private _duplicateProductCount As Int32 = 0
    Private _productFragmentCount As Int32


    Public ReadOnly Property NormalProductCount() As Int32
        Get
            ' Rescanning on each read keeps the count right after items are added or removed, at
            ' the cost of a full pass per read.
            SetNormalProductCount()
            Return _normalProductCount
        End Get
    End Property

    Public ReadOnly Property DuplicateProductCount() As Int32
        Get
            SetDuplicateProductCount()
            Return _duplicateProductCount
        End Get
    End Property

    Public ReadOnly Property ProductFragmentCount() As Int32
        Get
            SetProductFragmentCount()
            Return _productFragmentCount
        End Get
    End Property

    Public ReadOnly Property HiddenProductCount() As Int32
        Get
            Return GetHiddenProductCount()
        End Get
    End Property

    Public ReadOnly Property DeletedProductCount() As Int32
        Get
            Return GetDeletedProductCount()
        End Get
    End Property

#End Region

    '-------------------------------------------------------------------------
    'Method
    '-------------------------------------------------------------------------
#Region "Function"

    ''' <summary>
    ''' Collects every product whose ProductReference equals prodRef, copies them into a new
    ''' ProductList and takes the first one; if several share the reference, the earliest in list
    ''' order wins.
    ''' </summary>
    Function GetProductByReference(ByVal prodRef As String) As Product
        Dim prodRefPredicate As New ProductReferencePredicateClass(prodRef)
        Dim returnProdList As List(Of Product)
        Dim prodList As New ProductList
        Dim returnProduct As New Product
        'Finding all the products with a similar item ref.
        returnProdList = [FindAll](AddressOf prodRefPredicate.PredicateFunction)
        'Adding all the products in a new list
        For Each bPlan As Product In returnProdList
            prodList.Add(bPlan)
        Next
        'There should be one matching product as the ItemRef is a unique key in the XML file.
        If prodList.Count > 0 Then
            returnProduct = prodList.Item(0)
        End If
        If Not IsNothing(returnProduct) Then
            Return returnProduct
        End If
        Return Nothing
    End Function

    Function GetHiddenProductCount() As Int32
        Dim total As Int32 = 0
        For Each currentProduct As Product In Me
            ' Hidden means bSuppressHTML is set, whatever the product's type or status, so a
            ' hidden product is also counted in its type count.
            If currentProduct.bSuppressHTML Then
                total = total + 1
            End If
        Next
        Return total
    End Function

    Function GetDeletedProductCount() As Int32
        Dim total As Int32 = 0
        For Each currentProduct As Product In Me
            If currentProduct.Status = "D" Then
                total = total + 1
            End If
        Next
        Return total
    End Function

    Private Sub SetNormalProductCount()
        _normalProductCount = 0
        For Each currentProduct As Product In Me
            ' Example: products of type 0, 0, 1 and 2 give NormalProductCount 2,
            ' DuplicateProductCount 1 and ProductFragmentCount 1; a type outside 0 to 2 is counted
            ' by none of the three.
            If currentProduct.nProductType = 0 Then
                _normalProductCount += 1
            End If
        Next
    End Sub

    Private Sub SetDuplicateProductCount()
        _duplicateProductCount = 0
        For Each currentProduct As Product In Me
            If currentProduct.nProductType = 1 Then
                _duplicateProductCount += 1
            End If
        Next
    End Sub
    Private Sub SetProductFragmentCount()
        _productFragmentCount = 0
        For Each currentProduct As Product In Me
            If currentProduct.nProductType = 2 Then
                _productFragmentCount += 1
            End If
        Next
    End Sub

#End Region

#Region "Sorting Lists"
'---------------------------------------------------------------------------------------------------------------
'Seach and predicate classes on ProductList Here
'These could be moved and maintained in a generic way but will remain here until a need arises for ease of use.
'---------------------------------------------------------------------------------------------------------------
    Public Class ProductReferencePredicateClass
        Private prodRef As String
        Sub New(ByVal prodRef As String)
            Me.prodRef = prodRef
        End Sub
       
        Function PredicateFunction(ByVal bo As Product) As Boolean
            ' Uses exact string equality, so a reference that differs in spacing does not match.
            Return bo.ProductReference = prodRef
        End Function
    End Class
#End Region

End Class
End Namespace
'=============================================================================
