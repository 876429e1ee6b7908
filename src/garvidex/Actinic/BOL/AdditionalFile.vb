' Plain data record for one additional file: its ID, file name, comment and include flag, where
' the include flag is an Integer even though its prefix suggests a Boolean.
Option Explicit On
Option Strict On
Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class AdditionalFile
'-----------------------------------------------------------------------------

    '-------------------------------------------------------------------------
    ' Properties
    '-------------------------------------------------------------------------
    Public Property bIncludeFlag As Integer
    Public Property sFileName As String
    Public Property sComment As String
    Public Property nID As Integer

End Class
'=============================================================================
End Namespace
