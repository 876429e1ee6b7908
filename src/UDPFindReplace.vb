''' <summary>
''' Declares the UDPFindReplace class and adds no members here.
''' </summary>
Public Class UDPFindReplace

End Class
