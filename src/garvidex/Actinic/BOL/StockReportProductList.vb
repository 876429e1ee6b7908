' Typed list of StockReportProduct whose nested predicate class holds a product reference, so Find
' can locate the product with that reference.
Namespace garvidex.Actinic.BOL
Public Class StockReportProductList
    Inherits List(Of StockReportProduct)

    Class StockReportProductPredicateClass

        Dim productReference As String

        Sub New(ByVal strRef As String)
            productReference = strRef
        End Sub

        Function PredicateFunction(ByVal bo As StockReportProduct) As Boolean
            Return bo.productReference = productReference
        End Function
    End Class

End Class
End Namespace
