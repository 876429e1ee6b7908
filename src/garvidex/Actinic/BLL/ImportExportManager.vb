Imports System.IO
Namespace garvidex.Actinic.BLL
    Public Class ImportExportManager

        ''' <summary>
        ''' Writes every row with its columns joined by the delimiter. Delimiter characters are
        ''' stripped from values rather than quoted, so no field needs quoting. Headers use the
        ''' column Name, not HeaderText.
        ''' </summary>
        Public Shared Sub subExportDGVToCSV(ByVal strExportFileName As String, ByVal DataGridView As System.Windows.Forms.DataGridView, Optional ByVal blnWriteColumnHeaderNames As Boolean = False, Optional ByVal strDelimiterType As String = ",")
            Dim sw As StreamWriter
            Try
                sw = File.CreateText(strExportFileName)
            Catch ex As IOException
                MsgBox("The file you are trying to save to cannot be accessed. " & _
                       "Please close the file or resolve the access issue and try again!")
                sw = Nothing
            End Try
            ' Only an IOException is caught. The user is told, and nothing is written.
            If sw Is Nothing Then Exit Sub

            Dim delim As String = strDelimiterType
            Dim cnt As Integer = DataGridView.Columns.Count - 1
            Dim newLine As String = ""

            If blnWriteColumnHeaderNames = True Then
                For i As Integer = 0 To cnt
                    newLine += _
                        Replace(DataGridView.Columns(i).Name, delim, "") & _
                      IIf(i < cnt, delim, "")
                Next
                sw.WriteLine(newLine)
            End If

            ' Rows.Count includes the grid's blank new row when adding rows is allowed, so that
            ' row is written and counted too.
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                newLine = ""
                For j As Integer = 0 To cnt
                    newLine += _
                        Replace(DataGridView.Rows.Item(i).Cells(j).Value, delim, "") & _
                    IIf(j < cnt, delim, "")
                Next
                sw.WriteLine(newLine)
            Next
            sw.Close()
            MsgBox("Export complete." & vbNewLine & _
                "There were " & DataGridView.Rows.Count & " rows exported.")
        End Sub
    End Class
End Namespace
