Imports peldeTro.garvidex.Actinic.BLL

''' <summary>
''' Counts the products, sections and product properties of the catalogue: Process runs
''' ActinicStatisticReporter on the worker and the returned ActinicStatReport fills the count
''' labels when it completes. Help shows ReportingHelp, which explains each count.
''' </summary>
Public Class SellerDeckStatCounter

    Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Try
            e.Result = CustomisedManager.ActinicStatisticReporter(Me)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(lblResults, "Error!: " & (ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the labels are set directly.
    ''' </summary>
    Public Overrides Sub My_BgWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If e.Error Is Nothing AndAlso Not e.Cancelled AndAlso e.Result IsNot Nothing Then
            ShowReport(CType(e.Result, ActinicStatReport))
            lblResults.Text = ""
        End If
        MyBase.My_BgWorker_RunWorkerCompleted(sender, e)
    End Sub

    Private Sub ShowReport(ByVal report As ActinicStatReport)
        lblProductCount.Text = report.ProductCount.ToString("N0")
        lblDuplicateCount.Text = report.DuplicateCount.ToString("N0")
        lblHiddenProductCount.Text = report.HiddenProductCount.ToString("N0")
        lblDeletedProductCount.Text = report.DeletedProductCount.ToString("N0")
        lblProductFragmentCount.Text = report.ProductFragmentCount.ToString("N0")
        lblSectionCount.Text = report.SectionCount.ToString("N0")
        lblHiddenSectionCount.Text = report.HiddenSectionCount.ToString("N0")
        lblDeletedSectionCount.Text = report.DeletedSectionCount.ToString("N0")
        lblProductPriceEntries.Text = report.ProductPriceEntries.ToString("N0")
        lblComponentCount.Text = report.ComponentCount.ToString("N0")
        lblAttributeCount.Text = report.AttributeCount.ToString("N0")
        lblChoiceCount.Text = report.ChoiceCount.ToString("N0")
        lblPermutationCount.Text = report.PermutationCount.ToString("N0")
    End Sub

    Public Overrides Sub FAQToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Using helpForm As New ReportingHelp
            helpForm.ShowDialog(Me)
        End Using
    End Sub

End Class
