Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UserDefinedPropertiesRow
        Inherits Global.System.Data.DataRow
        
        Private tableUserDefinedProperties As UserDefinedPropertiesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUserDefinedProperties = CType(Me.Table,UserDefinedPropertiesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nID() As Integer
            Get
                Return CType(Me(Me.tableUserDefinedProperties.nIDColumn),Integer)
            End Get
            Set
                Me(Me.tableUserDefinedProperties.nIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nVariableID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUserDefinedProperties.nVariableIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nVariableID' in table 'UserDefinedProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserDefinedProperties.nVariableIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nUseParentSetting() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUserDefinedProperties.nUseParentSettingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nUseParentSetting' in table 'UserDefinedProperties' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserDefinedProperties.nUseParentSettingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sValue() As String
            Get
                Try 
                    Return CType(Me(Me.tableUserDefinedProperties.sValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sValue' in table 'UserDefinedProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserDefinedProperties.sValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sContentID() As String
            Get
                Try 
                    Return CType(Me(Me.tableUserDefinedProperties.sContentIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sContentID' in table 'UserDefinedProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserDefinedProperties.sContentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nContentLevel() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUserDefinedProperties.nContentLevelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nContentLevel' in table 'UserDefinedProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserDefinedProperties.nContentLevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableUserDefinedProperties.sStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sStatus' in table 'UserDefinedProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserDefinedProperties.sStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnVariableIDNull() As Boolean
            Return Me.IsNull(Me.tableUserDefinedProperties.nVariableIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnVariableIDNull()
            Me(Me.tableUserDefinedProperties.nVariableIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnUseParentSettingNull() As Boolean
            Return Me.IsNull(Me.tableUserDefinedProperties.nUseParentSettingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnUseParentSettingNull()
            Me(Me.tableUserDefinedProperties.nUseParentSettingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssValueNull() As Boolean
            Return Me.IsNull(Me.tableUserDefinedProperties.sValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsValueNull()
            Me(Me.tableUserDefinedProperties.sValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssContentIDNull() As Boolean
            Return Me.IsNull(Me.tableUserDefinedProperties.sContentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsContentIDNull()
            Me(Me.tableUserDefinedProperties.sContentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnContentLevelNull() As Boolean
            Return Me.IsNull(Me.tableUserDefinedProperties.nContentLevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnContentLevelNull()
            Me(Me.tableUserDefinedProperties.nContentLevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssStatusNull() As Boolean
            Return Me.IsNull(Me.tableUserDefinedProperties.sStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsStatusNull()
            Me(Me.tableUserDefinedProperties.sStatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Catalog_sectionRow
        Inherits Global.System.Data.DataRow
        
        Private tableCatalog_section As Catalog_sectionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCatalog_section = CType(Me.Table,Catalog_sectionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Magic_number() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.Magic_numberColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Magic number' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.Magic_numberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Version() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.VersionColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Version' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.VersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Update_prog_version_no() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.Update_prog_version_noColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Update prog version no' in table 'Catalog section' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.Update_prog_version_noColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Update_count() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.Update_countColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Update count' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.Update_countColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Last_update() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.Last_updateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Last update' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.Last_updateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IP_Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.IP_AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IP Address' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.IP_AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Catalog_Reference() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.Catalog_ReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Catalog Reference' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.Catalog_ReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Catalogue_section_sequence() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.Catalogue_section_sequenceColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Catalogue section sequence' in table 'Catalog section' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.Catalogue_section_sequenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Section_text() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.Section_textColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Section text' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.Section_textColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sSectionDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sSectionDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sSectionDescription' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sSectionDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sDefaultProductTemplate() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sDefaultProductTemplateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sDefaultProductTemplate' in table 'Catalog section' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sDefaultProductTemplateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nSectionID() As Integer
            Get
                Return CType(Me(Me.tableCatalog_section.nSectionIDColumn),Integer)
            End Get
            Set
                Me(Me.tableCatalog_section.nSectionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nParentSectionID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.nParentSectionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nParentSectionID' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.nParentSectionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nPrintSequence() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.nPrintSequenceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nPrintSequence' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.nPrintSequenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nPrintLevel() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.nPrintLevelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nPrintLevel' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.nPrintLevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nChildSectionPlacement() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.nChildSectionPlacementColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nChildSectionPlacement' in table 'Catalog section' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.nChildSectionPlacementColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nChildFirstRowColCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.nChildFirstRowColCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nChildFirstRowColCount' in table 'Catalog section' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.nChildFirstRowColCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nChildSubRowColCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.nChildSubRowColCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nChildSubRowColCount' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.nChildSubRowColCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nImagesOnly() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.nImagesOnlyColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nImagesOnly' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.nImagesOnlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sMetaDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sMetaDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sMetaDescription' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sMetaDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sMetaKeywords() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sMetaKeywordsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sMetaKeywords' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sMetaKeywordsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bIncludeInSearch() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bIncludeInSearchColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bIncludeInSearch' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.bIncludeInSearchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bHideOnWebSite() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bHideOnWebSiteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bHideOnWebSite' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.bHideOnWebSiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bOverrideSectionLayout() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bOverrideSectionLayoutColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bOverrideSectionLayout' in table 'Catalog section' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.bOverrideSectionLayoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sSectionTemplate() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sSectionTemplateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sSectionTemplate' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sSectionTemplateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bParentIsHiddenOnWebSite() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bParentIsHiddenOnWebSiteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bParentIsHiddenOnWebSite' in table 'Catalog section' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.bParentIsHiddenOnWebSiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sPrimaryTemplate() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sPrimaryTemplateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sPrimaryTemplate' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sPrimaryTemplateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bUseParentSettings() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bUseParentSettingsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bUseParentSettings' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.bUseParentSettingsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bSingleAddToCart() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bSingleAddToCartColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bSingleAddToCart' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.bSingleAddToCartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sExtendedInfoLayout() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sExtendedInfoLayoutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sExtendedInfoLayout' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sExtendedInfoLayoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sExtendedInfoWidth() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sExtendedInfoWidthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sExtendedInfoWidth' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sExtendedInfoWidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sExtendedInfoHeight() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sExtendedInfoHeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sExtendedInfoHeight' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sExtendedInfoHeightColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
