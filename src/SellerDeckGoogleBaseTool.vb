Imports peldeTro.garvidex.Actinic.BLL
Imports peldeTro.garvidex.Actinic.BOL

''' <summary>
''' Sets user defined variables of products for a Google Base feed. DataGridView1 holds a product
''' code in column 0 and values in the other columns; the combo box above each column in
''' DataGridView2's one row picks the variable that column's values set. Process runs
''' VariableUpdater; the Remove duplicate values button runs RemoveDuplicateUDV.
''' </summary>
Public Class SellerDeckGoogleBaseTool

    Private Sub SellerDeckGoogleBaseTool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EnsureVariableRow()
    End Sub

    ''' <summary>
    ''' VariableUpdater reads the variable IDs from row 0 of DataGridView2.
    ''' </summary>
    Private Sub EnsureVariableRow()
        If DataGridView2.Rows.Count = 0 Then
            DataGridView2.Rows.Add()
            DataGridView2.Rows(0).Cells(0).Value = "Variable:"
        End If
    End Sub

    Private Sub SellerDeckGoogleBaseTool_DatabaseSelected() Handles Me.DatabaseSelected
        btnRemoveDuplicates.Enabled = True
        LoadVariables()
    End Sub

    ''' <summary>
    ''' The site's variables, offered in the combo boxes of DataGridView2.
    ''' </summary>
    Private variables As VariableList

    ''' <summary>
    ''' Fills the combo boxes with the site's variables. The "(none)" entry has ID 0, which
    ''' VariableUpdater skips, like an unselected box.
    ''' </summary>
    Private Sub LoadVariables()
        Try
            variables = VariableManager.GetList(myDatabaseManager.ConnString)
            Dim noVariable As New Variable
            noVariable.nID = 0
            noVariable.sName = "(none)"
            variables.Insert(0, noVariable)

            ' The choices of another site's variables no longer apply.
            DataGridView2.Rows.Clear()
            For Each column As DataGridViewColumn In DataGridView2.Columns
                Dim variableColumn As DataGridViewComboBoxColumn = TryCast(column, DataGridViewComboBoxColumn)
                If variableColumn IsNot Nothing Then
                    variableColumn.DataSource = variables
                    variableColumn.ValueMember = "nID"
                    variableColumn.DisplayMember = "sName"
                End If
            Next
            EnsureVariableRow()
        Catch ex As Exception
            lblResults.Text = "The variables could not be read: " & ex.Message
        End Try
    End Sub

#Region "Variable combo box cells"
    ' Under Mono a DataGridViewComboBoxCell does not work with ValueMember: it keeps the text it
    ' shows (the variable's name) as its value, it does not commit a pick, it leaves its editing
    ' control showing the last cell's choice, and the first time it fills that control the control
    ' is not yet in the grid, so DisplayMember is not applied. These handlers bind the editing
    ' control again once it is in the grid, show the edited cell's own choice, store a pick in the
    ' cell as its ID, turn a name the grid commits back into the ID that VariableUpdater reads, and
    ' show the name for an ID. Under .NET the cell already works this way, so they change nothing.

    ''' <summary>
    ''' The combo box cell whose editing control is open.
    ''' </summary>
    Private editingCell As DataGridViewCell

    Private Sub DataGridView2_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView2.CellBeginEdit
        editingCell = DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex)
    End Sub

    Private Sub DataGridView2_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles DataGridView2.ControlAdded
        Dim combo As ComboBox = TryCast(e.Control, ComboBox)
        If combo Is Nothing OrElse variables Is Nothing Then Exit Sub
        combo.DataSource = Nothing
        combo.DataSource = variables
        combo.ValueMember = "nID"
        combo.DisplayMember = "sName"
        PrepareVariableCombo(combo)
    End Sub

    Private Sub DataGridView2_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView2.EditingControlShowing
        Dim combo As ComboBox = TryCast(e.Control, ComboBox)
        If combo IsNot Nothing Then PrepareVariableCombo(combo)
    End Sub

    ''' <summary>
    ''' Selects the edited cell's variable and watches for a pick. The grid reuses one editing
    ''' control, so it is watched once.
    ''' </summary>
    Private Sub PrepareVariableCombo(ByVal combo As ComboBox)
        If editingCell IsNot Nothing AndAlso TypeOf editingCell.Value Is Integer Then
            combo.SelectedValue = editingCell.Value
        Else
            combo.SelectedIndex = -1
        End If
        RemoveHandler combo.SelectionChangeCommitted, AddressOf VariableCombo_SelectionChangeCommitted
        AddHandler combo.SelectionChangeCommitted, AddressOf VariableCombo_SelectionChangeCommitted
    End Sub

    Private Sub VariableCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        If editingCell Is Nothing Then Exit Sub
        editingCell.Value = CType(sender, ComboBox).SelectedValue
        DataGridView2.EndEdit()
    End Sub

    Private Sub DataGridView2_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        If e.RowIndex < 0 OrElse e.ColumnIndex < 1 OrElse variables Is Nothing Then Exit Sub
        Dim cell As DataGridViewCell = DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Dim shownName As String = TryCast(cell.Value, String)
        If shownName Is Nothing Then Exit Sub
        Dim chosen As Variable = variables.Find(Function(v) v.sName = shownName)
        If chosen Is Nothing Then
            cell.Value = Nothing
        Else
            cell.Value = chosen.nID
        End If
    End Sub

    Private Sub DataGridView2_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView2.CellFormatting
        If Not TypeOf e.Value Is Integer OrElse variables Is Nothing Then Exit Sub
        Dim variableID As Integer = CInt(e.Value)
        Dim shown As Variable = variables.Find(Function(v) v.nID = variableID)
        If shown IsNot Nothing Then
            e.Value = shown.sName
            e.FormattingApplied = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' A cell still being edited has not given the grid its value yet.
    ''' </summary>
    Protected Overrides Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataGridView1.EndEdit()
        DataGridView2.EndEdit()
        MyBase.btnProcess_Click(sender, e)
    End Sub

    Private Sub btnRemoveDuplicates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveDuplicates.Click
        If BackgroundWorker1.IsBusy Then Exit Sub
        SetLabelsBeforeProcess()
        BackgroundWorker1.RunWorkerAsync("duplicates")
    End Sub

    Public Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            ' Process starts the worker with no argument.
            If CStr(e.Argument) = "duplicates" Then
                SetLabelText_ThreadSafe(Me.lblResults, CustomisedManager.RemoveDuplicateUDV(Me))
            Else
                SetLabelText_ThreadSafe(Me.lblResults, CustomisedManager.VariableUpdater(Me))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(Me.lblResults, "Error!: " & ex.Message)
        End Try
    End Sub

    Public Overrides Sub FAQToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Using helpForm As New GoogleBaseHelp
            helpForm.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Keeps each combo box above the column it belongs to.
    ''' </summary>
    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        DataGridView2.Columns(e.Column.Index).Width = e.Column.Width
    End Sub

End Class
