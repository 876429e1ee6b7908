' Typed list of Variable objects, adding nothing to List(Of Variable).
Namespace garvidex.Actinic.BOL

Public Class VariableList
    Inherits List(Of Variable)

End Class

End Namespace
