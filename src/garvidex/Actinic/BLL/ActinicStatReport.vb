' Holds a set of independent integer tallies as a mutable record, filled in by whichever code
' builds the report and read back through get/set property pairs with no computation between them.
Namespace garvidex.Actinic.BLL
    Public Class ActinicStatReport
        ''' <summary>
        ''' Every backing field starts at zero, so a tally that is never assigned reads back as 0
        ''' rather than signalling that it was not counted; this line and the next two together back
        ''' all seventeen properties below, one field each.
        ''' </summary>
        Private _productCount, _duplicateCount, _hiddenProductCount, _deletedProductCount, _productFragmentCount, _sectionCount, _hiddenSectionCount As Integer
        ''' <summary>
        ''' Sharing one declaration line does not link these fields; each has its own storage and is
        ''' reached only through its own property.
        ''' </summary>
        Private _deletedSectionCount, _productPriceEntries, _componentCount, _attributeCount, _choiceCount As Integer
        Private _permutationCount, _brochureCount, _brochureFragmentCount, _brochureHiddenCount, _brochureDeletedCount As Integer

        ''' <summary>
        ''' Each setter stores the value exactly as given, so negative numbers are accepted and
        ''' kept, and setting a property again overwrites the earlier value instead of adding to it.
        ''' </summary>
        Public Property ProductCount() As Integer
            Get
                Return _productCount
            End Get
            Set(ByVal value As Integer)
                _productCount = value
            End Set
        End Property

        Public Property DuplicateCount() As Integer
            Get
                Return _duplicateCount
            End Get
            Set(ByVal value As Integer)
                _duplicateCount = value
            End Set
        End Property

        ''' <summary>
        ''' The hidden and deleted tallies are stored separately from ProductCount, and nothing here
        ''' checks that they stay within it or sum to it; a caller that needs such a relationship
        ''' must keep it itself.
        ''' </summary>
        Public Property HiddenProductCount() As Integer
            Get
                Return _hiddenProductCount
            End Get
            Set(ByVal value As Integer)
                _hiddenProductCount = value
            End Set
        End Property

        Public Property DeletedProductCount() As Integer
            Get
                Return _deletedProductCount
            End Get
            Set(ByVal value As Integer)
                _deletedProductCount = value
            End Set
        End Property

        Public Property ProductFragmentCount() As Integer
            Get
                Return _productFragmentCount
            End Get
            Set(ByVal value As Integer)
                _productFragmentCount = value
            End Set
        End Property

        Public Property SectionCount() As Integer
            Get
                Return _sectionCount
            End Get
            Set(ByVal value As Integer)
                _sectionCount = value
            End Set
        End Property

        Public Property HiddenSectionCount() As Integer
            Get
                Return _hiddenSectionCount
            End Get
            Set(ByVal value As Integer)
                _hiddenSectionCount = value
            End Set
        End Property

        Public Property DeletedSectionCount() As Integer
            Get
                Return _deletedSectionCount
            End Get
            Set(ByVal value As Integer)
                _deletedSectionCount = value
            End Set
        End Property

        ''' <summary>
        ''' ProductPriceEntries follows the same plain get/set pattern as the Count properties
        ''' despite its different naming.
        ''' </summary>
        Public Property ProductPriceEntries() As Integer
            Get
                Return _productPriceEntries
            End Get
            Set(ByVal value As Integer)
                _productPriceEntries = value
            End Set
        End Property

        Public Property ComponentCount() As Integer
            Get
                Return _componentCount
            End Get
            Set(ByVal value As Integer)
                _componentCount = value
            End Set
        End Property

        Public Property AttributeCount() As Integer
            Get
                Return _attributeCount
            End Get
            Set(ByVal value As Integer)
                _attributeCount = value
            End Set
        End Property

        Public Property ChoiceCount() As Integer
            Get
                Return _choiceCount
            End Get
            Set(ByVal value As Integer)
                _choiceCount = value
            End Set
        End Property

        Public Property PermutationCount() As Integer
            Get
                Return _permutationCount
            End Get
            Set(ByVal value As Integer)
                _permutationCount = value
            End Set
        End Property

        ''' <summary>
        ''' The brochure tallies mirror the product and section groups above, with their own
        ''' fragment, hidden and deleted values, and no rule in this class ties them to each other
        ''' or to those groups.
        ''' </summary>
        Public Property BrochureCount() As Integer
            Get
                Return _brochureCount
            End Get
            Set(ByVal value As Integer)
                _brochureCount = value
            End Set
        End Property

        Public Property BrochureFragmentCount() As Integer
            Get
                Return _brochureFragmentCount
            End Get
            Set(ByVal value As Integer)
                _brochureFragmentCount = value
            End Set
        End Property

        Public Property BrochureHiddenCount() As Integer
            Get
                Return _brochureHiddenCount
            End Get
            Set(ByVal value As Integer)
                _brochureHiddenCount = value
            End Set
        End Property

        ''' <summary>
        ''' This is the last property in the set; adding another tally takes a new field in one of
        ''' the declaration lines at the top and a matching property pair like this one.
        ''' </summary>
        Public Property BrochureDeletedCount() As Integer
            Get
                Return _brochureDeletedCount
            End Get
            Set(ByVal value As Integer)
                _brochureDeletedCount = value
            End Set
        End Property
    End Class
End Namespace
