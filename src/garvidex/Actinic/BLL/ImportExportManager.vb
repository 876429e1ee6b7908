' Writes the rows of a DataGridView to a delimited text file, optionally starting with a line of
' column names, and reports the row count in a message box. Any delimiter inside a value is
' stripped rather than quoted, so no value can split into two fields. If creating the file raises
' an IOException, the user is told and nothing is written.
Imports System.IO
Namespace garvidex.Actinic.BLL
    Public Class ImportExportManager

        Public Shared Sub subExportDGVToCSV(ByVal strExportFileName As String, ByVal DataGridView As System.Windows.Forms.DataGridView, Optional ByVal blnWriteColumnHeaderNames As Boolean = False, Optional ByVal strDelimiterType As String = ",")
            Dim sw As StreamWriter
            Try
                sw = File.CreateText(strExportFileName)
            Catch ex As IOException
                MsgBox("The file you are trying to save to cannot be accessed. " & _
                       "Please close the file or resolve the access issue and try again!")
                sw = Nothing
            End Try
            ' sw is Nothing only after the IOException above; other exceptions from CreateText
            ' propagate to the caller.
            If sw Is Nothing Then Exit Sub

            Dim delim As String = strDelimiterType
            ' cnt is the last column index, so with no columns it is -1 and the inner loops add
            ' nothing to each line.
            Dim cnt As Integer = DataGridView.Columns.Count - 1
            Dim newLine As String = ""

            If blnWriteColumnHeaderNames = True Then
                For i As Integer = 0 To cnt
                    ' The delimiter goes after every field but the last: with "," and columns
                    ' "A,B" and "C" the header becomes "AB,C".
                    newLine += _
                        Replace(DataGridView.Columns(i).Name, delim, "") & _
                      IIf(i < cnt, delim, "")
                Next
                sw.WriteLine(newLine)
            End If

            ' Rows.Count includes the grid's blank new row when adding rows is allowed, so that
            ' row is skipped and not counted.
            Dim intRowsExported As Integer = 0
            Try
                For i As Integer = 0 To DataGridView.Rows.Count - 1
                    If DataGridView.Rows.Item(i).IsNewRow Then Continue For
                    newLine = ""
                    For j As Integer = 0 To cnt
                        newLine += _
                            Replace(DataGridView.Rows.Item(i).Cells(j).Value, delim, "") & _
                        IIf(j < cnt, delim, "")
                    Next
                    sw.WriteLine(newLine)
                    intRowsExported += 1
                Next
            Finally
                ' The writer is closed even when a cell throws, so the file is not left open; the
                ' exception then skips the completion message.
                sw.Close()
            End Try
            MsgBox("Export complete." & vbNewLine & _
                "There were " & intRowsExported & " rows exported.")
        End Sub
    End Class
End Namespace
