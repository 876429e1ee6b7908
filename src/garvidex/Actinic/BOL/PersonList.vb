Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class PersonList
    Inherits Generic.List(Of Person)

End Class
End Namespace
'=============================================================================
