Imports peldeTro.garvidex.Actinic.BLL

''' <summary>
''' Sets product prices and two extra price bands from rows typed or pasted into DataGridView1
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

    ''' <summary>
    ''' Ctrl+V in DataGridView1 with spreadsheet cells on the clipboard pastes them as rows. A
    ''' single value pastes into the cell being edited as usual. The form sees the key before the
    ''' grid, which under Mono raises no KeyDown for it.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.Control Or Keys.V) AndAlso DataGridView1.ContainsFocus Then
            Dim text As String = Clipboard.GetText()
            If text.Contains(vbTab) OrElse text.TrimEnd(CChar(vbCr), CChar(vbLf)).Contains(vbLf) Then
                DataGridView1.CancelEdit()
                DataGridView1.EndEdit()
                PasteRows(text)
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Pastes spreadsheet text (tab between cells, a line per row) from the current cell on,
    ''' adding rows as needed.
    ''' </summary>
    Private Sub PasteRows(ByVal text As String)
        Dim rowIndex As Integer = 0
        Dim firstColumn As Integer = 0
        If DataGridView1.CurrentCell IsNot Nothing Then
            rowIndex = DataGridView1.CurrentCell.RowIndex
            firstColumn = DataGridView1.CurrentCell.ColumnIndex
        End If
        For Each line As String In text.Replace(vbCr, "").Split(CChar(vbLf))
            If line = "" Then Continue For
            If rowIndex >= DataGridView1.Rows.Count OrElse DataGridView1.Rows(rowIndex).IsNewRow Then
                rowIndex = DataGridView1.Rows.Add()
            End If
            Dim values() As String = line.Split(CChar(vbTab))
            For i As Integer = 0 To values.Length - 1
                If firstColumn + i < DataGridView1.ColumnCount Then
                    DataGridView1.Rows(rowIndex).Cells(firstColumn + i).Value = values(i)
                End If
            Next
            rowIndex += 1
        Next
    End Sub

End Class
