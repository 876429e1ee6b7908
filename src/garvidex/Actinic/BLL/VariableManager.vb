' Picks out the variables that apply to a given kind of item. GetVariablesByItemType loads the
' full list through GetList and turns the type name into a single bit with GetMaskByType. It then
' keeps each variable whose nPlaceOfSetting has that bit set, as tested by CheckBitMask.
' ExamineBit is a separate bit test that counts positions from 1.
Imports Microsoft.VisualBasic
Imports System
Imports peldeTro.garvidex.Actinic.BOL
Imports peldeTro.garvidex.Actinic.DAL



Namespace garvidex.Actinic.BLL

	'=============================================================================
	Public Class VariableManager
	'-----------------------------------------------------------------------------
	Public Shared Function GetList(ByVal myConnectionString As String) As VariableList
		' Every call goes back to VariableDB for a fresh list; nothing is cached in this class.
		Dim myVariableList As New VariableList
		myVariableList = VariableDB.GetList(myConnectionString)
		Return myVariableList
	End Function
	'-----------------------------------------------------------------------------
	Public Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Int32) As Variable
		Return VariableDB.GetItem(myConnectionString, nID)
	End Function
	'-----------------------------------------------------------------------------
	Public Shared Function GetVariablesByItemType(ByVal myConnectionString As String, ByVal sType As String) As VariableList
		Dim nVarMask As Int32
		Dim myDestinationList As New VariableList
		' An unrecognised type name gives mask 0, which CheckBitMask accepts for any value, so
		' such a call returns every variable with a positive nPlaceOfSetting.
		nVarMask = GetMaskByType(sType)
		' The source list's order is kept, and variables with nPlaceOfSetting of 0 or less are
		' never returned.
		For Each m As Variable In GetList(myConnectionString)
			If m.nPlaceOfSetting > 0 Then
				If CheckBitMask(m.nPlaceOfSetting, nVarMask) = True Then
					myDestinationList.Add(m)
				End If
			End If
		Next
		Return myDestinationList
	End Function
	'-----------------------------------------------------------------------------
	Private Shared Function GetMaskByType(ByVal sType As String) As Long
		' The name must match one of these strings exactly; anything else falls to Case Else and
		' yields 0.
		Select Case sType
			Case "Site"
				Return 1
			Case "Section"
				Return 2
			Case "Brochure"
				Return 4
			Case "Product"
				Return 8
			Case "Fragment"
				Return 16
			Case "Component"
				Return 32
            Case "Attribute"
                Return 64
            Case "Choice"
                Return 128
            Case "Permutation"
                Return 1024
            Case Else
                Return 0
        End Select
    End Function
	'--------------------------------------------------------------------------
    Public Shared Function CheckBitMask(ByVal Value As Int32, ByVal Bitmask As Int32) As Boolean
		' True only if every bit of Bitmask is also set in Value: 9 And 8 = 8 gives True, while 9
		' And 2 = 0 gives False.
		If ((Value And Bitmask) = Bitmask) Then
            Return True
        Else
            Return False
        End If
    End Function
    '--------------------------------------------------------------------------
	Public Shared Function ExamineBit(ByVal MyByte As Object, ByVal MyBit As Object) As Boolean
		Dim flag As Int16
		' Positions count from 1, so MyBit 3 gives 2^2 = 4; the flag must fit an Int16, which
		' limits MyBit to 1 through 15.
		flag = CType((2 ^ (MyBit - 1)), Int16)
		If (MyByte And flag) > 0 Then
			Return True
		Else
			Return False
		End If
	End Function
	'-----------------------------------------------------------------------------
	End Class
	'=============================================================================

End Namespace
