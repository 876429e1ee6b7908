' Declares an empty class in the business layer; it has no members.
Namespace garvidex.Actinic.BLL
Public Class BrochureFragmentManager

End Class
End Namespace
