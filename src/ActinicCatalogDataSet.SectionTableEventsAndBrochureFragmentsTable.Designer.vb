Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Catalog_sectionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnMagic_number = New Global.System.Data.DataColumn("Magic number", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMagic_number)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            Me.columnUpdate_prog_version_no = New Global.System.Data.DataColumn("Update prog version no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdate_prog_version_no)
            Me.columnUpdate_count = New Global.System.Data.DataColumn("Update count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdate_count)
            Me.columnLast_update = New Global.System.Data.DataColumn("Last update", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLast_update)
            Me.columnIP_Address = New Global.System.Data.DataColumn("IP Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIP_Address)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnCatalog_Reference = New Global.System.Data.DataColumn("Catalog Reference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCatalog_Reference)
            Me.columnCatalogue_section_sequence = New Global.System.Data.DataColumn("Catalogue section sequence", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCatalogue_section_sequence)
            Me.columnSection_text = New Global.System.Data.DataColumn("Section text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSection_text)
            Me.columnsSectionDescription = New Global.System.Data.DataColumn("sSectionDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsSectionDescription)
            Me.columnsDefaultProductTemplate = New Global.System.Data.DataColumn("sDefaultProductTemplate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsDefaultProductTemplate)
            Me.columnnSectionID = New Global.System.Data.DataColumn("nSectionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnSectionID)
            Me.columnnParentSectionID = New Global.System.Data.DataColumn("nParentSectionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnParentSectionID)
            Me.columnnPrintSequence = New Global.System.Data.DataColumn("nPrintSequence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnPrintSequence)
            Me.columnnPrintLevel = New Global.System.Data.DataColumn("nPrintLevel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnPrintLevel)
            Me.columnnChildSectionPlacement = New Global.System.Data.DataColumn("nChildSectionPlacement", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnChildSectionPlacement)
            Me.columnnChildFirstRowColCount = New Global.System.Data.DataColumn("nChildFirstRowColCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnChildFirstRowColCount)
            Me.columnnChildSubRowColCount = New Global.System.Data.DataColumn("nChildSubRowColCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnChildSubRowColCount)
            Me.columnnImagesOnly = New Global.System.Data.DataColumn("nImagesOnly", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnImagesOnly)
            Me.columnsMetaDescription = New Global.System.Data.DataColumn("sMetaDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMetaDescription)
            Me.columnsMetaKeywords = New Global.System.Data.DataColumn("sMetaKeywords", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMetaKeywords)
            Me.columnbIncludeInSearch = New Global.System.Data.DataColumn("bIncludeInSearch", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbIncludeInSearch)
            Me.columnbHideOnWebSite = New Global.System.Data.DataColumn("bHideOnWebSite", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbHideOnWebSite)
            Me.columnbOverrideSectionLayout = New Global.System.Data.DataColumn("bOverrideSectionLayout", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbOverrideSectionLayout)
            Me.columnsSectionTemplate = New Global.System.Data.DataColumn("sSectionTemplate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsSectionTemplate)
            Me.columnbParentIsHiddenOnWebSite = New Global.System.Data.DataColumn("bParentIsHiddenOnWebSite", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbParentIsHiddenOnWebSite)
            Me.columnsPrimaryTemplate = New Global.System.Data.DataColumn("sPrimaryTemplate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrimaryTemplate)
            Me.columnbUseParentSettings = New Global.System.Data.DataColumn("bUseParentSettings", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbUseParentSettings)
            Me.columnbSingleAddToCart = New Global.System.Data.DataColumn("bSingleAddToCart", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbSingleAddToCart)
            Me.columnsExtendedInfoLayout = New Global.System.Data.DataColumn("sExtendedInfoLayout", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoLayout)
            Me.columnsExtendedInfoWidth = New Global.System.Data.DataColumn("sExtendedInfoWidth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoWidth)
            Me.columnsExtendedInfoHeight = New Global.System.Data.DataColumn("sExtendedInfoHeight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExtendedInfoHeight)
            Me.columnnQuantityPlacement = New Global.System.Data.DataColumn("nQuantityPlacement", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnQuantityPlacement)
            Me.columnsPageTitle = New Global.System.Data.DataColumn("sPageTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPageTitle)
            Me.columnbExcludeFromFroogle = New Global.System.Data.DataColumn("bExcludeFromFroogle", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbExcludeFromFroogle)
            Me.columnnContentCategory = New Global.System.Data.DataColumn("nContentCategory", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnContentCategory)
            Me.columnbIncludeToSiteMap = New Global.System.Data.DataColumn("bIncludeToSiteMap", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbIncludeToSiteMap)
            Me.columnsSectionImageFile = New Global.System.Data.DataColumn("sSectionImageFile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsSectionImageFile)
            Me.columnsPageName = New Global.System.Data.DataColumn("sPageName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPageName)
            Me.columnbDirtyForGeneration = New Global.System.Data.DataColumn("bDirtyForGeneration", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbDirtyForGeneration)
            Me.columnbAlwaysRegeneratePage = New Global.System.Data.DataColumn("bAlwaysRegeneratePage", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbAlwaysRegeneratePage)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnnSectionID}, true))
            Me.columnUpdate_prog_version_no.MaxLength = 4
            Me.columnLast_update.MaxLength = 16
            Me.columnIP_Address.MaxLength = 15
            Me.columnStatus.MaxLength = 1
            Me.columnCatalog_Reference.MaxLength = 4
            Me.columnSection_text.MaxLength = 536870910
            Me.columnsSectionDescription.MaxLength = 536870910
            Me.columnsDefaultProductTemplate.MaxLength = 536870910
            Me.columnnSectionID.AllowDBNull = false
            Me.columnnSectionID.Unique = true
            Me.columnsMetaDescription.MaxLength = 536870910
            Me.columnsMetaKeywords.MaxLength = 536870910
            Me.columnsSectionTemplate.MaxLength = 536870910
            Me.columnsPrimaryTemplate.MaxLength = 536870910
            Me.columnsExtendedInfoLayout.MaxLength = 536870910
            Me.columnsExtendedInfoWidth.MaxLength = 4
            Me.columnsExtendedInfoHeight.MaxLength = 4
            Me.columnsPageTitle.MaxLength = 536870910
            Me.columnsSectionImageFile.MaxLength = 255
            Me.columnsPageName.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCatalog_sectionRow() As Catalog_sectionRow
            Return CType(Me.NewRow,Catalog_sectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Catalog_sectionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Catalog_sectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Catalog_sectionRowChangedEvent) Is Nothing) Then
                RaiseEvent Catalog_sectionRowChanged(Me, New Catalog_sectionRowChangeEvent(CType(e.Row,Catalog_sectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Catalog_sectionRowChangingEvent) Is Nothing) Then
                RaiseEvent Catalog_sectionRowChanging(Me, New Catalog_sectionRowChangeEvent(CType(e.Row,Catalog_sectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Catalog_sectionRowDeletedEvent) Is Nothing) Then
                RaiseEvent Catalog_sectionRowDeleted(Me, New Catalog_sectionRowChangeEvent(CType(e.Row,Catalog_sectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Catalog_sectionRowDeletingEvent) Is Nothing) Then
                RaiseEvent Catalog_sectionRowDeleting(Me, New Catalog_sectionRowChangeEvent(CType(e.Row,Catalog_sectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCatalog_sectionRow(ByVal row As Catalog_sectionRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ActinicCatalogDataSet = New ActinicCatalogDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Catalog_sectionDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BrochureFragmentsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnnFragmentID As Global.System.Data.DataColumn
        
        Private columnnPageId As Global.System.Data.DataColumn
        
        Private columnnSequence As Global.System.Data.DataColumn
        
        Private columnsFragmentTitle As Global.System.Data.DataColumn
        
        Private columnnParentType As Global.System.Data.DataColumn
        
        Private columnbLinked As Global.System.Data.DataColumn
        
        Private columnnLinkedItemType As Global.System.Data.DataColumn
        
        Private columnsFragmentImage1 As Global.System.Data.DataColumn
        
        Private columnsFragmentState As Global.System.Data.DataColumn
        
        Private columnsFragmentText1 As Global.System.Data.DataColumn
        
        Private columnsLayoutID As Global.System.Data.DataColumn
        
        Private columnsLinkText As Global.System.Data.DataColumn
        
        Private columnbImageClickable As Global.System.Data.DataColumn
        
        Private columnbHidden As Global.System.Data.DataColumn
        
        Private columnnContentCategory As Global.System.Data.DataColumn
        
        Private columnsLinkedItemID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BrochureFragments"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nFragmentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnFragmentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nPageIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPageId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nSequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnSequence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sFragmentTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsFragmentTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nParentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnParentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bLinkedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbLinked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nLinkedItemTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnLinkedItemType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sFragmentImage1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsFragmentImage1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sFragmentStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsFragmentState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sFragmentText1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsFragmentText1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sLayoutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsLayoutID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sLinkTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsLinkText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bImageClickableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbImageClickable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bHiddenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbHidden
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nContentCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnContentCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sLinkedItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsLinkedItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BrochureFragmentsRow
            Get
                Return CType(Me.Rows(index),BrochureFragmentsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBrochureFragmentsRow(ByVal row As BrochureFragmentsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBrochureFragmentsRow( _
                    ByVal nFragmentID As Integer,  _
                    ByVal nPageId As Integer,  _
                    ByVal nSequence As Integer,  _
                    ByVal sFragmentTitle As String,  _
                    ByVal nParentType As Integer,  _
                    ByVal bLinked As Boolean,  _
                    ByVal nLinkedItemType As Integer,  _
                    ByVal sFragmentImage1 As String,  _
                    ByVal sFragmentState As String,  _
                    ByVal sFragmentText1 As String,  _
                    ByVal sLayoutID As String,  _
                    ByVal sLinkText As String,  _
                    ByVal bImageClickable As Boolean,  _
                    ByVal bHidden As Boolean,  _
                    ByVal nContentCategory As Integer,  _
                    ByVal sLinkedItemID As String) As BrochureFragmentsRow
            Dim rowBrochureFragmentsRow As BrochureFragmentsRow = CType(Me.NewRow,BrochureFragmentsRow)
            Dim columnValuesArray() As Object = New Object() {nFragmentID, nPageId, nSequence, sFragmentTitle, nParentType, bLinked, nLinkedItemType, sFragmentImage1, sFragmentState, sFragmentText1, sLayoutID, sLinkText, bImageClickable, bHidden, nContentCategory, sLinkedItemID}
            rowBrochureFragmentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBrochureFragmentsRow)
            Return rowBrochureFragmentsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBynFragmentID(ByVal nFragmentID As Integer) As BrochureFragmentsRow
            Return CType(Me.Rows.Find(New Object() {nFragmentID}),BrochureFragmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BrochureFragmentsDataTable = CType(MyBase.Clone,BrochureFragmentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BrochureFragmentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnnFragmentID = MyBase.Columns("nFragmentID")
            Me.columnnPageId = MyBase.Columns("nPageId")
            Me.columnnSequence = MyBase.Columns("nSequence")
            Me.columnsFragmentTitle = MyBase.Columns("sFragmentTitle")
            Me.columnnParentType = MyBase.Columns("nParentType")
            Me.columnbLinked = MyBase.Columns("bLinked")
            Me.columnnLinkedItemType = MyBase.Columns("nLinkedItemType")
            Me.columnsFragmentImage1 = MyBase.Columns("sFragmentImage1")
            Me.columnsFragmentState = MyBase.Columns("sFragmentState")
            Me.columnsFragmentText1 = MyBase.Columns("sFragmentText1")
            Me.columnsLayoutID = MyBase.Columns("sLayoutID")
            Me.columnsLinkText = MyBase.Columns("sLinkText")
            Me.columnbImageClickable = MyBase.Columns("bImageClickable")
            Me.columnbHidden = MyBase.Columns("bHidden")
            Me.columnnContentCategory = MyBase.Columns("nContentCategory")
            Me.columnsLinkedItemID = MyBase.Columns("sLinkedItemID")
        End Sub
        
    End Class
    
End Class
