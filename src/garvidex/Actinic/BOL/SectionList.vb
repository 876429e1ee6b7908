' Typed list of sections with hidden and deleted counts and two searches. The counts rescan the
' list on each read. The searches pass a nested predicate object, built with the ID to match, to
' FindAll or Find.
Imports System
Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class SectionList
    Inherits Generic.List(Of Section)
'-----------------------------------------------------------------------------

    '-------------------------------------------------------------------------
    ' Properties
    '-------------------------------------------------------------------------
#Region "Properties"
    Public ReadOnly Property HiddensectionCount() As Int32
        Get
            Return GetHiddensectionCount()
        End Get
    End Property

    Public ReadOnly Property DeletedsectionCount() As Int32
        Get
            Return GetDeletedsectionCount()
        End Get
    End Property

#End Region

    '-------------------------------------------------------------------------
    'Method
    '-------------------------------------------------------------------------
#Region "Function"

    Function GetHiddensectionCount() As Int32
        Dim total As Int32 = 0
        For Each currentsection As Section In Me
            ' Hidden follows the HideOnWebsite flag alone, so a section can be counted as hidden
            ' and deleted at once.
            If currentsection.HideOnWebsite Then
                total = total + 1
            End If
        Next
        Return total
    End Function
    Function GetDeletedsectionCount() As Int32
        Dim total As Int32 = 0
        For Each currentsection As Section In Me
            If currentsection.Status = "D" Then
                total = total + 1
            End If
        Next
        Return total
    End Function

#End Region

#Region "Section & SectionList Searching & Predicating"
    Function GetSectionListByParentSectionID(ByVal secId As Int32) As SectionList
        Dim secPredicate As New ParentSectionPredicateClass(secId)
        Dim returnSectionList As New SectionList
        ' Gathers every section whose ParentSectionID is secId into a new SectionList in list
        ' order; with no match it returns an empty list, never Nothing.
        returnSectionList.AddRange([FindAll](AddressOf secPredicate.PredicateFunction))
        Return returnSectionList
    End Function

    Function GetSectionBySectionID(ByVal secId As Int32) As Section
        Dim secPredicate As New SectionPredicateClass(secId)
        ' Find returns the first section with that SectionID, or the default for Section (Nothing
        ' for a class) when none matches.
        Return [Find](AddressOf secPredicate.PredicateFunction)
    End Function

#End Region

    'Used by both GetSectionListByParentSectionID & GetSectionBySectionID
#Region "Searching & Predicating Classes"
    'Searching Class
    Class ParentSectionPredicateClass
        Private ID As Int32
        Sub New(ByVal ID As Int32)
            Me.ID = ID
        End Sub
        Function PredicateFunction(ByVal ps As Section) As Boolean
            ' Compares ParentSectionID, so this predicate finds the children of the given ID
            ' rather than the section itself.
            Return ps.ParentSectionID = ID
        End Function
    End Class

    'Searching Class
    Class SectionPredicateClass
        Private ID As Int32
        Sub New(ByVal ID As Int32)
            Me.ID = ID
        End Sub
        Function PredicateFunction(ByVal s As Section) As Boolean
            ' Compares SectionID itself; duplicate IDs are not detected, and only the first match
            ' reaches GetSectionBySectionID.
            Return s.SectionID = ID
        End Function
    End Class

#End Region


End Class
End Namespace
'=============================================================================
