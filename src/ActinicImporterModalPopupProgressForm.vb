Imports peldeTro.garvidex.Actinic.BLL

''' <summary>
''' Progress window of the import. ActinicImporterForm shows it, sets its own myDatabaseManager and
''' calls StartImportProgress, which starts BackgroundWorker1; when the import ends its result is
''' reported and the window closes. Cancel stops the import after the current row while rows are
''' read; the products read are still saved.
''' </summary>
Public Class ActinicImporterModalPopupProgressForm

    ''' <summary>
    ''' The form that started the import; RunGalleviaImport reads the file and database from it.
    ''' </summary>
    Public Importer As ActinicImporterForm

    Public Sub StartImportProgress(ByVal importer As ActinicImporterForm)
        If BackgroundWorker1.IsBusy Then Exit Sub
        Me.Importer = importer
        lblStatus.Text = "Importing " & importer.tbCSVfile.Text & " ..."
        ProgressBar1.Value = 0
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        e.Result = ImportManager.RunGalleviaImport(Me)
        e.Cancel = ImportManager.Stopped
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        BackgroundWorker1.CancelAsync()
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = Math.Max(ProgressBar1.Minimum, Math.Min(ProgressBar1.Maximum, e.ProgressPercentage))
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ProgressBar1.Value = ProgressBar1.Maximum
        If e.Error IsNot Nothing Then
            lblStatus.Text = "Error!: " & e.Error.Message
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation, "Error!")
        ElseIf e.Cancelled Then
            MsgBox("The import was stopped", MsgBoxStyle.Information, Me.Text)
        Else
            lblStatus.Text = CStr(e.Result)
            MsgBox("Import finished: " & CStr(e.Result), MsgBoxStyle.Information, Me.Text)
        End If
        Me.Close()
    End Sub

End Class
