Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class AlsoBoughtList
    Inherits Generic.List(Of AlsoBought)

End Class
End Namespace
'=============================================================================
