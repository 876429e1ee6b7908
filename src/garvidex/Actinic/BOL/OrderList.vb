Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class OrderList
    Inherits Generic.List(Of Order)

End Class
End Namespace
'=============================================================================
