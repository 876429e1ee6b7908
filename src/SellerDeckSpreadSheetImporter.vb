Imports peldeTro.garvidex.Actinic.BLL

''' <summary>
''' Sets product prices and two extra price bands from rows typed into DataGridView1
''' (ref, EAN, description, price, price 2, price 3, item code). Process runs CalvoLinProcess;
''' the test run button runs SpreadSheetImportDemo, which changes nothing.
''' </summary>
Public Class SellerDeckSpreadSheetImporter

    ''' <summary>
    ''' The price band numbers offered for price 2 and price 3.
    ''' </summary>
    Private Const HighestPriceBand As Integer = 10

    Private Sub SellerDeckSpreadSheetImporter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CalvoLinProcess takes SelectedValue as the band number, which needs a DataSource. Each
        ' box has its own list so that their selections stay apart. Bands 2 and 3 are the
        ' routine's own defaults.
        cbPrice2.DataSource = Enumerable.Range(1, HighestPriceBand).ToList()
        cbPrice3.DataSource = Enumerable.Range(1, HighestPriceBand).ToList()
        cbPrice2.SelectedItem = 2
        cbPrice3.SelectedItem = 3
    End Sub

    Private Sub SellerDeckSpreadSheetImporter_DatabaseSelected() Handles Me.DatabaseSelected
        btnTestRun.Enabled = True
    End Sub

    ''' <summary>
    ''' A cell still being edited has not given the grid its value yet.
    ''' </summary>
    Protected Overrides Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataGridView1.EndEdit()
        MyBase.btnProcess_Click(sender, e)
    End Sub

    Private Sub btnTestRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestRun.Click
        If BackgroundWorker1.IsBusy Then Exit Sub
        DataGridView1.EndEdit()
        SetLabelsBeforeProcess()
        BackgroundWorker1.RunWorkerAsync("test")
    End Sub

    Public Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            ' Process starts the worker with no argument.
            If CStr(e.Argument) = "test" Then
                SetLabelText_ThreadSafe(Me.lblResults, CustomisedManager.SpreadSheetImportDemo(Me))
            Else
                SetLabelText_ThreadSafe(Me.lblResults, CustomisedManager.CalvoLinProcess(Me))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(Me.lblResults, "Error!: " & ex.Message)
        End Try
    End Sub

End Class
