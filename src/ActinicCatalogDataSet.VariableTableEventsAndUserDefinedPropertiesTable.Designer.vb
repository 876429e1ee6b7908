Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VariableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnnID = New Global.System.Data.DataColumn("nID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnID)
            Me.columnsName = New Global.System.Data.DataColumn("sName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsName)
            Me.columnnValueType = New Global.System.Data.DataColumn("nValueType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnValueType)
            Me.columnnValueProvider = New Global.System.Data.DataColumn("nValueProvider", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnValueProvider)
            Me.columnbCascade = New Global.System.Data.DataColumn("bCascade", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbCascade)
            Me.columnnValueID = New Global.System.Data.DataColumn("nValueID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnValueID)
            Me.columnnValueSubID = New Global.System.Data.DataColumn("nValueSubID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnValueSubID)
            Me.columnnControlID = New Global.System.Data.DataColumn("nControlID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnControlID)
            Me.columnnGroupID = New Global.System.Data.DataColumn("nGroupID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnGroupID)
            Me.columnnPlaceOfSetting = New Global.System.Data.DataColumn("nPlaceOfSetting", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnPlaceOfSetting)
            Me.columnsPrompt = New Global.System.Data.DataColumn("sPrompt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrompt)
            Me.columnbSearchable = New Global.System.Data.DataColumn("bSearchable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbSearchable)
            Me.columnbModifyableInDuplicate = New Global.System.Data.DataColumn("bModifyableInDuplicate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbModifyableInDuplicate)
            Me.columnnUseParentSetting = New Global.System.Data.DataColumn("nUseParentSetting", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnUseParentSetting)
            Me.columnnOnlineFlag = New Global.System.Data.DataColumn("nOnlineFlag", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnOnlineFlag)
            Me.columnnValueSubSubID = New Global.System.Data.DataColumn("nValueSubSubID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnValueSubSubID)
            Me.columnnCreatedBy = New Global.System.Data.DataColumn("nCreatedBy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnCreatedBy)
            Me.columnnBoundedBy = New Global.System.Data.DataColumn("nBoundedBy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnBoundedBy)
            Me.columnsTopValue = New Global.System.Data.DataColumn("sTopValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsTopValue)
            Me.columnbSubVariables = New Global.System.Data.DataColumn("bSubVariables", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbSubVariables)
            Me.columnbNoLayout = New Global.System.Data.DataColumn("bNoLayout", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbNoLayout)
            Me.columnnTopUseParentSetting = New Global.System.Data.DataColumn("nTopUseParentSetting", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnTopUseParentSetting)
            Me.columnnPropertyTabID = New Global.System.Data.DataColumn("nPropertyTabID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnPropertyTabID)
            Me.columnnUsedInExternalDesign = New Global.System.Data.DataColumn("nUsedInExternalDesign", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnUsedInExternalDesign)
            Me.columnbAllowUseParent = New Global.System.Data.DataColumn("bAllowUseParent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbAllowUseParent)
            Me.columnbAllowNew = New Global.System.Data.DataColumn("bAllowNew", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbAllowNew)
            Me.columnbHideIfOneChoice = New Global.System.Data.DataColumn("bHideIfOneChoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbHideIfOneChoice)
            Me.columnbUpload = New Global.System.Data.DataColumn("bUpload", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbUpload)
            Me.columnsExcludedCategories = New Global.System.Data.DataColumn("sExcludedCategories", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExcludedCategories)
            Me.columnsExcludedLayouts = New Global.System.Data.DataColumn("sExcludedLayouts", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsExcludedLayouts)
            Me.columnsValueRange = New Global.System.Data.DataColumn("sValueRange", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsValueRange)
            Me.columnsDefault = New Global.System.Data.DataColumn("sDefault", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsDefault)
            Me.columnsDescription = New Global.System.Data.DataColumn("sDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsDescription)
            Me.columnsNetquoteVarName = New Global.System.Data.DataColumn("sNetquoteVarName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsNetquoteVarName)
            Me.columnsLayoutTypeID = New Global.System.Data.DataColumn("sLayoutTypeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLayoutTypeID)
            Me.columnnDefaultEncoding = New Global.System.Data.DataColumn("nDefaultEncoding", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnDefaultEncoding)
            Me.columnsSystemVersion = New Global.System.Data.DataColumn("sSystemVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsSystemVersion)
            Me.columnbAllowEmptyValue = New Global.System.Data.DataColumn("bAllowEmptyValue", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbAllowEmptyValue)
            Me.columnnValueDB = New Global.System.Data.DataColumn("nValueDB", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnValueDB)
            Me.columnbUploadIfDefined = New Global.System.Data.DataColumn("bUploadIfDefined", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbUploadIfDefined)
            Me.columnbExportToGoogleBase = New Global.System.Data.DataColumn("bExportToGoogleBase", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbExportToGoogleBase)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnnID}, true))
            Me.columnnID.AllowDBNull = false
            Me.columnnID.Unique = true
            Me.columnsName.MaxLength = 50
            Me.columnsPrompt.MaxLength = 255
            Me.columnsTopValue.MaxLength = 536870910
            Me.columnsExcludedCategories.MaxLength = 536870910
            Me.columnsExcludedLayouts.MaxLength = 536870910
            Me.columnsValueRange.MaxLength = 536870910
            Me.columnsDefault.MaxLength = 536870910
            Me.columnsDescription.MaxLength = 536870910
            Me.columnsNetquoteVarName.MaxLength = 255
            Me.columnsLayoutTypeID.MaxLength = 536870910
            Me.columnsSystemVersion.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVariableRow() As VariableRow
            Return CType(Me.NewRow,VariableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VariableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VariableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VariableRowChangedEvent) Is Nothing) Then
                RaiseEvent VariableRowChanged(Me, New VariableRowChangeEvent(CType(e.Row,VariableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VariableRowChangingEvent) Is Nothing) Then
                RaiseEvent VariableRowChanging(Me, New VariableRowChangeEvent(CType(e.Row,VariableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VariableRowDeletedEvent) Is Nothing) Then
                RaiseEvent VariableRowDeleted(Me, New VariableRowChangeEvent(CType(e.Row,VariableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VariableRowDeletingEvent) Is Nothing) Then
                RaiseEvent VariableRowDeleting(Me, New VariableRowChangeEvent(CType(e.Row,VariableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVariableRow(ByVal row As VariableRow)
            Me.Rows.Remove(row)
        End Sub
        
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
            attribute2.FixedValue = "VariableDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class UserDefinedPropertiesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnnID As Global.System.Data.DataColumn
        
        Private columnnVariableID As Global.System.Data.DataColumn
        
        Private columnnUseParentSetting As Global.System.Data.DataColumn
        
        Private columnsValue As Global.System.Data.DataColumn
        
        Private columnsContentID As Global.System.Data.DataColumn
        
        Private columnnContentLevel As Global.System.Data.DataColumn
        
        Private columnsStatus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "UserDefinedProperties"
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
        Public ReadOnly Property nVariableIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnVariableID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nUseParentSettingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnUseParentSetting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sContentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsContentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nContentLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnContentLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsStatus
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As UserDefinedPropertiesRow
            Get
                Return CType(Me.Rows(index),UserDefinedPropertiesRow)
            End Get
        End Property
        
        Public Event UserDefinedPropertiesRowChanging As UserDefinedPropertiesRowChangeEventHandler
        
        Public Event UserDefinedPropertiesRowChanged As UserDefinedPropertiesRowChangeEventHandler
        
        Public Event UserDefinedPropertiesRowDeleting As UserDefinedPropertiesRowChangeEventHandler
        
        Public Event UserDefinedPropertiesRowDeleted As UserDefinedPropertiesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddUserDefinedPropertiesRow(ByVal row As UserDefinedPropertiesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddUserDefinedPropertiesRow(ByVal nID As Integer, ByVal nVariableID As Integer, ByVal nUseParentSetting As Integer, ByVal sValue As String, ByVal sContentID As String, ByVal nContentLevel As Integer, ByVal sStatus As String) As UserDefinedPropertiesRow
            Dim rowUserDefinedPropertiesRow As UserDefinedPropertiesRow = CType(Me.NewRow,UserDefinedPropertiesRow)
            Dim columnValuesArray() As Object = New Object() {nID, nVariableID, nUseParentSetting, sValue, sContentID, nContentLevel, sStatus}
            rowUserDefinedPropertiesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUserDefinedPropertiesRow)
            Return rowUserDefinedPropertiesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBynID(ByVal nID As Integer) As UserDefinedPropertiesRow
            Return CType(Me.Rows.Find(New Object() {nID}),UserDefinedPropertiesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UserDefinedPropertiesDataTable = CType(MyBase.Clone,UserDefinedPropertiesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UserDefinedPropertiesDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnnID = MyBase.Columns("nID")
            Me.columnnVariableID = MyBase.Columns("nVariableID")
            Me.columnnUseParentSetting = MyBase.Columns("nUseParentSetting")
            Me.columnsValue = MyBase.Columns("sValue")
            Me.columnsContentID = MyBase.Columns("sContentID")
            Me.columnnContentLevel = MyBase.Columns("nContentLevel")
            Me.columnsStatus = MyBase.Columns("sStatus")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnnID = New Global.System.Data.DataColumn("nID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnID)
            Me.columnnVariableID = New Global.System.Data.DataColumn("nVariableID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnVariableID)
            Me.columnnUseParentSetting = New Global.System.Data.DataColumn("nUseParentSetting", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnUseParentSetting)
            Me.columnsValue = New Global.System.Data.DataColumn("sValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsValue)
            Me.columnsContentID = New Global.System.Data.DataColumn("sContentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsContentID)
            Me.columnnContentLevel = New Global.System.Data.DataColumn("nContentLevel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnContentLevel)
            Me.columnsStatus = New Global.System.Data.DataColumn("sStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsStatus)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnnID}, true))
            Me.columnnID.AllowDBNull = false
            Me.columnnID.Unique = true
            Me.columnsValue.MaxLength = 536870910
            Me.columnsContentID.MaxLength = 255
            Me.columnsStatus.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewUserDefinedPropertiesRow() As UserDefinedPropertiesRow
            Return CType(Me.NewRow,UserDefinedPropertiesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UserDefinedPropertiesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UserDefinedPropertiesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.UserDefinedPropertiesRowChangedEvent) Is Nothing) Then
                RaiseEvent UserDefinedPropertiesRowChanged(Me, New UserDefinedPropertiesRowChangeEvent(CType(e.Row,UserDefinedPropertiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.UserDefinedPropertiesRowChangingEvent) Is Nothing) Then
                RaiseEvent UserDefinedPropertiesRowChanging(Me, New UserDefinedPropertiesRowChangeEvent(CType(e.Row,UserDefinedPropertiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.UserDefinedPropertiesRowDeletedEvent) Is Nothing) Then
                RaiseEvent UserDefinedPropertiesRowDeleted(Me, New UserDefinedPropertiesRowChangeEvent(CType(e.Row,UserDefinedPropertiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.UserDefinedPropertiesRowDeletingEvent) Is Nothing) Then
                RaiseEvent UserDefinedPropertiesRowDeleting(Me, New UserDefinedPropertiesRowChangeEvent(CType(e.Row,UserDefinedPropertiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveUserDefinedPropertiesRow(ByVal row As UserDefinedPropertiesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
