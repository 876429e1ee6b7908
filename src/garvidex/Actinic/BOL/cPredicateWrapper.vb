' Declares a predicate delegate that tests an item against one extra argument.
Namespace garvidex.Actinic.BOL
Public Delegate Function PredicateWrapperDelegate(Of T, A)(ByVal item As T, ByVal argument As A) As Boolean
End Namespace
