Imports System

Namespace garvidex.Actinic.BOL

'=============================================================================
Public Class BrochurePage
'-----------------------------------------------------------------------------

    '-------------------------------------------------------------------------
    ' Properties
    '-------------------------------------------------------------------------
    Public Property nPageID As Int32 

    Public Property nSequence As Int32
  
    Public Property bHomePage As Boolean
  
    Public Property nType As Int32 
    
    Public Property sPageStatus As String 
  
    Public Property bLinked As Boolean
   
    Public Property sPageFileName As String

    Public Property sButtonIcon As String
   
    Public Property sButtonIconAlt As String
  
    Public Property sMetaKeywords As String
  
    Public Property sMetaDescription As String
   
    Public Property sPrimaryTemplate As String
    ''' <summary>
    ''' Integer is the same type as Int32, so nContentCategory holds the same range as the other
    ''' numeric properties.
    ''' </summary>
    Public Property nContentCategory As Integer
    Public Property sBrochureName As String
    ''' <summary>
    ''' sPageTitle is not set in New, so it starts as Nothing while the other strings start empty.
    ''' </summary>
    Public Property sPageTitle As String

    '-------------------------------------------------------------------------
    ' Constructor
    '-------------------------------------------------------------------------
    Public Sub New()
        ' New gives each property a fixed starting value, but bLinked is not assigned here, so it
        ' keeps the Boolean default, False.
        nPageID = 0
        nSequence = 0
        bHomePage = False
        nType = 0
        ' "N" is the status that NormalBrochureCount counts, so a new page counts as normal.
        sPageStatus = "N"
        bHomePage = False
        ' The file name, icon, meta and template strings start empty rather than Nothing, so code
        ' reading them can call string members such as Length without a null check.
        sPageFileName = ""
        sButtonIcon = ""
        sButtonIconAlt = ""
        sMetaKeywords = ""
        sMetaDescription = ""
        sPrimaryTemplate = ""
        ' nContentCategory starts at 9 while the other numeric properties start at 0, so a test
        ' for zero cannot tell whether a new page's category was set.
        nContentCategory = 9
        sBrochureName = ""
        sPageFileName = ""
    End Sub

End Class
End Namespace
'=============================================================================
