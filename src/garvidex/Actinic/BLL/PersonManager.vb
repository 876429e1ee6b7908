' Static pass-through methods for person records; each hands the connection string and its
' argument to DAL.PersonDB and returns that result unchanged.
Imports Microsoft.VisualBasic
Imports System

Namespace garvidex.Actinic.BLL


	Public Class PersonManager


        Shared Function GetList(ByVal myConnectionString As String) As BOL.PersonList
            Return DAL.PersonDB.GetList(myConnectionString)
        End Function
        ''' <summary>
        ''' IDList is one String passed as it stands; its expected format is left to DAL.PersonDB.
        ''' </summary>
        Shared Function GetListFromIDList(ByVal myConnectionString As String, ByVal IDList As String) As BOL.PersonList
            Return DAL.PersonDB.GetListFromIDList(myConnectionString, IDList)
        End Function


        Shared Function Update(ByVal myConnectionString As String, ByVal aPerson As BOL.Person) As Integer
            Return DAL.PersonDB.Update(myConnectionString, aPerson)
        End Function

		Shared Function Insert(ByVal myConnectionString As String, ByVal aPerson As BOL.Person) As Integer
			Return DAL.PersonDB.Insert(myConnectionString, aPerson)
		End Function


#Region " CRUD methods "

		''' <summary>
		''' Fetches a single person by contact ID.
		''' </summary>
		Shared Function GetItem(ByVal myConnectionString As String, ByVal ContactID As Integer) As BOL.Person
			Return DAL.PersonDB.GetItem(myConnectionString, ContactID)
		End Function


#End Region

	End Class
End Namespace
