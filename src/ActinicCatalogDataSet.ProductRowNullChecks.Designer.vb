Option Strict Off
Option Explicit On

Imports System

Partial Public Class ActinicCatalogDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ProductRow
        Inherits Global.System.Data.DataRow
        
        Private tableProduct As ProductDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax3OpaqueDataNull()
            Me(Me.tableProduct.sTax3OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax4OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax4OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax4OpaqueDataNull()
            Me(Me.tableProduct.sTax4OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax5OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax5OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax5OpaqueDataNull()
            Me(Me.tableProduct.sTax5OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax6OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax6OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax6OpaqueDataNull()
            Me(Me.tableProduct.sTax6OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax7OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax7OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax7OpaqueDataNull()
            Me(Me.tableProduct.sTax7OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax8OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax8OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax8OpaqueDataNull()
            Me(Me.tableProduct.sTax8OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax9OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax9OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax9OpaqueDataNull()
            Me(Me.tableProduct.sTax9OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax10OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax10OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax10OpaqueDataNull()
            Me(Me.tableProduct.sTax10OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax11OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax11OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax11OpaqueDataNull()
            Me(Me.tableProduct.sTax11OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax12OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax12OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax12OpaqueDataNull()
            Me(Me.tableProduct.sTax12OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax13OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax13OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax13OpaqueDataNull()
            Me(Me.tableProduct.sTax13OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax14OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax14OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax14OpaqueDataNull()
            Me(Me.tableProduct.sTax14OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax15OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax15OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax15OpaqueDataNull()
            Me(Me.tableProduct.sTax15OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax16OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax16OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax16OpaqueDataNull()
            Me(Me.tableProduct.sTax16OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax17OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax17OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax17OpaqueDataNull()
            Me(Me.tableProduct.sTax17OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax18OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax18OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax18OpaqueDataNull()
            Me(Me.tableProduct.sTax18OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax19OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax19OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax19OpaqueDataNull()
            Me(Me.tableProduct.sTax19OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax20OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax20OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax20OpaqueDataNull()
            Me(Me.tableProduct.sTax20OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax21OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax21OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax21OpaqueDataNull()
            Me(Me.tableProduct.sTax21OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax22OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax22OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax22OpaqueDataNull()
            Me(Me.tableProduct.sTax22OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax23OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax23OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax23OpaqueDataNull()
            Me(Me.tableProduct.sTax23OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax24OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax24OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax24OpaqueDataNull()
            Me(Me.tableProduct.sTax24OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax25OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax25OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax25OpaqueDataNull()
            Me(Me.tableProduct.sTax25OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax26OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax26OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax26OpaqueDataNull()
            Me(Me.tableProduct.sTax26OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax27OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax27OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax27OpaqueDataNull()
            Me(Me.tableProduct.sTax27OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax28OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax28OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax28OpaqueDataNull()
            Me(Me.tableProduct.sTax28OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax29OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax29OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax29OpaqueDataNull()
            Me(Me.tableProduct.sTax29OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax30OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax30OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax30OpaqueDataNull()
            Me(Me.tableProduct.sTax30OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax31OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax31OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax31OpaqueDataNull()
            Me(Me.tableProduct.sTax31OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax32OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax32OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax32OpaqueDataNull()
            Me(Me.tableProduct.sTax32OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax33OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax33OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax33OpaqueDataNull()
            Me(Me.tableProduct.sTax33OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax34OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax34OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax34OpaqueDataNull()
            Me(Me.tableProduct.sTax34OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax35OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax35OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax35OpaqueDataNull()
            Me(Me.tableProduct.sTax35OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax36OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax36OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax36OpaqueDataNull()
            Me(Me.tableProduct.sTax36OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax37OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax37OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax37OpaqueDataNull()
            Me(Me.tableProduct.sTax37OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax38OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax38OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax38OpaqueDataNull()
            Me(Me.tableProduct.sTax38OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax39OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax39OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax39OpaqueDataNull()
            Me(Me.tableProduct.sTax39OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax40OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax40OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax40OpaqueDataNull()
            Me(Me.tableProduct.sTax40OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax41OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax41OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax41OpaqueDataNull()
            Me(Me.tableProduct.sTax41OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax42OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax42OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax42OpaqueDataNull()
            Me(Me.tableProduct.sTax42OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax43OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax43OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax43OpaqueDataNull()
            Me(Me.tableProduct.sTax43OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax44OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax44OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax44OpaqueDataNull()
            Me(Me.tableProduct.sTax44OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax45OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax45OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax45OpaqueDataNull()
            Me(Me.tableProduct.sTax45OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax46OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax46OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax46OpaqueDataNull()
            Me(Me.tableProduct.sTax46OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax47OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax47OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax47OpaqueDataNull()
            Me(Me.tableProduct.sTax47OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax48OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax48OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax48OpaqueDataNull()
            Me(Me.tableProduct.sTax48OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax49OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax49OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax49OpaqueDataNull()
            Me(Me.tableProduct.sTax49OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssTax50OpaqueDataNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sTax50OpaqueDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsTax50OpaqueDataNull()
            Me(Me.tableProduct.sTax50OpaqueDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbShipSeparatelyNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bShipSeparatelyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbShipSeparatelyNull()
            Me(Me.tableProduct.bShipSeparatelyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnMinYearValueNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nMinYearValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnMinYearValueNull()
            Me(Me.tableProduct.nMinYearValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnMaxYearValueNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nMaxYearValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnMaxYearValueNull()
            Me(Me.tableProduct.nMaxYearValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbGeneratePopupPageNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bGeneratePopupPageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbGeneratePopupPageNull()
            Me(Me.tableProduct.bGeneratePopupPageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoLayoutNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sExtendedInfoLayoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoLayoutNull()
            Me(Me.tableProduct.sExtendedInfoLayoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoTextNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sExtendedInfoTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoTextNull()
            Me(Me.tableProduct.sExtendedInfoTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbDisplayByImageNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bDisplayByImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbDisplayByImageNull()
            Me(Me.tableProduct.bDisplayByImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbDisplayByLinkNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bDisplayByLinkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbDisplayByLinkNull()
            Me(Me.tableProduct.bDisplayByLinkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbDisplayByButtonNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bDisplayByButtonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbDisplayByButtonNull()
            Me(Me.tableProduct.bDisplayByButtonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoWidthNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sExtendedInfoWidthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoWidthNull()
            Me(Me.tableProduct.sExtendedInfoWidthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoHeightNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sExtendedInfoHeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoHeightNull()
            Me(Me.tableProduct.sExtendedInfoHeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoPageNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sExtendedInfoPageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoPageNull()
            Me(Me.tableProduct.sExtendedInfoPageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssExtendedInfoLinkTextNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sExtendedInfoLinkTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsExtendedInfoLinkTextNull()
            Me(Me.tableProduct.sExtendedInfoLinkTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbNoOrderLineForMainProductNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bNoOrderLineForMainProductColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbNoOrderLineForMainProductNull()
            Me(Me.tableProduct.bNoOrderLineForMainProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_prompt_textNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Date_prompt_textColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_prompt_textNull()
            Me(Me.tableProduct.Date_prompt_textColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOther_info_promptNull() As Boolean
            Return Me.IsNull(Me.tableProduct.Other_info_promptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOther_info_promptNull()
            Me(Me.tableProduct.Other_info_promptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbAutoShipNull() As Boolean
            Return Me.IsNull(Me.tableProduct.bAutoShipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbAutoShipNull()
            Me(Me.tableProduct.bAutoShipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnGroupIDNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nGroupIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnGroupIDNull()
            Me(Me.tableProduct.nGroupIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnProductTypeNull() As Boolean
            Return Me.IsNull(Me.tableProduct.nProductTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnProductTypeNull()
            Me(Me.tableProduct.nProductTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssOriginalProdRefNull() As Boolean
            Return Me.IsNull(Me.tableProduct.sOriginalProdRefColumn)
        End Function
        
    End Class
    
End Class
