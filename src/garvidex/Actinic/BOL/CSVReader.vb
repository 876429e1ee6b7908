Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic

Namespace garvidex.Actinic.BOL
''' <summary>
''' Reads the whole file into a DataTable, splitting each line on the delimiter it is given.
''' </summary>
Public Class CSVReader

    Private FileName As String
    Private HasHeaders As Boolean
    Private delim As String

    Public Sub New(ByVal FileName As String, ByVal delim As String, ByVal HasHeaders As Boolean)
        Me.FileName = FileName
        Me.HasHeaders = HasHeaders
        Me.delim = delim
    End Sub

    ' This method gets the column names from the first line of the CSV file
    Public Function getColumns(ByVal ColumnNames As Boolean) As String()
        Try
            ' Only the first line is read here to get the column names and how many columns there
            ' are.
            Dim oReader As StreamReader = New StreamReader(FileName)
            Dim strColumnNames As String = oReader.ReadLine()
            oReader.Close()
            ' An empty file gives Nothing from ReadLine, so Split throws and the method returns
            ' Nothing.
            Dim cols() As String = strColumnNames.Split(delim)

            ' If Not CSV has not column names then make fake names up
            If ColumnNames Then
                ' The header names are kept as read, quotes included. Names become column1 to
                ' columnN only when ColumnNames and HasHeaders are both False.
                Return cols
            Else
                ' If there are no column headers then use filler ones
                Dim ctr As Integer = 1
                Dim i As Integer = 0
                Dim Columns(cols.Length - 1) As String

                For Each col As String In cols
                    If (HasHeaders) Then
                        Columns(i) = col
                    Else
                        ' Example: a first line "a,b,c" gives column1, column2 and column3.
                        Columns(i) = "column" & ctr
                    End If
                    ctr += 1
                    i = 1 + i
                Next
                Return Columns
            End If
        Catch ex As Exception
            ' Any read error gives Nothing, and ReturnData then also returns Nothing.
            Return Nothing
        End Try
    End Function

    Public Function ReturnData(ByVal ColumnNames As Boolean) As DataTable
        Try
            ' Create a new DataTable.
            Dim dt As DataTable = New DataTable

            ' Get columns from file and add them to the DataTable
            For Each col As String In getColumns(ColumnNames)
                dt.Columns.Add(col)
            Next

            ' Use a StreamReader to read each line from the CSV file
            Using oReader As StreamReader = New StreamReader(FileName)

                ' Read the first line of the CSV file and discard it if has column names
                If ColumnNames Then
                    ' When ColumnNames is False, the first line is also loaded as a data row.
                    oReader.ReadLine()
                End If

                ' Loop through the CSV file and parse each line into a DataRow
                Dim strLine As String = oReader.ReadLine()

                While Not IsNothing(strLine)
                    ' Quotes are removed before splitting, so a delimiter inside a quoted field still
                    ' splits it into two values.
                    strLine = strLine.Replace("""", "")
                    ' A line with more values than there are columns throws, and the whole call
                    ' returns Nothing.
                    dt.Rows.Add(strLine.Split(delim))
                    strLine = oReader.ReadLine()
                End While

            End Using
            Return dt
        Catch ex As Exception
            ' Callers must check for Nothing; no partial table is returned.
            Return Nothing
        End Try
    End Function

End Class
End Namespace
