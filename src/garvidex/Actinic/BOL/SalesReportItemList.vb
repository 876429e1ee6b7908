Namespace garvidex.Actinic.BOL
Public Class SalesReportItemList
    Inherits List(Of SalesReportItem)

    ''' <summary>
    ''' When the reference is new, the passed object itself is stored, so a later merge changes the
    ''' caller's item.
    ''' </summary>
    Public Sub addNewSaleItem(ByVal s As SalesReportItem)

        Dim bc As New SalesReportPredicateClass(s.ProdRef)
        Dim thisSaleItem As SalesReportItem = Me.Find(AddressOf bc.PredicateFunction)

        If Not IsNothing(thisSaleItem) Then
            ' Already got one - just increment the existing one with 
            'the details of the new sale item. No need to add another line.
            With thisSaleItem
                ' The first item keeps its name and size; for example, quantities 2 and 3 give one
                ' line of 5.
                .Qty += s.Qty
                .Total += s.Total
            End With
        Else
            Me.Add(s)
        End If

    End Sub

    Class SalesReportPredicateClass

        Dim ProdRef As String

        Sub New(ByVal pRef As String)
            ProdRef = pRef
        End Sub

        Function PredicateFunction(ByVal sr As SalesReportItem) As Boolean
            Return sr.ProdRef = ProdRef
        End Function
    End Class

End Class
End Namespace
