Namespace garvidex.Actinic.BOL

''' <summary>
''' Binds an argument to a PredicateWrapperDelegate so that it can be passed where a
''' Predicate(Of T) is expected, for example
''' list.FindAll(New PredicateWrapper(Of Section, Integer)(id, New PredicateWrapperDelegate(Of Section, Integer)(AddressOf f))).
''' Each item is tested with f(item, id).
''' </summary>
Public Class PredicateWrapper(Of T, A)

#Region "Class Properties"

    Private _argument As A
    Private _wrapperDelegate As PredicateWrapperDelegate(Of T, A)

#End Region

#Region "Constructors"

    ''' <summary>
    ''' The argument is stored as it is and handed to wrapperDelegate with every item tested.
    ''' </summary>
    Public Sub New(ByVal argument As A, ByVal wrapperDelegate As PredicateWrapperDelegate(Of T, A))
        _argument = argument
        _wrapperDelegate = wrapperDelegate
    End Sub

#End Region

    Private Function InnerPredicate(ByVal item As T) As Boolean
        Return _wrapperDelegate(item, _argument)
    End Function

    ''' <summary>
    ''' Lets a wrapper be passed directly to List(Of T).FindAll, Find, Exists and the like.
    ''' </summary>
    Public Shared Widening Operator CType(ByVal wrapper As PredicateWrapper(Of T, A)) As Predicate(Of T)
        Return New Predicate(Of T)(AddressOf wrapper.InnerPredicate)
    End Operator

End Class


End Namespace
