Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UserDefinedPropertiesDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ActinicCatalogDataSet = New ActinicCatalogDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "UserDefinedPropertiesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Catalog_sectionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnMagic_number As Global.System.Data.DataColumn
        
        Private columnVersion As Global.System.Data.DataColumn
        
        Private columnUpdate_prog_version_no As Global.System.Data.DataColumn
        
        Private columnUpdate_count As Global.System.Data.DataColumn
        
        Private columnLast_update As Global.System.Data.DataColumn
        
        Private columnIP_Address As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnCatalog_Reference As Global.System.Data.DataColumn
        
        Private columnCatalogue_section_sequence As Global.System.Data.DataColumn
        
        Private columnSection_text As Global.System.Data.DataColumn
        
        Private columnsSectionDescription As Global.System.Data.DataColumn
        
        Private columnsDefaultProductTemplate As Global.System.Data.DataColumn
        
        Private columnnSectionID As Global.System.Data.DataColumn
        
        Private columnnParentSectionID As Global.System.Data.DataColumn
        
        Private columnnPrintSequence As Global.System.Data.DataColumn
        
        Private columnnPrintLevel As Global.System.Data.DataColumn
        
        Private columnnChildSectionPlacement As Global.System.Data.DataColumn
        
        Private columnnChildFirstRowColCount As Global.System.Data.DataColumn
        
        Private columnnChildSubRowColCount As Global.System.Data.DataColumn
        
        Private columnnImagesOnly As Global.System.Data.DataColumn
        
        Private columnsMetaDescription As Global.System.Data.DataColumn
        
        Private columnsMetaKeywords As Global.System.Data.DataColumn
        
        Private columnbIncludeInSearch As Global.System.Data.DataColumn
        
        Private columnbHideOnWebSite As Global.System.Data.DataColumn
        
        Private columnbOverrideSectionLayout As Global.System.Data.DataColumn
        
        Private columnsSectionTemplate As Global.System.Data.DataColumn
        
        Private columnbParentIsHiddenOnWebSite As Global.System.Data.DataColumn
        
        Private columnsPrimaryTemplate As Global.System.Data.DataColumn
        
        Private columnbUseParentSettings As Global.System.Data.DataColumn
        
        Private columnbSingleAddToCart As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoLayout As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoWidth As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoHeight As Global.System.Data.DataColumn
        
        Private columnnQuantityPlacement As Global.System.Data.DataColumn
        
        Private columnsPageTitle As Global.System.Data.DataColumn
        
        Private columnbExcludeFromFroogle As Global.System.Data.DataColumn
        
        Private columnnContentCategory As Global.System.Data.DataColumn
        
        Private columnbIncludeToSiteMap As Global.System.Data.DataColumn
        
        Private columnsSectionImageFile As Global.System.Data.DataColumn
        
        Private columnsPageName As Global.System.Data.DataColumn
        
        Private columnbDirtyForGeneration As Global.System.Data.DataColumn
        
        Private columnbAlwaysRegeneratePage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Catalog section"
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
        Public ReadOnly Property Magic_numberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMagic_number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Update_prog_version_noColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdate_prog_version_no
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Update_countColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdate_count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Last_updateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLast_update
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IP_AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_Address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Catalog_ReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCatalog_Reference
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Catalogue_section_sequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCatalogue_section_sequence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Section_textColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSection_text
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sSectionDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsSectionDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sDefaultProductTemplateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsDefaultProductTemplate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nSectionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnSectionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nParentSectionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnParentSectionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nPrintSequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPrintSequence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nPrintLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPrintLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nChildSectionPlacementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnChildSectionPlacement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nChildFirstRowColCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnChildFirstRowColCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nChildSubRowColCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnChildSubRowColCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nImagesOnlyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnImagesOnly
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sMetaDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsMetaDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sMetaKeywordsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsMetaKeywords
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bIncludeInSearchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbIncludeInSearch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bHideOnWebSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbHideOnWebSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bOverrideSectionLayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbOverrideSectionLayout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sSectionTemplateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsSectionTemplate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bParentIsHiddenOnWebSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbParentIsHiddenOnWebSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sPrimaryTemplateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrimaryTemplate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bUseParentSettingsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbUseParentSettings
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bSingleAddToCartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbSingleAddToCart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoLayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoLayout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoWidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoWidth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExtendedInfoHeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExtendedInfoHeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nQuantityPlacementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnQuantityPlacement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sPageTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPageTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bExcludeFromFroogleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbExcludeFromFroogle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nContentCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnContentCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bIncludeToSiteMapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbIncludeToSiteMap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sSectionImageFileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsSectionImageFile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sPageNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPageName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bDirtyForGenerationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbDirtyForGeneration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bAlwaysRegeneratePageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbAlwaysRegeneratePage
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Catalog_sectionRow
            Get
                Return CType(Me.Rows(index),Catalog_sectionRow)
            End Get
        End Property
        
        Public Event Catalog_sectionRowChanging As Catalog_sectionRowChangeEventHandler
        
        Public Event Catalog_sectionRowChanged As Catalog_sectionRowChangeEventHandler
        
        Public Event Catalog_sectionRowDeleting As Catalog_sectionRowChangeEventHandler
        
        Public Event Catalog_sectionRowDeleted As Catalog_sectionRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCatalog_sectionRow(ByVal row As Catalog_sectionRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCatalog_sectionRow( _
                    ByVal Magic_number As Short,  _
                    ByVal Version As Byte,  _
                    ByVal Update_prog_version_no As String,  _
                    ByVal Update_count As Integer,  _
                    ByVal Last_update As String,  _
                    ByVal IP_Address As String,  _
                    ByVal Status As String,  _
                    ByVal Catalog_Reference As String,  _
                    ByVal Catalogue_section_sequence As Short,  _
                    ByVal Section_text As String,  _
                    ByVal sSectionDescription As String,  _
                    ByVal sDefaultProductTemplate As String,  _
                    ByVal nSectionID As Integer,  _
                    ByVal nParentSectionID As Integer,  _
                    ByVal nPrintSequence As Integer,  _
                    ByVal nPrintLevel As Integer,  _
                    ByVal nChildSectionPlacement As Byte,  _
                    ByVal nChildFirstRowColCount As Integer,  _
                    ByVal nChildSubRowColCount As Integer,  _
                    ByVal nImagesOnly As Byte,  _
                    ByVal sMetaDescription As String,  _
                    ByVal sMetaKeywords As String,  _
                    ByVal bIncludeInSearch As Boolean,  _
                    ByVal bHideOnWebSite As Boolean,  _
                    ByVal bOverrideSectionLayout As Boolean,  _
                    ByVal sSectionTemplate As String,  _
                    ByVal bParentIsHiddenOnWebSite As Boolean,  _
                    ByVal sPrimaryTemplate As String,  _
                    ByVal bUseParentSettings As Boolean,  _
                    ByVal bSingleAddToCart As Boolean,  _
                    ByVal sExtendedInfoLayout As String,  _
                    ByVal sExtendedInfoWidth As String,  _
                    ByVal sExtendedInfoHeight As String,  _
                    ByVal nQuantityPlacement As Integer,  _
                    ByVal sPageTitle As String,  _
                    ByVal bExcludeFromFroogle As Boolean,  _
                    ByVal nContentCategory As Integer,  _
                    ByVal bIncludeToSiteMap As Boolean,  _
                    ByVal sSectionImageFile As String,  _
                    ByVal sPageName As String,  _
                    ByVal bDirtyForGeneration As Boolean,  _
                    ByVal bAlwaysRegeneratePage As Boolean) As Catalog_sectionRow
            Dim rowCatalog_sectionRow As Catalog_sectionRow = CType(Me.NewRow,Catalog_sectionRow)
            Dim columnValuesArray() As Object = New Object() {Magic_number, Version, Update_prog_version_no, Update_count, Last_update, IP_Address, Status, Catalog_Reference, Catalogue_section_sequence, Section_text, sSectionDescription, sDefaultProductTemplate, nSectionID, nParentSectionID, nPrintSequence, nPrintLevel, nChildSectionPlacement, nChildFirstRowColCount, nChildSubRowColCount, nImagesOnly, sMetaDescription, sMetaKeywords, bIncludeInSearch, bHideOnWebSite, bOverrideSectionLayout, sSectionTemplate, bParentIsHiddenOnWebSite, sPrimaryTemplate, bUseParentSettings, bSingleAddToCart, sExtendedInfoLayout, sExtendedInfoWidth, sExtendedInfoHeight, nQuantityPlacement, sPageTitle, bExcludeFromFroogle, nContentCategory, bIncludeToSiteMap, sSectionImageFile, sPageName, bDirtyForGeneration, bAlwaysRegeneratePage}
            rowCatalog_sectionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCatalog_sectionRow)
            Return rowCatalog_sectionRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBynSectionID(ByVal nSectionID As Integer) As Catalog_sectionRow
            Return CType(Me.Rows.Find(New Object() {nSectionID}),Catalog_sectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Catalog_sectionDataTable = CType(MyBase.Clone,Catalog_sectionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Catalog_sectionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnMagic_number = MyBase.Columns("Magic number")
            Me.columnVersion = MyBase.Columns("Version")
            Me.columnUpdate_prog_version_no = MyBase.Columns("Update prog version no")
            Me.columnUpdate_count = MyBase.Columns("Update count")
            Me.columnLast_update = MyBase.Columns("Last update")
            Me.columnIP_Address = MyBase.Columns("IP Address")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnCatalog_Reference = MyBase.Columns("Catalog Reference")
            Me.columnCatalogue_section_sequence = MyBase.Columns("Catalogue section sequence")
            Me.columnSection_text = MyBase.Columns("Section text")
            Me.columnsSectionDescription = MyBase.Columns("sSectionDescription")
            Me.columnsDefaultProductTemplate = MyBase.Columns("sDefaultProductTemplate")
            Me.columnnSectionID = MyBase.Columns("nSectionID")
            Me.columnnParentSectionID = MyBase.Columns("nParentSectionID")
            Me.columnnPrintSequence = MyBase.Columns("nPrintSequence")
            Me.columnnPrintLevel = MyBase.Columns("nPrintLevel")
            Me.columnnChildSectionPlacement = MyBase.Columns("nChildSectionPlacement")
            Me.columnnChildFirstRowColCount = MyBase.Columns("nChildFirstRowColCount")
            Me.columnnChildSubRowColCount = MyBase.Columns("nChildSubRowColCount")
            Me.columnnImagesOnly = MyBase.Columns("nImagesOnly")
            Me.columnsMetaDescription = MyBase.Columns("sMetaDescription")
            Me.columnsMetaKeywords = MyBase.Columns("sMetaKeywords")
            Me.columnbIncludeInSearch = MyBase.Columns("bIncludeInSearch")
            Me.columnbHideOnWebSite = MyBase.Columns("bHideOnWebSite")
            Me.columnbOverrideSectionLayout = MyBase.Columns("bOverrideSectionLayout")
            Me.columnsSectionTemplate = MyBase.Columns("sSectionTemplate")
            Me.columnbParentIsHiddenOnWebSite = MyBase.Columns("bParentIsHiddenOnWebSite")
            Me.columnsPrimaryTemplate = MyBase.Columns("sPrimaryTemplate")
            Me.columnbUseParentSettings = MyBase.Columns("bUseParentSettings")
            Me.columnbSingleAddToCart = MyBase.Columns("bSingleAddToCart")
            Me.columnsExtendedInfoLayout = MyBase.Columns("sExtendedInfoLayout")
            Me.columnsExtendedInfoWidth = MyBase.Columns("sExtendedInfoWidth")
            Me.columnsExtendedInfoHeight = MyBase.Columns("sExtendedInfoHeight")
            Me.columnnQuantityPlacement = MyBase.Columns("nQuantityPlacement")
            Me.columnsPageTitle = MyBase.Columns("sPageTitle")
            Me.columnbExcludeFromFroogle = MyBase.Columns("bExcludeFromFroogle")
            Me.columnnContentCategory = MyBase.Columns("nContentCategory")
            Me.columnbIncludeToSiteMap = MyBase.Columns("bIncludeToSiteMap")
            Me.columnsSectionImageFile = MyBase.Columns("sSectionImageFile")
            Me.columnsPageName = MyBase.Columns("sPageName")
            Me.columnbDirtyForGeneration = MyBase.Columns("bDirtyForGeneration")
            Me.columnbAlwaysRegeneratePage = MyBase.Columns("bAlwaysRegeneratePage")
        End Sub
        
    End Class
    
End Class
