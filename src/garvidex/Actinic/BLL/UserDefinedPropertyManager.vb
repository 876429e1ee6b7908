' Business layer for user-defined properties, each tied to a variable ID and a content ID; most
' methods pass straight through to UserDefinedpropertyDB. Save chooses Update or Insert from nId.
' CreateUpdateBynVariableID builds on Save: it fetches the property for a variable and content ID,
' fills in defaults when none is stored, sets the value and saves. The name lookups first turn a
' variable name into a variable ID, then find the property for a product reference, so the
' variable must be resolvable by name first.
Imports peldeTro.garvidex.Actinic.DAL
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BLL
Public Class UserDefinedPropertyManager
    Public Shared Function GetList(ByVal myConnectionString As String) As UserDefinedPropertyList
        Return UserDefinedpropertyDB.GetList(myConnectionString)
    End Function

    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As UserDefinedProperty
        Return UserDefinedpropertyDB.GetItem(myConnectionString, nID)
    End Function

    Public Shared Function GetItemBynVariableID(ByVal myConnectionString As String, ByVal nVariableID As Integer) As UserDefinedProperty
        Return UserDefinedpropertyDB.GetItemBynVariableID(myConnectionString, nVariableID)
    End Function

    ''' <summary>
    ''' The parameter order is variable ID, then content ID. GetUDVByVariableID and
    ''' GetUDVByVariableName both pass a product reference as the content ID.
    ''' </summary>
    Public Shared Function GetItemByProductRefnVariableID(ByVal myConnectionString As String, ByVal nVariableID As Integer, ByVal sContentID As String) As UserDefinedProperty
        Return UserDefinedpropertyDB.GetItemByProductRefnVariableID(myConnectionString, nVariableID, sContentID)
    End Function

    Public Shared Function Delete(ByVal myConnectionString As String, ByVal nID As Integer) As Boolean
        Return UserDefinedpropertyDB.Delete(myConnectionString, nID)
    End Function

    ''' <summary>
    ''' Removes by variable ID and content ID rather than by the property's own nID, which Delete
    ''' uses.
    ''' </summary>
    Public Shared Function DeleteLayout(ByVal myConnectionString As String, ByVal nVariableID As Integer, ByVal sContentID As String) As Boolean
        Return UserDefinedpropertyDB.DeleteLayout(myConnectionString, nVariableID, sContentID)
    End Function
    ''' <summary>
    ''' gets the variableID of a given variable Name
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="variableName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetVariableIDByName(ByVal myConnectionString As String, ByVal variableName As String) As Integer
        ' The returned ID is passed on unchanged. GetUDVByVariableName feeds it straight into the
        ' content-ID lookup.
        Dim myVariableID As Integer = UserDefinedpropertyDB.GetUDVByVariableNameID(myConnectionString, variableName)
        Return myVariableID
    End Function

    ''' <summary>
    ''' gets the udv for a given variableID
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="variableID"></param>
    ''' <param name="ProductReference"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetUDVByVariableID(ByVal myConnectionString As String, ByVal variableID As Integer, ByVal ProductReference As String) As UserDefinedProperty
        Dim myProductCustomProperty As UserDefinedProperty = GetItemByProductRefnVariableID(myConnectionString, variableID, ProductReference)
        Return myProductCustomProperty
    End Function

    ''' <summary>
    ''' gets the udv for a given variableName
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="variableName"></param>
    ''' <param name="ProductReference"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetUDVByVariableName(ByVal myConnectionString As String, ByVal variableName As String, ByVal ProductReference As String) As UserDefinedProperty
        ' This takes two lookups: the name is first turned into a variable ID, which is then
        ' matched with the product reference used as the content ID.
        Dim myVariableID As Integer = GetVariableIDByName(myConnectionString, variableName)
        Dim myProductCustomProperty As UserDefinedProperty = GetItemByProductRefnVariableID(myConnectionString, myVariableID, ProductReference)
        Return myProductCustomProperty

    End Function


    Public Shared Function GetListByProductRefnVariableID(ByVal myConnectionString As String, ByVal nVariableID As Integer, ByVal sContentID As String) As UserDefinedPropertyList
        Return UserDefinedpropertyDB.GetListByProductRefnVariableID(myConnectionString, nVariableID, sContentID)
    End Function

    Public Shared Function GetListBynVariableID(ByVal myConnectionString As String, ByVal nVariableID As Integer) As UserDefinedPropertyList
        Return UserDefinedpropertyDB.GetListBynVariableID(myConnectionString, nVariableID)
    End Function

    Public Shared Function Update(ByVal myConnectionString As String, ByVal aUserDefinedProperty As UserDefinedProperty) As Boolean
        Return UserDefinedpropertyDB.Update(myConnectionString, aUserDefinedProperty)
    End Function

    Public Shared Function Insert(ByVal myConnectionString As String, ByVal aUserDefinedProperty As UserDefinedProperty) As Boolean
        Return UserDefinedpropertyDB.Insert(myConnectionString, aUserDefinedProperty)
    End Function

    Public Shared Function Save(ByVal myConnectionString As String, ByVal aUserDefinedProperty As UserDefinedProperty) As Boolean
        ' Nothing compares as the type's default value, so for a numeric nId this is a test
        ' against 0. A property with nId 0 is inserted, and any other is updated.
        If aUserDefinedProperty.nId <> Nothing Then
            Return Update(myConnectionString, aUserDefinedProperty)
        Else
            Return Insert(myConnectionString, aUserDefinedProperty)
        End If
    End Function

    ''' <summary>
    ''' Returns how many properties were passed to Update or Insert, not how many succeeded; an
    ''' empty list returns 0. The branch repeats the rule of the single-item Save.
    ''' </summary>
    Public Shared Function Save(ByVal myConnectionString As String, ByVal aUserDefinedPropertyList As UserDefinedPropertyList) As Integer

        Dim i As Integer = 0
        For Each aUserDefinedProperty As UserDefinedProperty In aUserDefinedPropertyList
            If aUserDefinedProperty.nId <> Nothing Then
                Update(myConnectionString, aUserDefinedProperty)
                i += 1
            Else
                Insert(myConnectionString, aUserDefinedProperty)
                i += 1
            End If
        Next
        Return i
    End Function

    ''' <summary>
    ''' Either creates or updates a udv for a given value, content level, content ID and varableID
    ''' </summary>
    ''' <param name="sValue"></param>
    ''' <param name="contentLevel"></param>
    ''' <param name="sContentID"></param>
    ''' <param name="myConnectionString"></param>
    ''' <param name="nVariableID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateUpdateBynVariableID(ByVal sValue As String, ByVal contentLevel As Integer, ByVal sContentID As String, ByVal myConnectionString As String, ByVal nVariableID As Integer) As Integer

        ' The next line reads nId from the result, so this path expects the DAL to return an
        ' object even when nothing is stored. An nId of Nothing (0) then marks a new property.
        Dim productCustomProperty As UserDefinedProperty = UserDefinedPropertyManager.GetItemByProductRefnVariableID(myConnectionString, nVariableID, sContentID)


        ' Only a new property gets the variable ID, the content level and nUseParentSetting 0. A
        ' stored property keeps its level and parent setting, and only its value and content ID
        ' are set.
        If productCustomProperty.nId = Nothing Then
            productCustomProperty.nVariableID = nVariableID
            'The following two lines are necessary in case the same query is made to the database using
            'the Actinic Accessor, else the default settings of the productCustomProperty will 
            'be used by Actinic, when that product is used as a parent in the software.
            productCustomProperty.nContentLevel = contentLevel
            productCustomProperty.nUseParentSetting = 0
        End If

        'Save Udv
        productCustomProperty.sValue = sValue
        productCustomProperty.sContentID = sContentID
        ' CInt of a VB Boolean gives -1 for True and 0 for False, so a successful save returns -1
        ' and a failed one returns 0.
        Return CInt(UserDefinedPropertyManager.Save(myConnectionString, productCustomProperty))
    End Function

End Class
End Namespace
