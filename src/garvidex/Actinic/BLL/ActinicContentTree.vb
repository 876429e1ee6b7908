' Displays an Actinic catalog as a Windows Forms tree and lets checked items be reordered and
' saved. The control keeps in-memory lists of sections, products and product properties. The load
' methods fill these lists through the manager classes, using a stored connection string.
' PopulateTreeView reads the lists to build section and product nodes under the root that
' SetupContentTree creates. Each node's Tag holds its Section or Product, so the check, selection
' and sort routines can recover the objects, renumber their sequence and save them back.
' TreeViewNameSorter separately orders tree nodes by their text.
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BLL
    Public Class ActinicContentTree
        Inherits TreeView

        ''' <summary>
        ''' Connection string passed to every manager call; while it is Nothing, LoadActinicData
        ''' does nothing, and the sort routines pass it on unchanged.
        ''' </summary>
        Dim Conn As String

        ''' <summary>
        ''' Unlike the other lists, neither constructor creates this one or the brochure fragment
        ''' list, so both stay Nothing until a caller assigns them.
        ''' </summary>
        Private _brochurePages As BrochurePageList
        Public Property BrochurePages() As BrochurePageList
            Get
                Return _brochurePages
            End Get
            Set(ByVal value As BrochurePageList)
                _brochurePages = value
            End Set
        End Property

        Private _brochureFragments As BrochureFragmentList
        Public Property BrochureFragments() As BrochureFragmentList
            Get
                Return _brochureFragments
            End Get
            Set(ByVal value As BrochureFragmentList)
                _brochureFragments = value
            End Set
        End Property

        Private _sections As SectionList
        Public Property Sections() As SectionList
            Get
                Return _sections
            End Get
            Set(ByVal value As SectionList)
                _sections = value
            End Set
        End Property

        ''' <summary>
        ''' Filled by BuildCheckedNodes with the Section of each checked node, and emptied at the
        ''' start of each build.
        ''' </summary>
        Private _selectedSectionList As SectionList
        Public Property SelectedSectionList() As SectionList
            Get
                Return _selectedSectionList
            End Get
            Set(ByVal value As SectionList)
                _selectedSectionList = value
            End Set
        End Property

        Private _products As ProductList
        Public Property Products() As ProductList
            Get
                Return _products
            End Get
            Set(ByVal value As ProductList)
                _products = value
            End Set
        End Property

        ''' <summary>
        ''' Filled by BuildCheckedNodes with the Product of each checked node, and emptied at the
        ''' start of each build.
        ''' </summary>
        Private _selectedProductList As ProductList
        Public Property SelectedProductList() As ProductList
            Get
                Return _selectedProductList
            End Get
            Set(ByVal value As ProductList)
                _selectedProductList = value
            End Set
        End Property

        ''' <summary>
        ''' Both constructors create this list empty, and LoadActinicData never refills it; only
        ''' LoadFragments replaces it.
        ''' </summary>
        Private _fragments As ProductFragmentList
        Public Property Fragments() As ProductFragmentList
            Get
                Return _fragments
            End Get
            Set(ByVal value As ProductFragmentList)
                _fragments = value
            End Set
        End Property

        ''' <summary>
        ''' The component, attribute, choice, permutation and pricing lists are filled together by
        ''' LoadProductProperties, which adds to whatever each list already holds.
        ''' </summary>
        Private _components As ProductPropertyList
        Public Property Components() As ProductPropertyList
            Get
                Return _components
            End Get
            Set(ByVal value As ProductPropertyList)
                _components = value
            End Set
        End Property

        Private _attributes As ProductPropertyList
        Public Property Attributes() As ProductPropertyList
            Get
                Return _attributes
            End Get
            Set(ByVal value As ProductPropertyList)
                _attributes = value
            End Set
        End Property

        Private _choices As ProductPropertyList
        Public Property Choices() As ProductPropertyList
            Get
                Return _choices
            End Get
            Set(ByVal value As ProductPropertyList)
                _choices = value
            End Set
        End Property

        Private _permutations As ProductPropertyList
        Public Property Permutations() As ProductPropertyList
            Get
                Return _permutations
            End Get
            Set(ByVal value As ProductPropertyList)
                _permutations = value
            End Set
        End Property

        Private _productPricings As ProductPropertyList
        Public Property ProductPricings() As ProductPropertyList
            Get
                Return _productPricings
            End Get
            Set(ByVal value As ProductPropertyList)
                _productPricings = value
            End Set
        End Property

        ''' <summary>
        ''' Loads sections, then products, then product properties, and skips all three when no
        ''' connection string has been set.
        ''' </summary>
        Public Sub LoadActinicData()
            If Not IsNothing(Conn) Then
                'Load all data for this catalog
                LoadSections(Conn)
                LoadProducts(Conn)
                LoadProductProperties(Conn)
            End If
        End Sub

        ''' <summary>
        ''' Each flag enables one of the three loads, which always run in the fixed order sections,
        ''' products, properties.
        ''' </summary>
        Public Sub LoadActinicData(ByVal blLoadSections As Boolean, ByVal BlLoadProducts As Boolean, ByVal BlLoadProdProperties As Boolean)
            If Not IsNothing(Conn) Then
                'Load all data for this catalog
                If (blLoadSections) Then
                    LoadSections(Conn)
                End If
                If (BlLoadProducts) Then
                    LoadProducts(Conn)
                End If
                If (BlLoadProdProperties) Then
                    LoadProductProperties(Conn)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Only stores the string; nothing is fetched until LoadActinicData is called.
        ''' </summary>
        Public Sub SetDataSource(ByVal connString As String)
            Conn = connString
        End Sub

        ''' <summary>
        ''' Creates every list first, so the properties are usable even when the load is skipped,
        ''' and then loads all three data sets.
        ''' </summary>
        Public Sub New(ByVal ConnString As String)
            MyBase.New()
            Conn = ConnString

            _sections = New SectionList
            _products = New ProductList
            _fragments = New ProductFragmentList
            _components = New ProductPropertyList
            _attributes = New ProductPropertyList
            _choices = New ProductPropertyList
            _permutations = New ProductPropertyList
            _productPricings = New ProductPropertyList
            _selectedSectionList = New SectionList
            _selectedProductList = New ProductList

            ' With a Nothing connection string this call does nothing, and the lists stay empty.
            LoadActinicData(True, True, True)


        End Sub

        ''' <summary>
        ''' Leaves Conn as Nothing and fetches no data, so SetDataSource must be called before any
        ''' load or save.
        ''' </summary>
        Public Sub New()
            _sections = New SectionList
            _products = New ProductList
            _fragments = New ProductFragmentList
            _components = New ProductPropertyList
            _attributes = New ProductPropertyList
            _choices = New ProductPropertyList
            _permutations = New ProductPropertyList
            _productPricings = New ProductPropertyList
            _selectedSectionList = New SectionList
            _selectedProductList = New ProductList
        End Sub

        ''' <summary>
        ''' Replaces the list reference instead of adding to it, so the earlier contents are
        ''' dropped.
        ''' </summary>
        Private Sub LoadSections(ByVal Conn As String)
            _sections = SectionManager.GetList(Conn)
        End Sub

        Private Sub LoadProducts(ByVal Conn As String)
            _products = ProductManager.GetList(Conn)
        End Sub

        ''' <summary>
        ''' Each single-list loader replaces one list with the manager's result for one source or
        ''' type. LoadProductProperties works differently: it spreads one combined result across the
        ''' existing lists.
        ''' </summary>
        Private Sub LoadFragments(ByVal Conn As String)
            _fragments = ProductManager.GetFragmentList(Conn)
        End Sub

        Private Sub LoadComponents(ByVal Conn As String)
            _components = ProductPropertyManager.GetListBynType(Conn, ProductPropertyType.Component)
        End Sub

        Private Sub LoadAttributes(ByVal Conn As String)
            _attributes = ProductPropertyManager.GetListBynType(Conn, ProductPropertyType.Attribute)
        End Sub

        Private Sub LoadChoices(ByVal Conn As String)
            _choices = ProductPropertyManager.GetListBynType(Conn, ProductPropertyType.Choice)
        End Sub

        Private Sub LoadPermutations(ByVal Conn As String)
            _permutations = ProductPropertyManager.GetListBynType(Conn, ProductPropertyType.Permutation)
        End Sub

        Private Sub LoadProductPricing(ByVal Conn As String)
            _productPricings = ProductPropertyManager.GetListBynType(Conn, ProductPropertyType.ProductPricing)
        End Sub

        ''' <summary>
        ''' Fetches all properties in one call and adds each one to the list that matches its Type;
        ''' a type outside the five cases is dropped. Because it adds to the existing lists, a
        ''' second run adds every property again unless the lists are replaced first.
        ''' </summary>
        Public Sub LoadProductProperties(ByVal Conn As String)
            Dim propList As ProductPropertyList = ProductPropertyManager.GetList(Conn)

            If propList.Count > 0 Then
                For Each prodProp As ProductProperty In propList
                    Select Case prodProp.Type
                        Case ProductPropertyType.Component
                            Components.Add(prodProp)
                        Case ProductPropertyType.Attribute
                            Attributes.Add(prodProp)
                        Case ProductPropertyType.Choice
                            Choices.Add(prodProp)
                        Case ProductPropertyType.Permutation
                            Permutations.Add(prodProp)
                        Case ProductPropertyType.ProductPricing
                            ProductPricings.Add(prodProp)
                    End Select
                Next
            End If
        End Sub

        ''' <summary>
        ''' Expands only the nodes in the given collection; their descendants keep their current
        ''' expanded state.
        ''' </summary>
        Public Sub ExpandNodes(ByVal nc As TreeNodeCollection)
            For Each tn As TreeNode In nc
                tn.Expand()
            Next
        End Sub

        ''' <summary>
        ''' Builds the subtree under ParentNode from the loaded lists, reading the parent's Name as
        ''' a section ID. Sections are added first, and each is filled recursively before its next
        ''' sibling. Products follow, with no child nodes of their own. For the root named "0", this
        ''' adds the sections and products whose parent ID is 0.
        ''' </summary>
        Public Sub PopulateTreeView(ByVal ParentNode As TreeNode)
            Dim nodeIndex As Integer
            Dim prodList As ProductList
            Dim secList As SectionList

            If Not IsNothing(ParentNode) Then
                ' CLng throws on a non-numeric Name, so only the root and section nodes, whose
                ' names are IDs, can be passed in; the Long is then narrowed to the Integer
                ' parameter.
                secList = GetSectionListByParentID(CLng(ParentNode.Name))
                If secList.Count > 0 Then
                    For Each sec As Section In secList
                        Dim secNode As New TreeNode
                        secNode.Text = sec.SectionText
                        secNode.Name = CStr(sec.SectionID)
                        secNode.ImageIndex = 3
                        secNode.SelectedImageIndex = 3
                        ' The Section stored in Tag is what the check, selection and sort routines
                        ' later read back from the node.
                        secNode.Tag = sec
                        secNode.Checked = False
                        ParentNode.Nodes.Add(secNode)
                        nodeIndex = secNode.Index
                        ' Depth-first: the whole subtree of this section is built before the next
                        ' section is added.
                        PopulateTreeView(secNode)
                    Next
                End If

                prodList = GetProductListByParentID(CLng(ParentNode.Name))
                If prodList.Count > 0 Then
                    For Each prod As Product In prodList
                        Dim prodNode As New TreeNode
                        prodNode.Text = prod.ShortDescription
                        ' Product nodes are named by reference rather than by numeric ID, which is
                        ' why they are never passed back into PopulateTreeView.
                        prodNode.Name = prod.ProductReference
                        prodNode.Tag = prod
                        ' The image is chosen by product type: 0 gives image 4, 1 gives 6, and 2
                        ' gives 10 with the fragment title shown instead of the description. Any
                        ' other value keeps the default image.
                        Select Case prod.nProductType
                            Case 0
                                prodNode.ImageIndex = 4
                                prodNode.SelectedImageIndex = 4
                            Case 1
                                prodNode.ImageIndex = 6
                                prodNode.SelectedImageIndex = 6
                            Case 2
                                prodNode.ImageIndex = 10
                                prodNode.SelectedImageIndex = 10
                                prodNode.Text = prod.sFragmentTitle
                        End Select
                        ' Suppressed HTML overrides the type image: a type 2 product with
                        ' bSuppressHTML shows image 5 but keeps its fragment title as text.
                        If prod.bSuppressHTML Then
                            prodNode.ImageIndex = 5
                            prodNode.SelectedImageIndex = 5
                        End If
                        prodNode.Checked = False
                        ParentNode.Nodes.Add(prodNode)
                        nodeIndex = prodNode.Index
                        If PopulateProductItems(prod.ProductReference, prodNode, ProductPropertyType.Component) Then
                        End If
                    Next
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns True for any non-empty reference and False for an empty one; it adds no nodes to
        ''' ParentNode.
        ''' </summary>
        Private Function PopulateProductItems(ByVal ProdRef As String, ByVal ParentNode As TreeNode, ByVal prodPropType As ProductPropertyType) As Boolean
            If ProdRef <> "" Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Sets every descendant of treeNode, at any depth, to nodeChecked; treeNode itself keeps
        ''' its own state.
        ''' </summary>
        Public Sub CheckAllChildNodes(ByVal treeNode As TreeNode, ByVal nodeChecked As Boolean)
            Dim sectionIDs As String = String.Empty

            For Each tn As TreeNode In treeNode.Nodes
                tn.Checked = nodeChecked
                If tn.Nodes.Count > 0 Then
                    CheckAllChildNodes(tn, nodeChecked)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Passes the value to the tag's own SetTreeviewCheck and returns that same tag, so the
        ''' call can be used inline.
        ''' </summary>
        Private Function SetTreeviewCheck(Of t As IActinicContentTree)(ByRef tag As t, ByVal blValue As Boolean) As t
            tag.SetTreeviewCheck(blValue)
            Return tag
        End Function

        ''' <summary>
        ''' Looks at treeNode's own checked state, then recurses only into children that have
        ''' children of their own; leaf children are not visited.
        ''' </summary>
        Public Sub GetAllNodeSectionID(ByVal treeNode As TreeNode)
            Dim sectionIDs As String = String.Empty

            If treeNode.Checked Then
                If sectionIDs = "" Then
                    sectionIDs = treeNode.Name.ToString()
                Else
                    sectionIDs = sectionIDs & "," & treeNode.Name.ToString()
                End If
            End If

            For Each tn As TreeNode In treeNode.Nodes
                If tn.Nodes.Count > 0 Then
                    GetAllNodeSectionID(tn)
                End If
            Next
        End Sub

        ' Setup a catalog node for the catalog tree view.
        Public Sub SetupContentTree()
            ' Blank any nodes already in the treeview.
            Nodes.Clear()

            ' The root is named "0", so PopulateTreeView reads it as section ID 0 and finds the
            ' top-level items. BuildCheckedNodes reaches it as Nodes.Item(0).
            Dim rootNode As New TreeNode

            rootNode.Name = "0"
            rootNode.ImageIndex = 2
            rootNode.SelectedImageIndex = 2
            rootNode.Text = "catalog"

            Nodes.Add(rootNode)

        End Sub

        ''' <summary>
        ''' Only redraws the control; it does not reload data or rebuild nodes.
        ''' </summary>
        Public Sub RefreshTree()
            Me.Refresh()
        End Sub

        ''' <summary>
        ''' Sorts checked items separately within each sibling group. At every level, the checked
        ''' Section and Product tags among n's direct children are collected, renumbered and saved.
        ''' Every child is visited whether checked or not. A checked node is recognised by its Tag's
        ''' type name, so it must carry a Tag.
        ''' </summary>
        Public Sub SortNodesByName(ByVal sortASC As Boolean, ByVal n As TreeNode)

            Dim secList As New SectionList
            Dim prodList As New ProductList

            For Each tn As TreeNode In n.Nodes
                If tn.Checked Then
                    Select Case tn.Tag.GetType.Name
                        Case "Section"
                            secList.Add(DirectCast(tn.Tag, Section))
                        Case "Product"
                            prodList.Add(DirectCast(tn.Tag, Product))
                    End Select
                End If
                ' Recursion happens inside the loop and before the save below, so deeper levels
                ' are saved before this one.
                SortNodesByName(sortASC, tn)
            Next

            ' If sorting on the sections in the selectedsection list save them else save the products
            If (secList.Count > 0) Then
                SectionManager.Save(Conn, SortSectionsByName(secList, sortASC))
            End If
            If (prodList.Count > 0) Then
                ProductManager.Save(Conn, SortProductsByName(prodList, sortASC))
            End If

        End Sub

        ''' <summary>
        ''' Price-based counterpart of SortNodesByName that considers only products; checked
        ''' sections are ignored.
        ''' </summary>
        Public Sub SortNodesByPrice(ByVal sortASC As Boolean, ByVal n As TreeNode)

            Dim prodList As New ProductList

            For Each tn As TreeNode In n.Nodes
                If tn.Checked Then
                    Select Case tn.Tag.GetType.Name
                        Case "Product"
                            prodList.Add(DirectCast(tn.Tag, Product))
                    End Select
                End If
                SortNodesByPrice(sortASC, tn)
            Next

            ' Unlike the name sort, Save is called at every level, with an empty list when no
            ' product there was checked.
            ProductManager.Save(Conn, SortProductsByPrice(prodList, sortASC))

        End Sub


        ''' <summary>
        ''' Rebuilds both selected lists from scratch. It needs the root created by
        ''' SetupContentTree, and the root itself is never added, because only its descendants are
        ''' examined.
        ''' </summary>
        Public Sub BuildCheckedNodes()
            SelectedProductList.Clear()
            SelectedSectionList.Clear()

            RecurseCheckedNodes(Nodes.Item(0))
        End Sub

        ''' <summary>
        ''' Pre-order walk: a checked node is added before its descendants, and unchecked nodes are
        ''' still descended into, so a checked product under an unchecked section is still
        ''' collected.
        ''' </summary>
        Public Sub RecurseCheckedNodes(ByVal n As TreeNode)
            For Each tn As TreeNode In n.Nodes
                If tn.Checked Then
                    Select Case tn.Tag.GetType.Name
                        Case "Section"
                            SelectedSectionList.Add(DirectCast(tn.Tag, Section))
                        Case "Product"
                            SelectedProductList.Add(DirectCast(tn.Tag, Product))
                    End Select
                End If
                RecurseCheckedNodes(tn)
            Next
        End Sub

        ''' <summary>
        ''' Sorts the list in place with SectionManager's comparison. It then writes positions 0, 1,
        ''' 2 and so on into Sequence and marks each item changed for Save. For example, three
        ''' checked sibling sections get Sequence 0, 1 and 2 in their new order, whatever values
        ''' they held before.
        ''' </summary>
        Private Function SortSectionsByName(ByVal secList As SectionList, ByVal sortASC As Boolean) As SectionList
            If (sortASC) Then
                secList.Sort(AddressOf SectionManager.sortAlphabeticallyASC)
            Else
                secList.Sort(AddressOf SectionManager.sortAlphabeticallyDESC)
            End If

            Dim s As Integer = 0
            For Each sec As Section In secList
                sec.Sequence = s
                s += 1
                sec.HasChanged = True
            Next

            Return secList
        End Function

        ''' <summary>
        ''' Applies the same in-place sort and renumbering to ProductSequence, starting at 0 for the
        ''' first product after sorting, and returns the list it was given.
        ''' </summary>
        Private Function SortProductsByName(ByVal prodList As ProductList, ByVal sortASC As Boolean) As ProductList
            If (sortASC) Then
                prodList.Sort(AddressOf ProductManager.sortAlphabeticallyASC)
            Else
                prodList.Sort(AddressOf ProductManager.sortAlphabeticallyDESC)
            End If

            Dim s As Integer = 0
            For Each prod As Product In prodList
                prod.ProductSequence = s
                s += 1
                prod.HasChanged = True
            Next

            Return prodList
        End Function

        ''' <summary>
        ''' Same renumbering as the name sort, but ordered by ProductManager's price comparisons.
        ''' </summary>
        Private Function SortProductsByPrice(ByVal prodList As ProductList, ByVal sortASC As Boolean) As ProductList
            If (sortASC) Then
                prodList.Sort(AddressOf ProductManager.sortPriceASC)
            Else
                prodList.Sort(AddressOf ProductManager.sortPriceDESC)
            End If

            Dim s As Integer = 0
            For Each prod As Product In prodList
                prod.ProductSequence = s
                s += 1
                prod.HasChanged = True
            Next

            Return prodList
        End Function

        ''' <summary>
        ''' Copies the sections whose ParentSectionID equals sectionID into a new SectionList. It
        ''' then sorts that copy with Section's default ordering, leaving the loaded list's order
        ''' untouched.
        ''' </summary>
        Public Function GetSectionListByParentID(ByVal sectionID As Integer) As SectionList
            Dim secs As List(Of Section)

            Dim ls As New SectionList

            ' find all sections that have a parentID of sectionID
            secs = _sections.FindAll(New PredicateWrapper(Of Section, Integer)(sectionID, New PredicateWrapperDelegate(Of Section, Integer)(AddressOf IsParentSectionID)))

            For Each sect As Section In secs
                ls.Add(sect)
            Next

            ls.Sort()

            Return ls
        End Function

        ''' <summary>
        ''' Predicate run by the wrapper, with argument being the section ID bound when the wrapper
        ''' was created.
        ''' </summary>
        Public Function IsParentSectionID(ByVal sec As Section, ByVal argument As Integer) As Boolean
            Return sec.ParentSectionID = argument

        End Function

        ''' <summary>
        ''' Products under a section are not sorted; they come back in the reverse of their order in
        ''' the loaded product list.
        ''' </summary>
        Public Function GetProductListByParentID(ByVal sectionID As Integer) As ProductList
            Dim prods As List(Of Product)

            Dim lp As New ProductList

            prods = _products.FindAll(New PredicateWrapper(Of Product, Integer)(sectionID, New PredicateWrapperDelegate(Of Product, Integer)(AddressOf IsProductParentSectionID)))

            ' add to the list
            For Each prod As Product In prods
                lp.Add(prod)
            Next

            lp.Reverse()

            Return lp
        End Function

        ''' <summary>
        ''' Predicate run by the wrapper; argument is the section ID bound when the wrapper was
        ''' created.
        ''' </summary>
        Public Function IsProductParentSectionID(ByVal prod As Product, ByVal argument As Integer) As Boolean
            Return prod.nParentSectionID = argument
        End Function

        ''' <summary>
        ''' Matches components by product reference rather than by numeric ID and returns them
        ''' reversed. The result is empty until LoadProductProperties has filled the list.
        ''' </summary>
        Public Function GetComponentsListByParentID(ByVal prodRef As String) As ProductPropertyList
            Dim components As List(Of ProductProperty)

            Dim lpp As New ProductPropertyList

            components = _components.FindAll(New PredicateWrapper(Of ProductProperty, String)(prodRef, New PredicateWrapperDelegate(Of ProductProperty, String)(AddressOf IsPropertyProdRef)))

            For Each pp As ProductProperty In components
                lpp.Add(pp)
            Next

            lpp.Reverse()

            Return lpp
        End Function

        ''' <summary>
        ''' Same reference match and reversed order as the component lookup, applied to attributes.
        ''' </summary>
        Public Function GetAttributeListByParentID(ByVal prodRef As String) As ProductPropertyList
            Dim attributes As List(Of ProductProperty)

            Dim lpp As New ProductPropertyList

            attributes = _attributes.FindAll(New PredicateWrapper(Of ProductProperty, String)(prodRef, New PredicateWrapperDelegate(Of ProductProperty, String)(AddressOf IsPropertyProdRef)))

            For Each pp As ProductProperty In attributes
                lpp.Add(pp)
            Next

            lpp.Reverse()

            Return lpp
        End Function

        ''' <summary>
        ''' Same reference match and reversed order as the component lookup, applied to choices.
        ''' </summary>
        Public Function GetChoiceListByParentID(ByVal prodRef As String) As ProductPropertyList
            Dim choices As List(Of ProductProperty)

            Dim lpp As New ProductPropertyList

            choices = _choices.FindAll(New PredicateWrapper(Of ProductProperty, String)(prodRef, New PredicateWrapperDelegate(Of ProductProperty, String)(AddressOf IsPropertyProdRef)))

            For Each pp As ProductProperty In choices
                lpp.Add(pp)
            Next

            lpp.Reverse()

            Return lpp
        End Function

        ''' <summary>
        ''' Same reference match and reversed order as the component lookup, applied to
        ''' permutations.
        ''' </summary>
        Public Function GetPermutationListByParentID(ByVal prodRef As String) As ProductPropertyList
            Dim permutes As List(Of ProductProperty)

            Dim lpp As New ProductPropertyList

            permutes = _permutations.FindAll(New PredicateWrapper(Of ProductProperty, String)(prodRef, New PredicateWrapperDelegate(Of ProductProperty, String)(AddressOf IsPropertyProdRef)))

            For Each pp As ProductProperty In permutes
                lpp.Add(pp)
            Next

            lpp.Reverse()

            Return lpp
        End Function

        ''' <summary>
        ''' Shared predicate for all four property lookups; argument is the product reference bound
        ''' into each wrapper.
        ''' </summary>
        Public Function IsPropertyProdRef(ByVal prodProp As ProductProperty, ByVal argument As String) As Boolean
            Return prodProp.sProductReference = argument
        End Function

    End Class

    ''' <summary>
    ''' Orders tree nodes by their Text using String.CompareTo, which is culture-sensitive. It can
    ''' be assigned to TreeView.TreeViewNodeSorter. Both arguments must be TreeNodes, or DirectCast
    ''' throws.
    ''' </summary>
    Public Class TreeViewNameSorter
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) _
                As Integer Implements IComparer.Compare
            Dim treeNodeX As TreeNode = DirectCast(x, TreeNode)
            Dim treeNodeY As TreeNode = DirectCast(y, TreeNode)
            Return treeNodeX.Text.CompareTo(treeNodeY.Text)
        End Function
    End Class

End Namespace
