Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProductRow() As ProductRow
            Return CType(Me.NewRow,ProductRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProductRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProductRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProductRowChangedEvent) Is Nothing) Then
                RaiseEvent ProductRowChanged(Me, New ProductRowChangeEvent(CType(e.Row,ProductRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProductRowChangingEvent) Is Nothing) Then
                RaiseEvent ProductRowChanging(Me, New ProductRowChangeEvent(CType(e.Row,ProductRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProductRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProductRowDeleted(Me, New ProductRowChangeEvent(CType(e.Row,ProductRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProductRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProductRowDeleting(Me, New ProductRowChangeEvent(CType(e.Row,ProductRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductRow(ByVal row As ProductRow)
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
            attribute2.FixedValue = "ProductDataTable"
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VariableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnnID As Global.System.Data.DataColumn
        
        Private columnsName As Global.System.Data.DataColumn
        
        Private columnnValueType As Global.System.Data.DataColumn
        
        Private columnnValueProvider As Global.System.Data.DataColumn
        
        Private columnbCascade As Global.System.Data.DataColumn
        
        Private columnnValueID As Global.System.Data.DataColumn
        
        Private columnnValueSubID As Global.System.Data.DataColumn
        
        Private columnnControlID As Global.System.Data.DataColumn
        
        Private columnnGroupID As Global.System.Data.DataColumn
        
        Private columnnPlaceOfSetting As Global.System.Data.DataColumn
        
        Private columnsPrompt As Global.System.Data.DataColumn
        
        Private columnbSearchable As Global.System.Data.DataColumn
        
        Private columnbModifyableInDuplicate As Global.System.Data.DataColumn
        
        Private columnnUseParentSetting As Global.System.Data.DataColumn
        
        Private columnnOnlineFlag As Global.System.Data.DataColumn
        
        Private columnnValueSubSubID As Global.System.Data.DataColumn
        
        Private columnnCreatedBy As Global.System.Data.DataColumn
        
        Private columnnBoundedBy As Global.System.Data.DataColumn
        
        Private columnsTopValue As Global.System.Data.DataColumn
        
        Private columnbSubVariables As Global.System.Data.DataColumn
        
        Private columnbNoLayout As Global.System.Data.DataColumn
        
        Private columnnTopUseParentSetting As Global.System.Data.DataColumn
        
        Private columnnPropertyTabID As Global.System.Data.DataColumn
        
        Private columnnUsedInExternalDesign As Global.System.Data.DataColumn
        
        Private columnbAllowUseParent As Global.System.Data.DataColumn
        
        Private columnbAllowNew As Global.System.Data.DataColumn
        
        Private columnbHideIfOneChoice As Global.System.Data.DataColumn
        
        Private columnbUpload As Global.System.Data.DataColumn
        
        Private columnsExcludedCategories As Global.System.Data.DataColumn
        
        Private columnsExcludedLayouts As Global.System.Data.DataColumn
        
        Private columnsValueRange As Global.System.Data.DataColumn
        
        Private columnsDefault As Global.System.Data.DataColumn
        
        Private columnsDescription As Global.System.Data.DataColumn
        
        Private columnsNetquoteVarName As Global.System.Data.DataColumn
        
        Private columnsLayoutTypeID As Global.System.Data.DataColumn
        
        Private columnnDefaultEncoding As Global.System.Data.DataColumn
        
        Private columnsSystemVersion As Global.System.Data.DataColumn
        
        Private columnbAllowEmptyValue As Global.System.Data.DataColumn
        
        Private columnnValueDB As Global.System.Data.DataColumn
        
        Private columnbUploadIfDefined As Global.System.Data.DataColumn
        
        Private columnbExportToGoogleBase As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Variable"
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
        Public ReadOnly Property nIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nValueTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnValueType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nValueProviderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnValueProvider
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bCascadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbCascade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nValueIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnValueID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nValueSubIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnValueSubID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnControlID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nGroupIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnGroupID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nPlaceOfSettingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPlaceOfSetting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sPromptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrompt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bSearchableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbSearchable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bModifyableInDuplicateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbModifyableInDuplicate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nUseParentSettingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnUseParentSetting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nOnlineFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnOnlineFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nValueSubSubIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnValueSubSubID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nCreatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnCreatedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nBoundedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnBoundedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sTopValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTopValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bSubVariablesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbSubVariables
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bNoLayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbNoLayout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nTopUseParentSettingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnTopUseParentSetting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nPropertyTabIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPropertyTabID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nUsedInExternalDesignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnUsedInExternalDesign
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bAllowUseParentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbAllowUseParent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bAllowNewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbAllowNew
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bHideIfOneChoiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbHideIfOneChoice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bUploadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbUpload
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExcludedCategoriesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExcludedCategories
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sExcludedLayoutsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsExcludedLayouts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sValueRangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsValueRange
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sDefaultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsDefault
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sNetquoteVarNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsNetquoteVarName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sLayoutTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsLayoutTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nDefaultEncodingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnDefaultEncoding
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sSystemVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsSystemVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bAllowEmptyValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbAllowEmptyValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nValueDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnValueDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bUploadIfDefinedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbUploadIfDefined
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bExportToGoogleBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbExportToGoogleBase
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VariableRow
            Get
                Return CType(Me.Rows(index),VariableRow)
            End Get
        End Property
        
        Public Event VariableRowChanging As VariableRowChangeEventHandler
        
        Public Event VariableRowChanged As VariableRowChangeEventHandler
        
        Public Event VariableRowDeleting As VariableRowChangeEventHandler
        
        Public Event VariableRowDeleted As VariableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVariableRow(ByVal row As VariableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVariableRow( _
                    ByVal nID As Integer,  _
                    ByVal sName As String,  _
                    ByVal nValueType As Integer,  _
                    ByVal nValueProvider As Integer,  _
                    ByVal bCascade As Boolean,  _
                    ByVal nValueID As Integer,  _
                    ByVal nValueSubID As Integer,  _
                    ByVal nControlID As Integer,  _
                    ByVal nGroupID As Integer,  _
                    ByVal nPlaceOfSetting As Integer,  _
                    ByVal sPrompt As String,  _
                    ByVal bSearchable As Boolean,  _
                    ByVal bModifyableInDuplicate As Boolean,  _
                    ByVal nUseParentSetting As Integer,  _
                    ByVal nOnlineFlag As Integer,  _
                    ByVal nValueSubSubID As Integer,  _
                    ByVal nCreatedBy As Integer,  _
                    ByVal nBoundedBy As Integer,  _
                    ByVal sTopValue As String,  _
                    ByVal bSubVariables As Boolean,  _
                    ByVal bNoLayout As Boolean,  _
                    ByVal nTopUseParentSetting As Integer,  _
                    ByVal nPropertyTabID As Integer,  _
                    ByVal nUsedInExternalDesign As Integer,  _
                    ByVal bAllowUseParent As Boolean,  _
                    ByVal bAllowNew As Boolean,  _
                    ByVal bHideIfOneChoice As Boolean,  _
                    ByVal bUpload As Boolean,  _
                    ByVal sExcludedCategories As String,  _
                    ByVal sExcludedLayouts As String,  _
                    ByVal sValueRange As String,  _
                    ByVal sDefault As String,  _
                    ByVal sDescription As String,  _
                    ByVal sNetquoteVarName As String,  _
                    ByVal sLayoutTypeID As String,  _
                    ByVal nDefaultEncoding As Integer,  _
                    ByVal sSystemVersion As String,  _
                    ByVal bAllowEmptyValue As Boolean,  _
                    ByVal nValueDB As Integer,  _
                    ByVal bUploadIfDefined As Boolean,  _
                    ByVal bExportToGoogleBase As Boolean) As VariableRow
            Dim rowVariableRow As VariableRow = CType(Me.NewRow,VariableRow)
            Dim columnValuesArray() As Object = New Object() {nID, sName, nValueType, nValueProvider, bCascade, nValueID, nValueSubID, nControlID, nGroupID, nPlaceOfSetting, sPrompt, bSearchable, bModifyableInDuplicate, nUseParentSetting, nOnlineFlag, nValueSubSubID, nCreatedBy, nBoundedBy, sTopValue, bSubVariables, bNoLayout, nTopUseParentSetting, nPropertyTabID, nUsedInExternalDesign, bAllowUseParent, bAllowNew, bHideIfOneChoice, bUpload, sExcludedCategories, sExcludedLayouts, sValueRange, sDefault, sDescription, sNetquoteVarName, sLayoutTypeID, nDefaultEncoding, sSystemVersion, bAllowEmptyValue, nValueDB, bUploadIfDefined, bExportToGoogleBase}
            rowVariableRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVariableRow)
            Return rowVariableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBynID(ByVal nID As Integer) As VariableRow
            Return CType(Me.Rows.Find(New Object() {nID}),VariableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VariableDataTable = CType(MyBase.Clone,VariableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VariableDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnnID = MyBase.Columns("nID")
            Me.columnsName = MyBase.Columns("sName")
            Me.columnnValueType = MyBase.Columns("nValueType")
            Me.columnnValueProvider = MyBase.Columns("nValueProvider")
            Me.columnbCascade = MyBase.Columns("bCascade")
            Me.columnnValueID = MyBase.Columns("nValueID")
            Me.columnnValueSubID = MyBase.Columns("nValueSubID")
            Me.columnnControlID = MyBase.Columns("nControlID")
            Me.columnnGroupID = MyBase.Columns("nGroupID")
            Me.columnnPlaceOfSetting = MyBase.Columns("nPlaceOfSetting")
            Me.columnsPrompt = MyBase.Columns("sPrompt")
            Me.columnbSearchable = MyBase.Columns("bSearchable")
            Me.columnbModifyableInDuplicate = MyBase.Columns("bModifyableInDuplicate")
            Me.columnnUseParentSetting = MyBase.Columns("nUseParentSetting")
            Me.columnnOnlineFlag = MyBase.Columns("nOnlineFlag")
            Me.columnnValueSubSubID = MyBase.Columns("nValueSubSubID")
            Me.columnnCreatedBy = MyBase.Columns("nCreatedBy")
            Me.columnnBoundedBy = MyBase.Columns("nBoundedBy")
            Me.columnsTopValue = MyBase.Columns("sTopValue")
            Me.columnbSubVariables = MyBase.Columns("bSubVariables")
            Me.columnbNoLayout = MyBase.Columns("bNoLayout")
            Me.columnnTopUseParentSetting = MyBase.Columns("nTopUseParentSetting")
            Me.columnnPropertyTabID = MyBase.Columns("nPropertyTabID")
            Me.columnnUsedInExternalDesign = MyBase.Columns("nUsedInExternalDesign")
            Me.columnbAllowUseParent = MyBase.Columns("bAllowUseParent")
            Me.columnbAllowNew = MyBase.Columns("bAllowNew")
            Me.columnbHideIfOneChoice = MyBase.Columns("bHideIfOneChoice")
            Me.columnbUpload = MyBase.Columns("bUpload")
            Me.columnsExcludedCategories = MyBase.Columns("sExcludedCategories")
            Me.columnsExcludedLayouts = MyBase.Columns("sExcludedLayouts")
            Me.columnsValueRange = MyBase.Columns("sValueRange")
            Me.columnsDefault = MyBase.Columns("sDefault")
            Me.columnsDescription = MyBase.Columns("sDescription")
            Me.columnsNetquoteVarName = MyBase.Columns("sNetquoteVarName")
            Me.columnsLayoutTypeID = MyBase.Columns("sLayoutTypeID")
            Me.columnnDefaultEncoding = MyBase.Columns("nDefaultEncoding")
            Me.columnsSystemVersion = MyBase.Columns("sSystemVersion")
            Me.columnbAllowEmptyValue = MyBase.Columns("bAllowEmptyValue")
            Me.columnnValueDB = MyBase.Columns("nValueDB")
            Me.columnbUploadIfDefined = MyBase.Columns("bUploadIfDefined")
            Me.columnbExportToGoogleBase = MyBase.Columns("bExportToGoogleBase")
        End Sub
        
    End Class
    
End Class
