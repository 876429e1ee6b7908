Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BOL

'---==== class FragmentList ====-----------------------------------------------------
'=============================================================================
Public Class BrochureFragmentList
    Inherits Generic.List(Of BrochureFragment)
End Class
'=============================================================================
End Namespace
'=============================================================================
