Imports peldeTro.garvidex.Actinic.DAL
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BLL
''' <summary>
''' Business rules for sections. Save finds an existing section by its text, not by SectionID.
''' </summary>
Public Class SectionManager

    Public Shared Function GetList(ByVal myConnectionString As String) As SectionList


        Return SectionDB.GetList(myConnectionString)

    End Function

    ''' <summary>
    ''' Send a parent section ID to get all the sections under it from the database 
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <returns>All the sections with the given parent section ID</returns>
    ''' <remarks></remarks>
    Public Shared Function GetListByParentID(ByVal myConnectionString As String, ByVal parentSectionID As Integer) As SectionList

        Return SectionDB.GetListByParentID(myConnectionString, parentSectionID)

    End Function


    Public Shared Function GetItem(ByVal myConnectionString As String, _
                    ByVal SectionID As Integer) As Section


        Return SectionDB.GetItem(myConnectionString, SectionID)

    End Function

    Public Shared Function Update(ByVal myConnectionString As String, _
                                  ByVal aSection As Section) As Integer

        ' Returns 0 when nothing changed, which Save(list) counts as a failure.
        If aSection.HasChanged Then


            Return SectionDB.Update(myConnectionString, aSection)
        Else
            Return 0
        End If

    End Function


    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aSection As Section) As Integer

        Return SectionDB.Insert(myConnectionString, aSection)

    End Function


    ''' <summary>
    ''' Returns -1 for an unchanged section, the stored id for a new section whose name is stored,
    ''' otherwise the result of Update or Insert.
    ''' </summary>
    Public Shared Function Save(ByVal myConnectionString As String, ByVal aSection As Section) As Integer
        'first check if there has been changes
        If aSection.HasChanged Then
            ' Sections are matched by SectionText, so two sections with the same text resolve to
            ' one row. A SectionID of 0 means no row has that name. The name is looked up again on
            ' the next lines.
            If GetItemByName(myConnectionString, aSection.SectionText).SectionID <> 0 Then
                ' A new Section (SectionID 0) naming a stored one gets that section's id and leaves
                ' it as stored; only a section read from the catalogue is written over it.
                If aSection.SectionID = 0 Then Return GetItemByName(myConnectionString, aSection.SectionText).SectionID
                'update
                aSection.SectionID = GetItemByName(myConnectionString, aSection.SectionText).SectionID

                Return Update(myConnectionString, aSection)

            Else
                'insert
                Return Insert(myConnectionString, aSection)

            End If
        Else
            'there has not been changes so return this incorrect value
            Return -1
        End If

    End Function

    Public Shared Function Save(ByVal myConnectionString As String, ByVal aSecList As SectionList) As Boolean
        Dim success As Boolean = False

        For Each iSec As Section In aSecList

            ' An unchanged section gives -1, which counts as success here. Only 0 counts as
            ' failure, and only the last section decides the result.
            success = Save(myConnectionString, iSec) <> 0

        Next
        Return success

    End Function

    Public Shared Function GetItemByName(ByVal myConnectionString As String, ByVal SectionName As String) As Section

        Return SectionDB.GetItemByName(myConnectionString, SectionName)

    End Function


    Public Shared Function GetMostRecentSectionID(ByVal myConnectionString As String) As Integer

        Return SectionDB.GetMostRecentSectionID(myConnectionString)

    End Function


    ''' <summary>
    ''' Comparison delegates for List(Of Section).Sort. The DESC forms swap the arguments.
    ''' </summary>
    Public Shared Function sortAlphabeticallyASC(ByVal x As Section, ByVal y As Section) As Integer

        Return x.SectionText.CompareTo(y.SectionText)
    End Function

    Public Shared Function sortAlphabeticallyDESC(ByVal x As Section, ByVal y As Section) As Integer

        Return y.SectionText.CompareTo(x.SectionText)
    End Function


End Class
End Namespace
