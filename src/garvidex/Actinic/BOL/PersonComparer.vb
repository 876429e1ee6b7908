' Treats two objects as equal when their EmailAddress values match, and builds the hash from the
' same address so both methods agree in hashed collections. The members are reached by late
' binding on Object.
Imports System.Collections

Namespace garvidex.Actinic.BOL

Public Class PersonComparer
    Implements IEqualityComparer

    Public Function Equals(ByVal x As Object, ByVal y As Object) As Boolean Implements IEqualityComparer.Equals

        If System.Object.ReferenceEquals(x, y) Then
            Return True
        End If

        If System.Object.ReferenceEquals(x, Nothing) Or _
           System.Object.ReferenceEquals(y, Nothing) Then
            Return False
        End If

        Return x.EmailAddress = y.EmailAddress

    End Function

    ''' <summary>
    ''' Nothing, and an object whose EmailAddress is Nothing, both hash to 0.
    ''' </summary>
    Public Function GetHashCode(ByVal obj As Object) As Integer Implements IEqualityComparer.GetHashCode

        If System.Object.ReferenceEquals(obj, Nothing) Then
            Return 0
        End If

        Dim h1 As Integer

        If obj.EmailAddress = Nothing Then
            h1 = 0
        Else
            h1 = obj.EmailAddress.GetHashCode()
        End If


        Return h1

    End Function

End Class

End Namespace
