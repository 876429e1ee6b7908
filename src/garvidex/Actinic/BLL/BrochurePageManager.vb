' Declares an empty business-layer class with no fields or methods.
Namespace garvidex.Actinic.BLL

    Public Class BrochurePageManager

    End Class
End Namespace
