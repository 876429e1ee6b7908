' Adds lookups to a list of UserDefinedProperty items. Small predicate classes hold the values to
' match, so their PredicateFunction can be passed to FindAll. Each Get method returns the first
' match in list order.
Option Explicit On
Imports System.Data.SqlClient

Namespace garvidex.Actinic.BOL

Public Class UserDefinedPropertyList
    Inherits List(Of UserDefinedProperty)

    ''' <summary>
    ''' Matches items whose sContentID equals the reference given at construction.
    ''' </summary>
    Public Class UDVProductReferencePredicateClass
        Private prodRef As String

        Public Sub New(ByVal prodRef As String)
            Me.prodRef = prodRef
        End Sub

        Public Function PredicateFunction(ByVal bo As UserDefinedProperty) As Boolean
            If bo.sContentID = prodRef Then
                Return True
            Else
                Return False
            End If
        End Function

    End Class

    ''' <summary>
    ''' Matches only when both sContentID and nVariableID equal the stored values.
    ''' </summary>
    Public Class UDVProductReferenceUDVIDPredicateClass
        Private prodRef As String
        Private udvID As Integer

        Public Sub New(ByVal prodRef As String, ByVal udvID As Integer)
            Me.prodRef = prodRef
            Me.udvID = udvID
        End Sub

        Public Function PredicateFunction(ByVal bo As UserDefinedProperty) As Boolean
            If (bo.sContentID = prodRef) And (bo.nVariableID = udvID) Then
                Return True
            Else
                Return False
            End If
        End Function

    End Class
    ''' <summary>
    ''' Take a list whose items have (sContentID, nVariableID) of (A,1), (B,2) and (A,3); prodRef
    ''' "A" returns the (A,1) item. When nothing matches, the result is a new empty
    ''' UserDefinedProperty rather than Nothing, because bo starts as New. Callers must therefore
    ''' test its fields instead of testing for Nothing.
    ''' </summary>
    Public Function GetUDVByProductReference(ByVal prodRef As String) As UserDefinedProperty
        Dim bo As New UserDefinedProperty
        Dim foundItem As UserDefinedProperty
        Dim foundItems As List(Of UserDefinedProperty)
        Dim udvList As New UserDefinedPropertyList

        Dim pred As New UDVProductReferencePredicateClass(prodRef)

        foundItems = Me.FindAll(AddressOf pred.PredicateFunction)

        For Each foundItem In foundItems
            udvList.Add(foundItem)
        Next

        If udvList.Count > 0 Then
            bo = udvList(0)
        End If

        If Not IsNothing(bo) Then
            Return bo
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' For the same list, ("A", 3) returns the (A,3) item, while ("B", 1) matches nothing and
    ''' returns an empty UserDefinedProperty.
    ''' </summary>
    Public Function GetUDVByProductReferenceUDVID(ByVal prodRef As String, ByVal udvID As Integer) As UserDefinedProperty
        Dim bo As New UserDefinedProperty
        Dim foundItem As UserDefinedProperty
        Dim foundItems As List(Of UserDefinedProperty)
        Dim udvList As New UserDefinedPropertyList

        Dim pred As New UDVProductReferenceUDVIDPredicateClass(prodRef, udvID)

        foundItems = Me.FindAll(AddressOf pred.PredicateFunction)

        For Each foundItem In foundItems
            udvList.Add(foundItem)
        Next

        If udvList.Count > 0 Then
            bo = udvList(0)
        End If

        If Not IsNothing(bo) Then
            Return bo
        Else
            Return Nothing
        End If
    End Function
End Class

End Namespace
