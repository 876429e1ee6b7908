' Typed list of CustomerOrder whose nested predicate class captures an email address for
' List.Find.
Namespace garvidex.Actinic.BOL
Public Class CustomerOrderList
    Inherits List(Of CustomerOrder)

    Class CustomerOrderPredicateClass

        Dim EmailAddress As String

        Sub New(ByVal strEmail As String)
            EmailAddress = strEmail
        End Sub

        Function PredicateFunction(ByVal bo As CustomerOrder) As Boolean
            ' VB '=' treats Nothing and an empty string as equal.
            Return bo.EmailAddress = EmailAddress
        End Function
    End Class

End Class
End Namespace
