Imports System.IO
Imports peldeTro.garvidex.Actinic.BLL
Imports peldeTro.garvidex.Actinic.BOL
Imports peldeTro.garvidex.Actinic.DAL
Imports System.Data.OleDb

Namespace garvidex.Actinic.BLL
    ''' <summary>
    ''' prodList and secList are shared; each import run starts prodList empty.
    ''' </summary>
    Public Class ImportManager

        Public Shared prodList As New ProductList
        Public Shared secList As New SectionList
        ''' <summary>True when a cancel stopped the last run's reading of rows.</summary>
        Public Shared Stopped As Boolean

        ''' <summary>
        ''' The order is: check the file, read its rows, check the database, build the products,
        ''' then save them. Building the products already writes sections. A bad file or database
        ''' stops the import (not the application) with an exception carrying the message.
        ''' </summary>
        Public Shared Function RunGalleviaImport(ByVal mainForm As ActinicImporterModalPopupProgressForm) As String
            'validate csvfile

            Dim csvFile As String = mainForm.Importer.tbCSVfile.Text
            Dim myDatabaseManager As DatabaseManager = mainForm.Importer.myDatabaseManager
            prodList.Clear()
            Stopped = False

            If Not checkFileContents(csvFile) Then
                Throw New Exception("Error with the CSV file.Please check the format")
            End If

            Dim myArrayList As New ArrayList

            ' The extension test is case-sensitive, so ".CSV" goes to the spreadsheet reader.
            If csvFile.EndsWith(".csv") Then
                myArrayList = ConvertCSVToArray(csvFile)
            Else
                myArrayList = ConvertXLSToArray(csvFile)
            End If

            'validate mydatabase
            If Not myDatabaseManager.CheckDatabaseConnection() Then
                Throw New Exception("Error with the database connection. Please check again")
            End If

            'import the data here
            ConvertArrayToProductList(myDatabaseManager.ConnString, myArrayList, mainForm)

            For Each p As Product In prodList
                ' Save writes the product and its properties. Each property's sContentID is then set
                ' to the product's reference (its id) and the property saved again.
                ProductManager.Save(myDatabaseManager.ConnString, p)
                For Each u As UserDefinedProperty In p.UDPList
                    u.sContentID = p.ProductReference
                    UserDefinedPropertyManager.Save(myDatabaseManager.ConnString, u)
                Next

            Next
            Return "Success"
        End Function

        ''' <summary>
        ''' Skips the first line as the header and splits the rest on commas, keeping a quoted field
        ''' that contains a comma whole. Blank lines are passed over. An empty file gives an empty
        ''' list.
        ''' </summary>
        Public Shared Function ConvertCSVToArray(ByVal CSVFile As String) As ArrayList
            'gateway to convert a csv file into an array
            ConvertCSVToArray = New ArrayList
            Dim objReader As FileIO.TextFieldParser
            objReader = New FileIO.TextFieldParser(CSVFile)
            objReader.SetDelimiters(",")
            objReader.TrimWhiteSpace = False
            Dim strLine As String
            Dim myArray() As String
            strLine = objReader.ReadLine 'skip first row as it contains the headers

            Do While Not objReader.EndOfData
                myArray = objReader.ReadFields
                ConvertCSVToArray.Add(myArray)
            Loop
            Return ConvertCSVToArray
        End Function

        Public Shared Function ConvertXLSToArray(ByVal CLSFile As String) As ArrayList
            ConvertXLSToArray = New ArrayList
            Dim myFile As String
            myFile = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CLSFile & ";Extended Properties=""Excel 8.0;HDR=YES"""
            Dim objConn As New OleDbConnection(myFile)
            objConn.Open()

            Dim objCmdSelect As New OleDbCommand("Select * From [Sheet1$]", objConn) ' use the [] to surround the "Sheet1$"
            Dim objDR As OleDbDataReader = objCmdSelect.ExecuteReader()

            ' Each record becomes a string array, as ConvertCSVToArray gives; an empty cell gives "".
            While objDR.Read()
                Dim row(objDR.FieldCount - 1) As String
                For i As Integer = 0 To objDR.FieldCount - 1
                    row(i) = objDR(i).ToString
                Next
                ConvertXLSToArray.Add(row)
            End While

            objDR.Close()
            objConn.Close()
            Return ConvertXLSToArray

        End Function

        ''' <summary>
        ''' Each row needs at least 38 fields (indexes 0 to 37). Shorter rows and rows with an empty
        ''' column 1 are skipped but still count toward progress, which goes to mainForm's worker (the
        ''' popup).
        ''' </summary>
        Public Shared Sub ConvertArrayToProductList(ByVal myConnectionstring As String, ByVal anArrayList As ArrayList, ByVal mainForm As ActinicImporterModalPopupProgressForm)

            Dim fCount As Integer = 0

            For Each myArray() As String In anArrayList
                If myArray.Length > 37 AndAlso myArray(1) <> "" Then
                    Dim aProduct As New Product

                    Dim aSection As New Section
                    Dim nParentID As Integer = 0

                    ' Columns 0, 1 and 2 form a three-level section path. Each level is saved
                    ' under the id returned for the level above, starting from parent 0.
                    nParentID = SectionManager.Save(myConnectionstring, New Section(myArray(0), nParentID, ""))
                    nParentID = SectionManager.Save(myConnectionstring, New Section(myArray(1), nParentID, ""))
                    nParentID = SectionManager.Save(myConnectionstring, New Section(myArray(2), nParentID, ""))

                    ' The product goes into the deepest of the three sections.
                    aProduct.nParentSectionID = nParentID

                    aProduct.UDPList.Add(New UserDefinedProperty(65954, myArray(3), myArray(4), 7, "N"))
                    aProduct.ShortDescription = myArray(4)

                    aProduct.ProductReference = myArray(5)
                    If myArray(6) = "" Then
                        aProduct.Price = 0
                    Else
                        ' CInt rounds to the nearest even number, e.g. "12.5" gives 12 and "13.5"
                        ' gives 14. Non-numeric text throws.
                        aProduct.Price = CInt(myArray(6))
                    End If

                    aProduct.FullDescription = myArray(13)

                    aProduct.ImageFileName = myArray(32)

                    aProduct.UDPList.Add(New UserDefinedProperty(65961, myArray(11), aProduct.ProductReference, 7, "N"))

                    'extra info
                    aProduct.UDPList.Add(New UserDefinedProperty(65967, myArray(12), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(65967, myArray(13), aProduct.ProductReference, 7, "N"))


                    aProduct.UDPList.Add(New UserDefinedProperty(65958, myArray(15), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(65966, myArray(16), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(65962, myArray(17), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(65964, myArray(18), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(65971, myArray(19), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66259, myArray(20), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66260, myArray(21), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66261, myArray(22), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66262, myArray(23), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66263, myArray(24), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66264, myArray(25), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66265, myArray(26), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66266, myArray(27), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66267, myArray(28), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66268, myArray(29), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66269, myArray(30), aProduct.ProductReference, 7, "N"))
                    aProduct.UDPList.Add(New UserDefinedProperty(66270, myArray(31), aProduct.ProductReference, 7, "N"))

                    aProduct.UDPList.Add(New UserDefinedProperty(65982, myArray(32), aProduct.ProductReference, 7, "N")) ' image URL

                    aProduct.UDPList.Add(New UserDefinedProperty(65983, myArray(33), aProduct.ProductReference, 7, "N")) ' image URL
                    aProduct.UDPList.Add(New UserDefinedProperty(65984, myArray(34), aProduct.ProductReference, 7, "N")) ' image URL

                    aProduct.UDPList.Add(New UserDefinedProperty(65954, myArray(36), aProduct.ProductReference, 7, "N"))

                    aProduct.UDPList.Add(New UserDefinedProperty(65955, myArray(37), aProduct.ProductReference, 7, "N"))

                    prodList.Add(aProduct)

                End If
                ' Cancellation is checked after each row. Return leaves only this sub, so
                ' RunGalleviaImport still saves the products already in prodList, and the sections
                ' already written remain.
                If MainForm.BackgroundWorker1.CancellationPending Then
                    MainForm.BackgroundWorker1.CancelAsync()
                    Stopped = True
                    Return
                Else
                    ' The percentage is taken before fCount is incremented, so 4 rows report 0,
                    ' 25, 50 and 75.
                    MainForm.BackgroundWorker1.ReportProgress(CInt(fCount / anArrayList.Count * 100))
                    fCount += 1
                End If
            Next

        End Sub

        ''' <summary>
        ''' Returns True only when the path is an existing file. A directory gives False, and the
        ''' contents are not read.
        ''' </summary>
        Public Shared Function checkFileContents(ByVal csvFile) As Boolean
            checkFileContents = False

            'check if file is exist
            If File.Exists(csvFile) Then
                checkFileContents = True
            End If

        End Function

    End Class
End Namespace
