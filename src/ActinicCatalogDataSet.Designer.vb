'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ActinicCatalogDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableProduct As ProductDataTable
    
    Private tableVariable As VariableDataTable
    
    Private tableUserDefinedProperties As UserDefinedPropertiesDataTable
    
    Private tableCatalog_section As Catalog_sectionDataTable
    
    Private tableBrochureFragments As BrochureFragmentsDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Product")) Is Nothing) Then
                MyBase.Tables.Add(New ProductDataTable(ds.Tables("Product")))
            End If
            If (Not (ds.Tables("Variable")) Is Nothing) Then
                MyBase.Tables.Add(New VariableDataTable(ds.Tables("Variable")))
            End If
            If (Not (ds.Tables("UserDefinedProperties")) Is Nothing) Then
                MyBase.Tables.Add(New UserDefinedPropertiesDataTable(ds.Tables("UserDefinedProperties")))
            End If
            If (Not (ds.Tables("Catalog section")) Is Nothing) Then
                MyBase.Tables.Add(New Catalog_sectionDataTable(ds.Tables("Catalog section")))
            End If
            If (Not (ds.Tables("BrochureFragments")) Is Nothing) Then
                MyBase.Tables.Add(New BrochureFragmentsDataTable(ds.Tables("BrochureFragments")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Product() As ProductDataTable
        Get
            Return Me.tableProduct
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Variable() As VariableDataTable
        Get
            Return Me.tableVariable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UserDefinedProperties() As UserDefinedPropertiesDataTable
        Get
            Return Me.tableUserDefinedProperties
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Catalog_section() As Catalog_sectionDataTable
        Get
            Return Me.tableCatalog_section
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BrochureFragments() As BrochureFragmentsDataTable
        Get
            Return Me.tableBrochureFragments
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ActinicCatalogDataSet = CType(MyBase.Clone,ActinicCatalogDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Product")) Is Nothing) Then
                MyBase.Tables.Add(New ProductDataTable(ds.Tables("Product")))
            End If
            If (Not (ds.Tables("Variable")) Is Nothing) Then
                MyBase.Tables.Add(New VariableDataTable(ds.Tables("Variable")))
            End If
            If (Not (ds.Tables("UserDefinedProperties")) Is Nothing) Then
                MyBase.Tables.Add(New UserDefinedPropertiesDataTable(ds.Tables("UserDefinedProperties")))
            End If
            If (Not (ds.Tables("Catalog section")) Is Nothing) Then
                MyBase.Tables.Add(New Catalog_sectionDataTable(ds.Tables("Catalog section")))
            End If
            If (Not (ds.Tables("BrochureFragments")) Is Nothing) Then
                MyBase.Tables.Add(New BrochureFragmentsDataTable(ds.Tables("BrochureFragments")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableProduct = CType(MyBase.Tables("Product"),ProductDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduct) Is Nothing) Then
                Me.tableProduct.InitVars
            End If
        End If
        Me.tableVariable = CType(MyBase.Tables("Variable"),VariableDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVariable) Is Nothing) Then
                Me.tableVariable.InitVars
            End If
        End If
        Me.tableUserDefinedProperties = CType(MyBase.Tables("UserDefinedProperties"),UserDefinedPropertiesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUserDefinedProperties) Is Nothing) Then
                Me.tableUserDefinedProperties.InitVars
            End If
        End If
        Me.tableCatalog_section = CType(MyBase.Tables("Catalog section"),Catalog_sectionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCatalog_section) Is Nothing) Then
                Me.tableCatalog_section.InitVars
            End If
        End If
        Me.tableBrochureFragments = CType(MyBase.Tables("BrochureFragments"),BrochureFragmentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBrochureFragments) Is Nothing) Then
                Me.tableBrochureFragments.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ActinicCatalogDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ActinicCatalogDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableProduct = New ProductDataTable()
        MyBase.Tables.Add(Me.tableProduct)
        Me.tableVariable = New VariableDataTable()
        MyBase.Tables.Add(Me.tableVariable)
        Me.tableUserDefinedProperties = New UserDefinedPropertiesDataTable()
        MyBase.Tables.Add(Me.tableUserDefinedProperties)
        Me.tableCatalog_section = New Catalog_sectionDataTable()
        MyBase.Tables.Add(Me.tableCatalog_section)
        Me.tableBrochureFragments = New BrochureFragmentsDataTable()
        MyBase.Tables.Add(Me.tableBrochureFragments)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProduct() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVariable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUserDefinedProperties() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCatalog_section() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBrochureFragments() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ActinicCatalogDataSet = New ActinicCatalogDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ProductDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnMagic_number As Global.System.Data.DataColumn
        
        Private columnVersion As Global.System.Data.DataColumn
        
        Private columnUpdate_prog_version_no As Global.System.Data.DataColumn
        
        Private columnUpdate_count As Global.System.Data.DataColumn
        
        Private columnLast_update As Global.System.Data.DataColumn
        
        Private columnIP_Address As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnCatalog_reference As Global.System.Data.DataColumn
        
        Private columnnParentSectionID As Global.System.Data.DataColumn
        
        Private columnProduct_sequence As Global.System.Data.DataColumn
        
        Private columnProduct_Reference As Global.System.Data.DataColumn
        
        Private columnFull_description As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnCan_be_ordered_online As Global.System.Data.DataColumn
        
        Private columnMax_quantity_orderable As Global.System.Data.DataColumn
        
        Private columnMin_quantity_orderable As Global.System.Data.DataColumn
        
        Private columnTaxTreatment As Global.System.Data.DataColumn
        
        Private columnsDetailLinkText As Global.System.Data.DataColumn
        
        Private columnbSuppressHtml As Global.System.Data.DataColumn
        
        Private columnsProductTemplate As Global.System.Data.DataColumn
        
        Private columnShippingOpaqueData As Global.System.Data.DataColumn
        
        Private columnsPriceText As Global.System.Data.DataColumn
        
        Private columnsButtonText As Global.System.Data.DataColumn
        
        Private columnsAlternateForRef As Global.System.Data.DataColumn
        
        Private columnnAttributeGroupID As Global.System.Data.DataColumn
        
        Private columnbUseExternalData As Global.System.Data.DataColumn
        
        Private columnbStockEnabled As Global.System.Data.DataColumn
        
        Private columnnStockOnHand As Global.System.Data.DataColumn
        
        Private columnnStockWarn As Global.System.Data.DataColumn
        
        Private columnnStockSuspend As Global.System.Data.DataColumn
        
        Private columnsVariantOfRef As Global.System.Data.DataColumn
        
        Private columnbHasSubItems As Global.System.Data.DataColumn
        
        Private columnnPricingModel As Global.System.Data.DataColumn
        
        Private columnsReportDescription As Global.System.Data.DataColumn
        
        Private columnnPrintSequence As Global.System.Data.DataColumn
        
        Private columnsTax1OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax2OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax3OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax4OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax5OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax6OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax7OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax8OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax9OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax10OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax11OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax12OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax13OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax14OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax15OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax16OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax17OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax18OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax19OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax20OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax21OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax22OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax23OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax24OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax25OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax26OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax27OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax28OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax29OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax30OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax31OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax32OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax33OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax34OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax35OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax36OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax37OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax38OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax39OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax40OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax41OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax42OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax43OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax44OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax45OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax46OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax47OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax48OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax49OpaqueData As Global.System.Data.DataColumn
        
        Private columnsTax50OpaqueData As Global.System.Data.DataColumn
        
        Private columnbShipSeparately As Global.System.Data.DataColumn
        
        Private columnnMinYearValue As Global.System.Data.DataColumn
        
        Private columnnMaxYearValue As Global.System.Data.DataColumn
        
        Private columnbGeneratePopupPage As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoLayout As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoText As Global.System.Data.DataColumn
        
        Private columnbDisplayByImage As Global.System.Data.DataColumn
        
        Private columnbDisplayByLink As Global.System.Data.DataColumn
        
        Private columnbDisplayByButton As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoWidth As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoHeight As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoPage As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoLinkText As Global.System.Data.DataColumn
        
        Private columnbNoOrderLineForMainProduct As Global.System.Data.DataColumn
        
        Private columnDate_prompt_text As Global.System.Data.DataColumn
        
        Private columnOther_info_prompt As Global.System.Data.DataColumn
        
        Private columnbAutoShip As Global.System.Data.DataColumn
        
        Private columnnGroupID As Global.System.Data.DataColumn
        
        Private columnnProductType As Global.System.Data.DataColumn
        
        Private columnsOriginalProdRef As Global.System.Data.DataColumn
        
        Private columnnDuplicateIndex As Global.System.Data.DataColumn
        
        Private columnsLinkedItemID As Global.System.Data.DataColumn
        
        Private columnnLinkedItemType As Global.System.Data.DataColumn
        
        Private columnbLinked As Global.System.Data.DataColumn
        
        Private columnsFragmentText As Global.System.Data.DataColumn
        
        Private columnbImageClickable As Global.System.Data.DataColumn
        
        Private columnsLinkText As Global.System.Data.DataColumn
        
        Private columnsLayoutID As Global.System.Data.DataColumn
        
        Private columnsFragmentImage As Global.System.Data.DataColumn
        
        Private columnbExcludeFromFroogle As Global.System.Data.DataColumn
        
        Private columnnContentCategory As Global.System.Data.DataColumn
        
        Private columnbIncludeInBestSellers As Global.System.Data.DataColumn
        
        Private columnbIncludeInNewProducts As Global.System.Data.DataColumn
        
        Private columnbIncludeInAlsoBought As Global.System.Data.DataColumn
        
        Private columnbExcludeFromShippingCalc As Global.System.Data.DataColumn
        
        Private columnbShareWithEpos As Global.System.Data.DataColumn
        
        Private columnsBarcode As Global.System.Data.DataColumn
        
        Private columnbShipSupplAppliedOnce As Global.System.Data.DataColumn
        
        Private columnbHandSupplAppliedOnce As Global.System.Data.DataColumn
        
        Private columndShippingSupplement As Global.System.Data.DataColumn
        
        Private columndHandlingSupplement As Global.System.Data.DataColumn
        
        Private columnsAltWeight As Global.System.Data.DataColumn
        
        Private columnsShippingCategory As Global.System.Data.DataColumn
        
        Private columnnShippingQuantity As Global.System.Data.DataColumn
        
        Private columnsDDFileName As Global.System.Data.DataColumn
        
        Private columnShort_description As Global.System.Data.DataColumn
        
        Private columnImage_FileName As Global.System.Data.DataColumn
        
        Private columnsThumbnailImage As Global.System.Data.DataColumn
        
        Private columnsDetailUrlOrFile As Global.System.Data.DataColumn
        
        Private columnsExtendedInfoImage As Global.System.Data.DataColumn
        
        Private columnnCostPrice As Global.System.Data.DataColumn
        
        Private columnsFragmentTitle As Global.System.Data.DataColumn
        
        Private columnsCreateDate As Global.System.Data.DataColumn
        
        Private columnsPreviousRef As Global.System.Data.DataColumn
        
        Private columnsPreviousShortDescription As Global.System.Data.DataColumn
        
        Private columnnPreviousProductEntryFlags As Global.System.Data.DataColumn
        
        Public Event ProductRowChanging As ProductRowChangeEventHandler
        
        Public Event ProductRowChanged As ProductRowChangeEventHandler
        
        Public Event ProductRowDeleting As ProductRowChangeEventHandler
        
        Public Event ProductRowDeleted As ProductRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Product"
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
        Public ReadOnly Property Catalog_referenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCatalog_reference
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nParentSectionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnParentSectionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_sequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_sequence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_ReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Reference
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Full_descriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFull_description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Can_be_ordered_onlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCan_be_ordered_online
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Max_quantity_orderableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMax_quantity_orderable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Min_quantity_orderableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMin_quantity_orderable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaxTreatmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxTreatment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sDetailLinkTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsDetailLinkText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bSuppressHtmlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbSuppressHtml
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sProductTemplateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsProductTemplate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingOpaqueDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingOpaqueData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sPriceTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPriceText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sButtonTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsButtonText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sAlternateForRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsAlternateForRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nAttributeGroupIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnAttributeGroupID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bUseExternalDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbUseExternalData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bStockEnabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbStockEnabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nStockOnHandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnStockOnHand
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nStockWarnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnStockWarn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nStockSuspendColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnStockSuspend
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sVariantOfRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsVariantOfRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bHasSubItemsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbHasSubItems
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nPricingModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPricingModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sReportDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsReportDescription
            End Get
        End Property
        
    End Class
    
End Class
