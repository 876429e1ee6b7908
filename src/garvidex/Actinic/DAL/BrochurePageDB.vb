' Declares BrochurePageDB in the DAL namespace with no members or behaviour.
Imports System.Data.OleDb

Namespace garvidex.Actinic.DAL

Public Class BrochurePageDB

End Class
End Namespace
