Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class PriceScheduleList
    Inherits Generic.List(Of PriceSchedule)

End Class
End Namespace
'=============================================================================
