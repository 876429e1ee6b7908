Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class RelatedProductList
    Inherits Generic.List(Of RelatedProduct)

End Class
End Namespace
'=============================================================================
