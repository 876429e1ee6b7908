' Static methods for price schedules that forward to DAL.PriceScheduleDB. Both Save overloads go
' through Insert, never Update. The list overload folds every insert result into one Boolean.
Imports Microsoft.VisualBasic
Imports System

Namespace garvidex.Actinic.BLL


	Public Class PriceScheduleManager

		Shared Function GetList(ByVal myConnectionString As String) As BOL.PriceScheduleList
			Return DAL.PriceScheduleDB.GetList(myConnectionString)
		End Function


#Region " CRUD methods "

		Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As BOL.PriceSchedule
			Return DAL.PriceScheduleDB.GetItem(myConnectionString, nID)
		End Function

		''' <summary>
		''' Returns whatever identifier the data layer reports as next; this layer does not reserve
		''' it.
		''' </summary>
		Shared Function GetNextnID(ByVal myConnectionString As String) As Integer
			Return DAL.PriceScheduleDB.GetNextnID(myConnectionString)
		End Function

		Shared Function Delete(ByVal myConnectionString As String, ByVal aPriceSchedule As BOL.PriceSchedule) As Boolean
			Return DAL.PriceScheduleDB.Delete(myConnectionString, aPriceSchedule)
		End Function


		Shared Function Update(ByVal myConnectionString As String, ByVal aPriceSchedule As BOL.PriceSchedule) As Boolean
			Return DAL.PriceScheduleDB.Update(myConnectionString, aPriceSchedule)
		End Function

		Shared Function Insert(ByVal myConnectionString As String, ByVal aPriceSchedule As BOL.PriceSchedule) As Boolean
			Return DAL.PriceScheduleDB.Insert(myConnectionString, aPriceSchedule)
		End Function

		Shared Function Save(ByVal myConnectionString As String, ByVal aPriceSchedule As BOL.PriceSchedule) As Boolean
			' Saving always calls Insert, so a schedule that already exists is still sent down the
			' insert path.
			Return Insert(myConnectionString, aPriceSchedule)
		End Function

		Shared Function Save(ByVal myConnectionString As String, ByVal aPriceScheduleList As BOL.PriceScheduleList) As Boolean
			Dim bState As Boolean = True
			For Each oPriceSchedule As BOL.PriceSchedule In aPriceScheduleList
				' Uses And rather than AndAlso, so Save runs for every item even after a failure.
				' The result is True only if every insert returned True; an empty list returns
				' True.
				bState = bState And Save(myConnectionString, oPriceSchedule)
			Next
			Return bState
		End Function

#End Region

	End Class
End Namespace
