' Typed list of ActinicSite objects that adds nothing to List(Of ActinicSite).
Namespace garvidex.Actinic.BOL
Public Class ActinicSiteList
    Inherits System.Collections.Generic.List(Of ActinicSite)
End Class
End Namespace
