' Typed list of product properties with counts per property type, a search by product reference
' and a comparer that orders properties by sequence. The five counts live in shared private fields
' written by two paths. Each count property rescans for its own type, while GetTypeCount rescans
' for all five through CountTypes. Whichever ran last decides what the fields hold, so read counts
' only through these members.
Imports System.Collections
Imports System.Collections.Generic

Namespace garvidex.Actinic.BOL

Public Class ProductPropertyList
    Inherits Generic.List(Of ProductProperty)

#Region "Properties"

#Region "privates"
    ''' <summary>
    ''' GetTypeCount refills these counters on every call. The count properties below
    ''' rescan the list and overwrite the same counters.
    ''' </summary>
    Private _priceCount As Int32 = 0
    Private _componentCount As Int32 = 0
    Private _attributeCount As Int32 = 0
    Private _choiceCount As Int32 = 0
    Private _permutationCount As Int32 = 0


#End Region

    Public ReadOnly Property PriceCount() As Int32
        Get
            ' Each count property refills only its own field before returning it, leaving the
            ' other four as they were.
            SetPriceCount()
            Return _priceCount
        End Get


    End Property
    Public ReadOnly Property ComponentCount() As Int32
        Get
            SetComponentCount()
            Return _componentCount

        End Get
    End Property
    Public ReadOnly Property AttributeCount() As Int32
        Get
            SetAttributeCount()
            Return _attributeCount

        End Get
    End Property
    Public ReadOnly Property ChoiceCount() As Int32
        Get
            SetChoiceCount()
            Return _choiceCount


        End Get
    End Property
    Public ReadOnly Property PermutationCount() As Int32
        Get
            SetPermutationCount()
            Return _permutationCount

        End Get
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' Clears the counters, then counts every type in the list.
    ''' </summary>
    Private Sub CountTypes()
        ' All five counters are zeroed first so that counts from an earlier scan do not carry
        ' over.
        _priceCount = 0
        _componentCount = 0
        _attributeCount = 0
        _choiceCount = 0
        _permutationCount = 0
        For Each PropertyItem As ProductProperty In Me
            Select Case PropertyItem.Type
                Case ProductPropertyType.ProductPricing
                    ' += +1 is a plain increment by one; properties of a type outside these five
                    ' cases are skipped.
                    _priceCount += +1
                Case ProductPropertyType.Component
                    _componentCount += +1
                Case ProductPropertyType.Attribute
                    _attributeCount += +1
                Case ProductPropertyType.Choice
                    _choiceCount += +1
                Case ProductPropertyType.Permutation
                    _permutationCount += +1
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Declared without an As clause, so it returns the Int32 count as Object, and a type not
    ''' listed below leaves iCount at 0. Example: a list with two Choice items and one Component
    ''' gives GetTypeCount(Choice) = 2.
    ''' </summary>
    Public Function GetTypeCount(ByVal aType As ProductPropertyType)
        Dim iCount As Int32 = 0
        CountTypes()

        Select Case aType
            Case ProductPropertyType.ProductPricing
                iCount = _priceCount
            Case ProductPropertyType.Component
                iCount = _componentCount
            Case ProductPropertyType.Attribute
                iCount = _attributeCount
            Case ProductPropertyType.Choice
                iCount = _choiceCount
            Case ProductPropertyType.Permutation
                iCount = _permutationCount
        End Select
        Return iCount
    End Function

    Private Sub SetPriceCount()
        _priceCount = 0
        For Each PropertyItem As ProductProperty In Me
            If PropertyItem.Type = ProductPropertyType.ProductPricing Then
                _priceCount += +1
            End If
        Next
    End Sub
    Private Sub SetComponentCount()
        _componentCount = 0
        For Each PropertyItem As ProductProperty In Me
            If PropertyItem.Type = ProductPropertyType.Component Then
                _componentCount += +1
            End If
        Next
    End Sub
    Private Sub SetAttributeCount()
        _attributeCount = 0
        For Each PropertyItem As ProductProperty In Me
            If PropertyItem.Type = ProductPropertyType.Attribute Then
                _attributeCount += +1
            End If
        Next
    End Sub
    Private Sub SetChoiceCount()
        _choiceCount = 0
        For Each PropertyItem As ProductProperty In Me
            If PropertyItem.Type = ProductPropertyType.Choice Then
                _choiceCount += +1
            End If
        Next
    End Sub
    Private Sub SetPermutationCount()
        _permutationCount = 0
        For Each PropertyItem As ProductProperty In Me
            If PropertyItem.Type = ProductPropertyType.Permutation Then
                _permutationCount += +1
            End If
        Next
    End Sub

    Function GetByProdReference(ByVal prodRef As String) As ProductPropertyList
        Dim returnProperty As New ProductProperty
        Dim returnProducts As New ProductPropertyList
        Dim searchReference As New ProductReferencePredicateClass(prodRef)
        ' FindAll keeps list order, and the matches are copied into a new ProductPropertyList so
        ' the caller gets the list type with its count members.
        Dim toReturn As List(Of ProductProperty) = [FindAll](AddressOf searchReference.PredicateFunction)

        For Each bPlan As ProductProperty In toReturn
            returnProducts.Add(bPlan)
        Next

        ' No match gives Nothing, not an empty list, so callers must check for Nothing before
        ' using the result.
        If returnProducts.Count > 0 Then
            Return returnProducts
        Else
            Return Nothing
        End If
    End Function

#End Region

    '----------------------------------------------------------------------------------
    '   Class to predicate Specific Values
    '----------------------------------------------------------------------------------

#Region "Sorting Lists"
    'Seach and predicate classes on ProductPropertyList Here
    Public Class ProductReferencePredicateClass
        ''' <summary>
        ''' This nested class is distinct from ProductList.ProductReferencePredicateClass; it
        ''' matches on the sProductReference of a ProductProperty.
        ''' </summary>
        Private prodRef As String
        Sub New(ByVal prodRef As String)
            Me.prodRef = prodRef
        End Sub
        Function PredicateFunction(ByVal bo As ProductProperty) As Boolean
            Return bo.sProductReference = prodRef
        End Function
    End Class
#End Region

    '---------------------------------------------------------------------------------
    '   Class for Property Comparer by Index number which defines Sorting Criteria
    '---------------------------------------------------------------------------------
    Public Class PropertyComparer_BySequence
        Implements IComparer(Of ProductProperty)

        ''' <summary>
        ''' Orders ascending by nSequence, so sequences 3, 1, 2 sort to 1, 2, 3. Equal sequences
        ''' give 0, and List.Sort is not stable, so their relative order may change; x and y must
        ''' not be Nothing.
        ''' </summary>
        Function Compare(ByVal x As ProductProperty, ByVal y As ProductProperty) As Integer Implements IComparer(Of ProductProperty).Compare
            If x.nSequence > y.nSequence Then
                Return 1
            ElseIf x.nSequence < y.nSequence Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class

End Class
End Namespace
'=============================================================================
