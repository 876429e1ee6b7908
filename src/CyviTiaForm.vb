Imports System.ComponentModel
Imports peldeTro.garvidex.Actinic.BLL

''' <summary>
''' Order and stock reports. Each tab holds the options and the result grid of its reports, and
''' Process runs the report of the tab in front on the worker that report's routine uses:
''' the two customer order reports on BackgroundWorker1, the stock report on BackgroundWorker2
''' and the sales report on BackgroundWorker3. The routines read this form's controls, so it has
''' to be the default instance (My.Forms.CyviTiaForm) for CyviTiaProductReferenceForm to reach it.
''' </summary>
Public Class CyviTiaForm

    Private Sub CyviTiaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stock and incomplete order reports read the label, the sales report reads the setting.
        lblProdRefSummary.Text = My.Settings.prodRefString
        SetDefaultDates()
    End Sub

    ''' <summary>
    ''' Every report runs from DefaultDays before today up to today.
    ''' </summary>
    Private Sub SetDefaultDates()
        Dim toDate As Date = Date.Today
        Dim fromDate As Date = toDate.AddDays(-My.Settings.DefaultDays)
        DateTimePicker1.Value = fromDate
        DateTimePicker2.Value = toDate
        dtpStockReportFromDate.Value = fromDate
        dtpStockReportToDate.Value = toDate
        dtpSalesReportFrom.Value = fromDate
        dtpSalesReportTo.Value = toDate
    End Sub

    ''' <summary>
    ''' Keeps My.Settings.prodRefString equal to the label, which CyviTiaProductReferenceForm sets.
    ''' </summary>
    Private Sub lblProdRefSummary_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProdRefSummary.TextChanged
        If My.Settings.prodRefString <> lblProdRefSummary.Text Then
            My.Settings.prodRefString = lblProdRefSummary.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub btnProductReferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductReferences.Click
        ' The reference form writes its text back to My.Forms.CyviTiaForm.lblProdRefSummary.
        Using refForm As New CyviTiaProductReferenceForm
            refForm.tbProductReferences.Text = lblProdRefSummary.Text
            refForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        Dim defaultDays As Integer = My.Settings.DefaultDays
        Using settingsForm As New Settings
            settingsForm.ShowDialog(Me)
        End Using
        ' A new default range replaces the dates; HistoryDays is read by the order counts as they run.
        If My.Settings.DefaultDays <> defaultDays Then SetDefaultDates()
    End Sub

#Region "Running the reports"

    Private Function WorkerForSelectedTab() As BackgroundWorker
        If TabControl1.SelectedTab Is tpStockReport Then Return BackgroundWorker2
        If TabControl1.SelectedTab Is tpSalesReport Then Return BackgroundWorker3
        Return BackgroundWorker1
    End Function

    Protected Overrides Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim worker As BackgroundWorker = WorkerForSelectedTab()
        ' A worker still busy can't be started again: RunWorkerAsync would throw.
        If worker.IsBusy Then
            lblResults.Text = "The last report is still stopping - please try again in a moment"
            Exit Sub
        End If
        SetLabelsBeforeProcess()
        If worker Is BackgroundWorker1 Then
            ' The argument picks the customer order report: True runs Order sales.
            BackgroundWorker1.RunWorkerAsync(rbAllOrders.Checked)
        Else
            worker.RunWorkerAsync()
        End If
    End Sub

    Private Sub CancelReports(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' ActinicForm cancels BackgroundWorker1 itself.
        If BackgroundWorker2.IsBusy Then BackgroundWorker2.CancelAsync()
        If BackgroundWorker3.IsBusy Then BackgroundWorker3.CancelAsync()
    End Sub

    Public Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            If CBool(e.Argument) Then
                e.Result = CustomisedManager.OrderSalesReporter(Me)
            Else
                e.Result = CustomisedManager.CyviTiaIncompleteOrder(Me)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(Me.lblResults, "Error!: " & ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            e.Result = CustomisedManager.CyviTiaStockReporter(Me)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(Me.lblResults, "Error!: " & ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Try
            e.Result = CustomisedManager.CyviTiaSalesReport(Me)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(Me.lblResults, "Error!: " & ex.Message)
        End Try
    End Sub

    Private Sub ReportWorkers_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged, BackgroundWorker3.ProgressChanged
        tsprogbar.Value = Math.Max(tsprogbar.Minimum, Math.Min(tsprogbar.Maximum, e.ProgressPercentage))
    End Sub

    Public Overrides Sub My_BgWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        MyBase.My_BgWorker_RunWorkerCompleted(sender, e)
        ShowReport(dgvCustomerOrders, e)
    End Sub

    Private Sub ReportWorkers_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted, BackgroundWorker3.RunWorkerCompleted
        btnProcess.Text = "Process"
        SetLabelsAfterProcess()
        If sender Is BackgroundWorker2 Then
            ShowReport(dgvStockReport, e)
        Else
            ShowReport(dgvSalesReport, e)
        End If
    End Sub

    ''' <summary>
    ''' Binds the report list a worker returned to its grid. A failed run has already shown its
    ''' error and returns no list.
    ''' </summary>
    Private Sub ShowReport(ByVal grid As DataGridView, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If e.Error IsNot Nothing Then
            lblResults.Text = "Error!: " & e.Error.Message
            Exit Sub
        End If
        If e.Cancelled Then Exit Sub
        Dim report As ICollection = TryCast(e.Result, ICollection)
        If report Is Nothing Then Exit Sub
        grid.DataSource = Nothing
        grid.DataSource = report
        lblResults.Text = "There were " & report.Count & " records found"
    End Sub

#End Region

End Class
