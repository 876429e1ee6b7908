Option Explicit On
Option Strict On
Imports System
Imports System.Collections
Imports peldeTro.garvidex.Actinic.DAL

Namespace garvidex.Actinic.BOL
'=============================================================================
Public Class AdditionalFileList
    Inherits System.Collections.Generic.List(Of AdditionalFile)
'-----------------------------------------------------------------------------

End Class
'=============================================================================
End Namespace
