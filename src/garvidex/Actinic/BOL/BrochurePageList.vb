' Typed list of brochure pages with read-only counts of normal, hidden and deleted pages. Each
' count property calls a method that rescans the whole list on every read, so the result always
' reflects the current contents.
Imports System
Imports System.Collections
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class BrochurePageList
    Inherits Generic.List(Of BrochurePage)
'-----------------------------------------------------------------------------

    '-------------------------------------------------------------------------
    ' Properties
    '-------------------------------------------------------------------------
#Region "Properties"
    Private _normalBrochureCount As Int32         

    Public ReadOnly Property NormalBrochureCount() As Int32
        Get
            Return GetBrochureCount()
        End Get
    End Property
    Public ReadOnly Property HiddenBrochureCount() As Int32
        Get
            ' Hidden is decided by nType = 1, not by sPageStatus, so a page can count both as
            ' hidden and as normal or deleted.
            Return GetHiddenBrochureCount()
        End Get
    End Property
    Public ReadOnly Property DeletedBrochureCount() As Int32
        Get
            Return GetDeletedBrochureCount()
        End Get
    End Property
#End Region

    '-------------------------------------------------------------------------
    'Method
    '-------------------------------------------------------------------------
#Region "Function"
    Function GetBrochureCount() As Int32
        Dim total As Int32 = 0
        For each  currentBrochure As BrochurePage In Me
            ' Only status "N" counts; a page whose status is Nothing or any other value is left
            ' out.
            If currentBrochure.sPageStatus = "N" Then
                total = total + 1
            End If
        Next
        Return total
    End Function
    Function GetHiddenBrochureCount() As Int32
        Dim total As Int32 = 0
        For Each currentBrochure As BrochurePage In Me
            If currentBrochure.nType = 1 Then
                total = total + 1
            End If
        Next
        Return total
    End Function
    Function GetDeletedBrochureCount() As Int32
        Dim total As Int32 = 0
        For Each currentBrochure As BrochurePage In Me
            ' Deleted pages are those with status "D", so pages with neither "N" nor "D" appear in
            ' neither count.
            If currentBrochure.sPageStatus = "D" Then
                total = total + 1
            End If
        Next
        Return total
    End Function

#End Region

End Class
End Namespace
'=============================================================================
