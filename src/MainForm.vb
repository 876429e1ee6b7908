Imports peldeTro.garvidex.Actinic.BLL
Imports peldeTro.garvidex.Actinic.DAL

''' <summary>
''' Lists the product references found in both the chosen site database and a second database
''' picked with "Second database...": Process runs ReportOnDuplicateReferences on the worker and
''' the references it returns fill the list, with its count line below.
''' </summary>
Public Class MainForm

    Public Property myDatabaseManager2 As DatabaseManager

    Private Sub btnSelectDatabase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectDatabase2.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim manager As New DatabaseManager(OpenFileDialog1.FileName)
            If manager.CheckDatabaseConnection() Then
                myDatabaseManager2 = manager
                lblDatabasePath2.Text = OpenFileDialog1.FileName
                lblResults.Text = ""
            Else
                lblResults.Text = "There is a problem connecting to the second database - please try again"
            End If
        End If
    End Sub

    Protected Overrides Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If myDatabaseManager Is Nothing OrElse myDatabaseManager2 Is Nothing Then
            lblResults.Text = "Please choose both databases first"
            Exit Sub
        End If
        lbReferences.Items.Clear()
        lblMatchCount.Text = ""
        MyBase.btnProcess_Click(sender, e)
    End Sub

    Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Try
            e.Result = ProductManager.ReportOnDuplicateReferences(Me)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(lblResults, "Error!: " & (ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' The report is one reference per line, then two empty lines and the count line.
    ''' </summary>
    Public Overrides Sub My_BgWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If e.Error Is Nothing AndAlso Not e.Cancelled AndAlso e.Result IsNot Nothing Then
            Dim lines As String() = CStr(e.Result).Split(New String() {vbCrLf}, StringSplitOptions.None)
            lbReferences.BeginUpdate()
            For i As Integer = 0 To lines.Length - 2
                If lines(i) <> "" Then lbReferences.Items.Add(lines(i))
            Next
            lbReferences.EndUpdate()
            lblMatchCount.Text = lines(lines.Length - 1).Trim()
        End If
        MyBase.My_BgWorker_RunWorkerCompleted(sender, e)
    End Sub

End Class
