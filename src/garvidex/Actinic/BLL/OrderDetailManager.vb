' Static pass-through methods for order detail records; each forwards the connection string and
' its argument to DAL.OrderDetailDB and returns that call's result unchanged.
Imports Microsoft.VisualBasic
Imports System

Namespace garvidex.Actinic.BLL


	Public Class OrderDetailManager

		Shared Function GetList(ByVal myConnectionString As String) As BOL.OrderDetailList
			Return DAL.OrderDetailDB.GetList(myConnectionString)
		End Function

        Shared Function GetListByOrderNumber(ByVal myConnectionString As String, ByVal OrderNumber As String) As BOL.OrderDetailList
            Return DAL.OrderDetailDB.GetListByOrderNumber(myConnectionString, OrderNumber)
        End Function

        ''' <summary>
        ''' Update and Insert return the data layer's Integer as it stands, unlike the Boolean
        ''' results of the link managers.
        ''' </summary>
        Shared Function Update(ByVal myConnectionString As String, ByVal aOrderDetail As BOL.OrderDetail) As Integer
            Return DAL.OrderDetailDB.Update(myConnectionString, aOrderDetail)
        End Function

        Shared Function Insert(ByVal myConnectionString As String, ByVal aOrderDetail As BOL.OrderDetail) As Integer
            Return DAL.OrderDetailDB.Insert(myConnectionString, aOrderDetail)
        End Function


#Region " CRUD methods "

        ''' <summary>
        ''' Looks up a single detail by the order ID passed in.
        ''' </summary>
        Shared Function GetItem(ByVal myConnectionString As String, ByVal nOrderID As Integer) As BOL.OrderDetail
            Return DAL.OrderDetailDB.GetItem(myConnectionString, nOrderID)
        End Function


#End Region

	End Class
End Namespace
