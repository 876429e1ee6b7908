Imports peldeTro.garvidex.Actinic.BLL

''' <summary>
''' Progress window of the import. ActinicImporterForm shows it, sets its own myDatabaseManager and
''' calls StartImportProgress, which starts BackgroundWorker1; when the import ends its result is
''' reported and the window closes.
''' </summary>
Public Class ActinicImporterModalPopupProgressForm

    Public Sub StartImportProgress(ByVal importer As ActinicImporterForm)
        If BackgroundWorker1.IsBusy Then Exit Sub
        lblStatus.Text = "Importing " & importer.tbCSVfile.Text & " ..."
        ProgressBar1.Value = 0
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' RunGalleviaImport reads the file and database from the ActinicImporterForm default
        ' instance. VB keeps default instances per thread and only the UI thread's is the form on
        ' screen, so the import itself is handed back to the UI thread; the worker lets this window
        ' show first and reports when the import has ended.
        e.Result = Me.Invoke(New Func(Of String)(Function() ImportManager.RunGalleviaImport(Me)))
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
