' Typed list of order detail lines with two nested predicate classes for List searches. Each
' predicate is built with the ID to match and passed as AddressOf PredicateFunction to Find or
' FindAll.
Imports System
Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class OrderDetailList
Inherits Generic.List(Of OrderDetail)

#Region "Predicates"

#Region "Order Detail"
    ''' <summary>
    ''' Predicator Class for Order Detail ID match
    ''' </summary>
    Class OrderDetailPredicateClass
        Private OrderDetailID As Int32

        Sub New(ByVal odet As Int32)
            Me.OrderDetailID = odet
        End Sub

        Function PredicateFunction(ByVal sr As OrderDetail) As Boolean
            Return sr.OrderDetailID = OrderDetailID
        End Function
    End Class

#End Region

#Region "Component Parent ID"

    ''' <summary>
    ''' Predicator Class for Order Detail Component Parent ID
    ''' </summary>
    Class OrderDetailComponentMatchPredicateClass
        Private nComponentParentID As Int32

        Sub New(ByVal compid As Int32)
            Me.nComponentParentID = compid
        End Sub

        Function PredicateFunction(ByVal sr As OrderDetail) As Boolean
            ' Matches every detail whose nComponentParentID equals the given ID, so FindAll with
            ' this predicate gathers all details under one parent.
            Return sr.nComponentParentID = nComponentParentID
        End Function
    End Class

#End Region

#End Region

End Class
End Namespace
'=============================================================================
