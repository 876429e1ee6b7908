Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class ProductFragmentList
    Inherits Generic.List(Of ProductFragment)

End Class
End Namespace
'=============================================================================
