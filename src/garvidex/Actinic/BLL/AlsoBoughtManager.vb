' Static business-layer methods for "also bought" links, which are records built from two product
' references and an order number, stored and read through DAL.AlsoBoughtDB. Most methods hand
' their arguments straight to the data layer. The bulk methods combine those calls.
' ClearAndAddNewProducts deletes every link of each target reference and then renumbers from 0.
' AppendNewProducts reads the target's current links and continues their numbering. InsertProducts
' builds links from a ProductList. Callers learn only how many inserts returned True; failed
' deletes and failed inserts are not reported.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic

Namespace garvidex.Actinic.BLL


	Public Class AlsoBoughtManager

		Shared Function GetList(ByVal myConnectionString As String) As BOL.AlsoBoughtList
			Return DAL.AlsoBoughtDB.GetList(myConnectionString)
		End Function
        Shared Function GetListByProductRef(ByVal prodRef As String, ByVal myConnectionString As String) As BOL.AlsoBoughtList
            ' Takes the product reference first but passes the connection string first to the data
            ' layer, so the argument order differs between the two calls.
            Return DAL.AlsoBoughtDB.GetListbyProduct(myConnectionString, prodRef)
        End Function

#Region " CRUD methods "

		Shared Function GetItem(ByVal myConnectionString As String, ByVal nID As Integer) As BOL.AlsoBought
			Return DAL.AlsoBoughtDB.GetItem(myConnectionString, nID)
		End Function

		Shared Function Update(ByVal myConnectionString As String, ByVal aAlsoBought As BOL.AlsoBought) As Boolean
			Return DAL.AlsoBoughtDB.Update(myConnectionString, aAlsoBought)
		End Function

		Shared Function Insert(ByVal myConnectionString As String, ByVal aAlsoBought As BOL.AlsoBought) As Boolean
			Return DAL.AlsoBoughtDB.Insert(myConnectionString, aAlsoBought)
		End Function

		Shared Function DeleteForProduct(ByVal myConnectionString As String, ByVal sProdRef As String) As Boolean
			Return DAL.AlsoBoughtDB.DeleteForProduct(myConnectionString, sProdRef)
		End Function

#End Region

		''' <summary>
		''' Each DeleteForProduct result is ignored and True is returned whatever happens; an empty
		''' list deletes nothing and still returns True.
		''' </summary>
		Shared Function DeleteForProducts(ByVal myConnectionString As String, ByVal sProdRef As List(Of String)) As Boolean
			For Each prodRef As String In sProdRef
				DAL.AlsoBoughtDB.DeleteForProduct(myConnectionString, prodRef)
			Next
			Return True
		End Function

		Shared Function InsertProducts(ByVal conn As String, ByVal prodref As String, ByVal prodList As BOL.ProductList) As Integer
			Dim AddCount As Integer = 0
			For Each p As BOL.Product In prodList
				' Keeps the text after the first "!": "X!123" becomes "123". With no "!", IndexOf
				' gives -1, so the whole reference is kept.
				Dim ProductReference As String = p.ProductReference.Substring(p.ProductReference.IndexOf("!") + 1)
				' The order is the item's index in prodList, not a count of successful inserts, so
				' a failed insert leaves a gap in the numbering.
				Dim AlsoboughtItem As New BOL.AlsoBought(prodref, ProductReference, prodList.IndexOf(p))
				If Insert(conn, AlsoboughtItem) Then
					AddCount = AddCount + 1
				End If
			Next
			Return AddCount
		End Function

        Shared Function ClearAndAddNewProducts(ByVal myConnectionString As String, ByVal fromList As List(Of String), ByVal toList As List(Of String)) As Integer
            Dim AddCount As Integer = 0
            ' Clearing first is what lets the numbering below restart at 0 without clashing with
            ' old links.
            DeleteForProducts(myConnectionString, toList)
            For Each prodRef As String In toList
                ' Each toList reference's links are numbered from 0 in fromList order; the order
                ' advances only after a successful insert. With fromList [A, B, C] and toList [B],
                ' A gets 0 and C gets 1.
                Dim order As Integer = 0
                For Each prodRefFrom As String In fromList
                    ' Skips linking a reference to itself. String.Equals is ordinal and
                    ' case-sensitive, so "ab" and "AB" are treated as different references.
                    If Not prodRefFrom.Equals(prodRef) Then
                        Try
                            If Insert(myConnectionString, New BOL.AlsoBought(prodRef, prodRefFrom, order)) Then
                                order = order + 1
                                AddCount = AddCount + 1
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Next
            Return AddCount
        End Function
        Shared Function AppendNewProducts(ByVal myConnectionString As String, ByVal fromList As List(Of String), ByVal toList As List(Of String)) As Integer
            Dim AddCount As Integer = 0
            For Each prodRef As String In toList
                Dim alsoBoughtList As BOL.AlsoBoughtList
                ' Existing links are read per target before any insert, and this is done only once
                ' per target.
                alsoBoughtList = GetListByProductRef(prodRef, myConnectionString)
                Dim order As Integer = 0
                ' Order starts one past the nOrder of the last link the toList reference already
                ' has, or at 0 if there is none. A last nOrder of 4 gives 5, 6, and so on.
                If alsoBoughtList.Count > 0 Then
                    order = alsoBoughtList.Item(alsoBoughtList.Count - 1).nOrder + 1
                End If
                For Each prodRefFrom As String In fromList
                    If Not prodRefFrom.Equals(prodRef) Then
                        Try
                            If Insert(myConnectionString, New BOL.AlsoBought(prodRef, prodRefFrom, order)) Then
                                order = order + 1
                                AddCount = AddCount + 1
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Next
            ' Counts only inserts that returned True, across all targets together.
            Return AddCount
        End Function

    End Class
End Namespace
