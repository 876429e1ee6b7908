Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class SetupInfoRecordList
    Inherits Generic.List(Of SetupInfoRecord)
'-----------------------------------------------------------------------------

End Class
End Namespace
'=============================================================================
