' Gives typed access to the rows of two tables held in a DataSet: a catalog section row and a
' brochure fragment row. Each typed property reads its cell through the DataRow indexer, using a
' column object held by the row's owning table, and converts the cell with CType. When a DBNull
' cell makes that conversion fail, the property rethrows the InvalidCastException as a
' StrongTypingException that names the column and table. Paired IsXNull and SetXNull methods test
' for or store DBNull, so callers should check IsXNull before reading a property whose column may
' be empty. Writes go through the same indexer, so DataRow change tracking and column type checks
' apply to them.
Option Strict Off
Option Explicit On

Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Catalog_sectionRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Reads the quantity placement cell as an Integer. For example, after nQuantityPlacement =
        ''' 3 the getter returns 3. After SetnQuantityPlacementNull the cell holds DBNull, CType
        ''' fails, and the Catch below rethrows, so code that may meet an empty cell calls
        ''' IsnQuantityPlacementNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nQuantityPlacement() As Integer
            Get
                ' Only the conversion sits inside the Try. An InvalidCastException from CType on a
                ' DBNull cell is the case handled here, and that exception is kept as the inner
                ' exception of the one rethrown.
                Try 
                    Return CType(Me(Me.tableCatalog_section.nQuantityPlacementColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The message text is fixed: it names the column and the table but not the
                    ' value that failed to convert. Any InvalidCastException raised by the cast is
                    ' reported with this same wording.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nQuantityPlacement' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter passes the value through the untyped Object indexer. The DataRow
                ' converts or rejects it against the column's DataType, records the change in the
                ' row's version state and raises the table's column change events, so a bad value
                ' fails here and not at a later read.
                Me(Me.tableCatalog_section.nQuantityPlacementColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the page title as a String. The VB String conversion of a DBNull cell throws
        ''' InvalidCastException, which surfaces as a StrongTypingException. A stored empty string
        ''' is a real value: it is returned as is, and IssPageTitleNull reports False for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sPageTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sPageTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sPageTitle' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                ' A String that is not Nothing, including an empty one, is stored as given. After
                ' that, IssPageTitleNull returns False until SetsPageTitleNull runs.
                Me(Me.tableCatalog_section.sPageTitleColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the flag as a Boolean. A DBNull cell is neither True nor False to this getter, so
        ''' it throws instead of defaulting. Code that wants a missing flag treated as False must
        ''' test IsbExcludeFromFroogleNull first and supply that default itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bExcludeFromFroogle() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bExcludeFromFroogleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bExcludeFromFroogle' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                ' Storing True or False replaces any DBNull in the cell, so
                ' IsbExcludeFromFroogleNull returns False from then on.
                Me(Me.tableCatalog_section.bExcludeFromFroogleColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Integer cast succeeds only when the cell holds a value that the VB conversion
        ''' accepts. A stored 0 and an empty cell are different states: the first returns 0, and the
        ''' second throws the StrongTypingException below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nContentCategory() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.nContentCategoryColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nContentCategory' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.nContentCategoryColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the site map flag. An empty cell throws here and is not read as False, so a loop
        ''' over many rows that reads this property must test IsbIncludeToSiteMapNull on each row,
        ''' or one empty cell stops the whole loop.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bIncludeToSiteMap() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bIncludeToSiteMapColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bIncludeToSiteMap' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.bIncludeToSiteMapColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored image file string unchanged. This accessor does no path handling or
        ''' existence check, so whatever text was assigned comes back exactly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sSectionImageFile() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sSectionImageFileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sSectionImageFile' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sSectionImageFileColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the page name string. As with the other String accessors, only a DBNull cell
        ''' throws, and an empty string comes back as an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sPageName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.sPageNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sPageName' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.sPageNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag changes only when a caller assigns it or calls SetbDirtyForGenerationNull. No
        ''' accessor in this class sets or clears it as a side effect of writing another column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bDirtyForGeneration() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bDirtyForGenerationColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bDirtyForGeneration' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing the flag, even with the value it already holds, goes through the DataRow
                ' indexer and so counts as a change for the row's state tracking.
                Me(Me.tableCatalog_section.bDirtyForGenerationColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the flag like the other Boolean accessors: a True or False cell is returned, and a
        ''' DBNull cell raises a StrongTypingException through the Catch below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bAlwaysRegeneratePage() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatalog_section.bAlwaysRegeneratePageColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bAlwaysRegeneratePage' in table 'Catalog section' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalog_section.bAlwaysRegeneratePageColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataRow.IsNull returns True only when the cell holds DBNull. It does not throw for an
        ''' empty cell, so it is the guard to call before any typed read of this column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMagic_numberNull() As Boolean
            Return Me.IsNull(Me.tableCatalog_section.Magic_numberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMagic_numberNull()
            ' Convert.DBNull is the same object as DBNull.Value, and storing it marks the cell as
            ' null. If the column does not allow nulls, the DataRow rejects the assignment with an
            ' exception, and the cell keeps its old value.
            Me(Me.tableCatalog_section.Magic_numberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionNull() As Boolean
            ' Tests the Version cell without converting it, so the check cannot fail on an empty
            ' cell the way a typed read would.
            Return Me.IsNull(Me.tableCatalog_section.VersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionNull()
            ' Clears the Version cell through the indexer, so the change is tracked and the column
            ' change events fire just as for an ordinary write.
            Me(Me.tableCatalog_section.VersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdate_prog_version_noNull() As Boolean
            Return Me.IsNull(Me.tableCatalog_section.Update_prog_version_noColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdate_prog_version_noNull()
            ' Stores DBNull in the Update_prog_version_no cell. Once stored,
            ' IsUpdate_prog_version_noNull returns True for this row.
            Me(Me.tableCatalog_section.Update_prog_version_noColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdate_countNull() As Boolean
            ' Only DBNull counts as null for this check. A stored 0 in the Update_count cell makes
            ' this return False.
            Return Me.IsNull(Me.tableCatalog_section.Update_countColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdate_countNull()
            Me(Me.tableCatalog_section.Update_countColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLast_updateNull() As Boolean
            ' Returns True only while the Last_update cell holds DBNull, whatever value type the
            ' column uses.
            Return Me.IsNull(Me.tableCatalog_section.Last_updateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLast_updateNull()
            Me(Me.tableCatalog_section.Last_updateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIP_AddressNull() As Boolean
            ' Checks the IP_Address cell for DBNull. A stored empty string is not null and makes
            ' this return False.
            Return Me.IsNull(Me.tableCatalog_section.IP_AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIP_AddressNull()
            Me(Me.tableCatalog_section.IP_AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableCatalog_section.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableCatalog_section.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCatalog_ReferenceNull() As Boolean
            ' Guard for the Catalog_Reference column. Test it before any conversion of the cell,
            ' because a conversion fails on DBNull.
            Return Me.IsNull(Me.tableCatalog_section.Catalog_ReferenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCatalog_ReferenceNull()
            Me(Me.tableCatalog_section.Catalog_ReferenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCatalogue_section_sequenceNull() As Boolean
            ' Tests the sequence cell. A DBNull sequence and a stored sequence of 0 are separate
            ' states, so this is the only way to tell an unset position from position 0.
            Return Me.IsNull(Me.tableCatalog_section.Catalogue_section_sequenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCatalogue_section_sequenceNull()
            Me(Me.tableCatalog_section.Catalogue_section_sequenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSection_textNull() As Boolean
            ' Tests the Section_text cell for DBNull. An empty string counts as a value here, not
            ' as null.
            Return Me.IsNull(Me.tableCatalog_section.Section_textColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSection_textNull()
            Me(Me.tableCatalog_section.Section_textColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssSectionDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableCatalog_section.sSectionDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsSectionDescriptionNull()
            Me(Me.tableCatalog_section.sSectionDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssDefaultProductTemplateNull() As Boolean
            ' True when no default product template string is stored for this row, that is, when
            ' the cell holds DBNull.
            Return Me.IsNull(Me.tableCatalog_section.sDefaultProductTemplateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsDefaultProductTemplateNull()
            Me(Me.tableCatalog_section.sDefaultProductTemplateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnParentSectionIDNull() As Boolean
            ' A null parent id and a stored id of 0 are different states. This returns True only
            ' for the former, so code that treats 0 as having no parent does not match this check.
            Return Me.IsNull(Me.tableCatalog_section.nParentSectionIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnParentSectionIDNull()
            ' Clearing the parent id stores DBNull and does not change any other row. Rows
            ' elsewhere that hold this row's id in their own columns are left as they are.
            Me(Me.tableCatalog_section.nParentSectionIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnPrintSequenceNull() As Boolean
            ' Tests the print sequence cell. Each of these IsXNull methods tests exactly one
            ' column and no others.
            Return Me.IsNull(Me.tableCatalog_section.nPrintSequenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnPrintSequenceNull()
            Me(Me.tableCatalog_section.nPrintSequenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnPrintLevelNull() As Boolean
            ' True when the print level cell is DBNull. A stored level of 0 returns False.
            Return Me.IsNull(Me.tableCatalog_section.nPrintLevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnPrintLevelNull()
            Me(Me.tableCatalog_section.nPrintLevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnChildSectionPlacementNull() As Boolean
            ' Tests whether the child section placement cell holds DBNull and never reads its
            ' value.
            Return Me.IsNull(Me.tableCatalog_section.nChildSectionPlacementColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnChildSectionPlacementNull()
            Me(Me.tableCatalog_section.nChildSectionPlacementColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnChildFirstRowColCountNull() As Boolean
            ' Tests the first row column count cell for DBNull. A stored count of 0 is a value and
            ' returns False.
            Return Me.IsNull(Me.tableCatalog_section.nChildFirstRowColCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnChildFirstRowColCountNull()
            Me(Me.tableCatalog_section.nChildFirstRowColCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnChildSubRowColCountNull() As Boolean
            ' Same test for the sub row column count cell. The two counts are stored in separate
            ' columns, so either one can be null while the other holds a number.
            Return Me.IsNull(Me.tableCatalog_section.nChildSubRowColCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnChildSubRowColCountNull()
            Me(Me.tableCatalog_section.nChildSubRowColCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnImagesOnlyNull() As Boolean
            ' Tests the nImagesOnly cell. It is checked for DBNull only and never converted to any
            ' type.
            Return Me.IsNull(Me.tableCatalog_section.nImagesOnlyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnImagesOnlyNull()
            Me(Me.tableCatalog_section.nImagesOnlyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssMetaDescriptionNull() As Boolean
            ' Tests whether the meta description cell holds DBNull.
            Return Me.IsNull(Me.tableCatalog_section.sMetaDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsMetaDescriptionNull()
            Me(Me.tableCatalog_section.sMetaDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssMetaKeywordsNull() As Boolean
            ' Tests whether the meta keywords cell holds DBNull. A stored empty string returns
            ' False.
            Return Me.IsNull(Me.tableCatalog_section.sMetaKeywordsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsMetaKeywordsNull()
            Me(Me.tableCatalog_section.sMetaKeywordsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbIncludeInSearchNull() As Boolean
            ' Tests the search flag for DBNull, which is a third state beside True and False for
            ' this column.
            Return Me.IsNull(Me.tableCatalog_section.bIncludeInSearchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbIncludeInSearchNull()
            Me(Me.tableCatalog_section.bIncludeInSearchColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbHideOnWebSiteNull() As Boolean
            ' Tests the hide flag for DBNull. A stored False is a value, so this returns False for
            ' it.
            Return Me.IsNull(Me.tableCatalog_section.bHideOnWebSiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbHideOnWebSiteNull()
            Me(Me.tableCatalog_section.bHideOnWebSiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbOverrideSectionLayoutNull() As Boolean
            Return Me.IsNull(Me.tableCatalog_section.bOverrideSectionLayoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbOverrideSectionLayoutNull()
            Me(Me.tableCatalog_section.bOverrideSectionLayoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssSectionTemplateNull() As Boolean
            Return Me.IsNull(Me.tableCatalog_section.sSectionTemplateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsSectionTemplateNull()
            Me(Me.tableCatalog_section.sSectionTemplateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbParentIsHiddenOnWebSiteNull() As Boolean
            ' Tests the bParentIsHiddenOnWebSite cell on this row only, and does not look at any
            ' other row.
            Return Me.IsNull(Me.tableCatalog_section.bParentIsHiddenOnWebSiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbParentIsHiddenOnWebSiteNull()
            Me(Me.tableCatalog_section.bParentIsHiddenOnWebSiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssPrimaryTemplateNull() As Boolean
            Return Me.IsNull(Me.tableCatalog_section.sPrimaryTemplateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsPrimaryTemplateNull()
            Me(Me.tableCatalog_section.sPrimaryTemplateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbUseParentSettingsNull() As Boolean
            ' Tests the bUseParentSettings cell for DBNull.
            Return Me.IsNull(Me.tableCatalog_section.bUseParentSettingsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbUseParentSettingsNull()
            Me(Me.tableCatalog_section.bUseParentSettingsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbSingleAddToCartNull() As Boolean
            Return Me.IsNull(Me.tableCatalog_section.bSingleAddToCartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbSingleAddToCartNull()
            Me(Me.tableCatalog_section.bSingleAddToCartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoLayoutNull() As Boolean
            ' Tests the extended info layout string cell. These String columns store text, so an
            ' empty cell is told apart from empty text only through this check.
            Return Me.IsNull(Me.tableCatalog_section.sExtendedInfoLayoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoLayoutNull()
            Me(Me.tableCatalog_section.sExtendedInfoLayoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoWidthNull() As Boolean
            ' Width and height are separate String columns, each with its own null test. One can
            ' be null while the other holds text.
            Return Me.IsNull(Me.tableCatalog_section.sExtendedInfoWidthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoWidthNull()
            Me(Me.tableCatalog_section.sExtendedInfoWidthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoHeightNull() As Boolean
            Return Me.IsNull(Me.tableCatalog_section.sExtendedInfoHeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoHeightNull()
            Me(Me.tableCatalog_section.sExtendedInfoHeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnQuantityPlacementNull() As Boolean
            ' Guard for the nQuantityPlacement property above. If this returns True, reading that
            ' property throws a StrongTypingException.
            Return Me.IsNull(Me.tableCatalog_section.nQuantityPlacementColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnQuantityPlacementNull()
            ' After this call, IsnQuantityPlacementNull returns True and the nQuantityPlacement
            ' getter throws until a new Integer is assigned.
            Me(Me.tableCatalog_section.nQuantityPlacementColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssPageTitleNull() As Boolean
            ' Guard for sPageTitle. Call it first when an empty cell should be treated differently
            ' from stored text.
            Return Me.IsNull(Me.tableCatalog_section.sPageTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsPageTitleNull()
            Me(Me.tableCatalog_section.sPageTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbExcludeFromFroogleNull() As Boolean
            ' Guard for the bExcludeFromFroogle getter, which throws on an empty cell instead of
            ' returning False.
            Return Me.IsNull(Me.tableCatalog_section.bExcludeFromFroogleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbExcludeFromFroogleNull()
            Me(Me.tableCatalog_section.bExcludeFromFroogleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnContentCategoryNull() As Boolean
            ' Guard for nContentCategory. Test it before reading, so that an empty cell is not
            ' mistaken for a stored category of 0.
            Return Me.IsNull(Me.tableCatalog_section.nContentCategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnContentCategoryNull()
            Me(Me.tableCatalog_section.nContentCategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbIncludeToSiteMapNull() As Boolean
            ' Guard for bIncludeToSiteMap. It returns True exactly when the getter would throw.
            Return Me.IsNull(Me.tableCatalog_section.bIncludeToSiteMapColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbIncludeToSiteMapNull()
            Me(Me.tableCatalog_section.bIncludeToSiteMapColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssSectionImageFileNull() As Boolean
            ' Guard for sSectionImageFile. It returns True only for DBNull, not for an empty file
            ' name.
            Return Me.IsNull(Me.tableCatalog_section.sSectionImageFileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsSectionImageFileNull()
            Me(Me.tableCatalog_section.sSectionImageFileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssPageNameNull() As Boolean
            ' Guard for sPageName. It returns True only for DBNull, not for an empty string.
            Return Me.IsNull(Me.tableCatalog_section.sPageNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsPageNameNull()
            Me(Me.tableCatalog_section.sPageNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbDirtyForGenerationNull() As Boolean
            ' Guard for bDirtyForGeneration. When the cell is DBNull the flag reads as neither
            ' True nor False, and the getter throws.
            Return Me.IsNull(Me.tableCatalog_section.bDirtyForGenerationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbDirtyForGenerationNull()
            Me(Me.tableCatalog_section.bDirtyForGenerationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbAlwaysRegeneratePageNull() As Boolean
            ' Guard for bAlwaysRegeneratePage. It returns True exactly when the getter would
            ' throw.
            Return Me.IsNull(Me.tableCatalog_section.bAlwaysRegeneratePageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbAlwaysRegeneratePageNull()
            ' Resets this flag to DBNull. After the call, the bAlwaysRegeneratePage getter throws
            ' until True or False is stored again.
            Me(Me.tableCatalog_section.bAlwaysRegeneratePageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BrochureFragmentsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' This constructor is Friend, so code outside the assembly cannot call it. MyBase.New must
        ''' run first because it attaches the row to its table, and only after that does Me.Table
        ''' return the table to cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Keeps the cast table so that each accessor reaches its column objects without
            ' casting again. The CType fails if the row's table is not a
            ' BrochureFragmentsDataTable.
            Me.tableBrochureFragments = CType(Me.Table,BrochureFragmentsDataTable)
        End Sub
        
        ''' <summary>
        ''' This getter has no Try, unlike the others in this class. A DBNull cell here surfaces as
        ''' a plain InvalidCastException instead of a StrongTypingException, so a caller that
        ''' catches only StrongTypingException will not catch it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nFragmentID() As Integer
            Get
                Return CType(Me(Me.tableBrochureFragments.nFragmentIDColumn),Integer)
            End Get
            Set
                Me(Me.tableBrochureFragments.nFragmentIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the page id as an Integer. A DBNull cell is rethrown as a StrongTypingException
        ''' that names the BrochureFragments table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nPageId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.nPageIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nPageId' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.nPageIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the fragment's sequence number. Any ordering by it is left to callers, and this
        ''' accessor only converts the single cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nSequence() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.nSequenceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nSequence' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.nSequenceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the fragment title string unchanged. An empty title is returned as an empty
        ''' string, and only DBNull throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sFragmentTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.sFragmentTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sFragmentTitle' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.sFragmentTitleColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads nParentType as a plain Integer. This accessor does not check that the value falls
        ''' in any range.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nParentType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.nParentTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nParentType' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.nParentTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the linked flag. A DBNull cell throws instead of reading as False, just like the
        ''' Boolean accessors of the section row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bLinked() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.bLinkedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bLinked' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.bLinkedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads nLinkedItemType as an Integer. It is read on its own, and nothing here checks it
        ''' against bLinked.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nLinkedItemType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.nLinkedItemTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nLinkedItemType' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.nLinkedItemTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the first fragment image string. As with every accessor here, the setter stores
        ''' the value through the indexer and the getter converts it back, with DBNull as the only
        ''' case handled specially.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sFragmentImage1() As String
            Get
                Try 
                    Return CType(Me(Me.tableBrochureFragments.sFragmentImage1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sFragmentImage1' in table 'BrochureFragments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrochureFragments.sFragmentImage1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
