Imports peldeTro.garvidex.Actinic.DAL
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BLL
''' <summary>
''' Read-only access to setup records. This class has no insert, update or delete.
''' </summary>
Public Class SetupInfoManager

    Public Shared Function GetList(ByVal myConnectionString As String) As SetupInfoRecordList


        Return SetupInfoDB.GetList(myConnectionString)

    End Function

    Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As SetupInfoRecord


        ' nID alone selects the record here, while GetSetupinfoByNameAndID also filters by sName.
        Return SetupInfoDB.GetItem(myConnectionString, nID)

    End Function
    ''' <summary>
    ''' Gets the setupinfo from the database for a given sName and nID
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="sName"></param>
    ''' <param name="nID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetSetupinfoByNameAndID(ByVal myConnectionString As String, ByVal sName As String, ByVal nID As Integer) As SetupInfoRecord

        Return SetupInfoDB.GetSetupinfoByNameAndID(myConnectionString, sName, nID)

    End Function
    ''' <summary>
    ''' Gets the setupinfo from the database for a given sName
    ''' </summary>
    ''' <param name="myConnectionString"></param>
    ''' <param name="sName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetSetupinfoByName(ByVal myConnectionString As String, ByVal sName As String) As SetupInfoRecord

        Return SetupInfoDB.GetSetupinfoByName(myConnectionString, sName)

    End Function

End Class
End Namespace
