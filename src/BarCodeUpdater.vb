Imports peldeTro.garvidex.Actinic.BLL
Imports peldeTro.garvidex.Actinic.BOL

''' <summary>
''' Writes EAN codes typed into DataGridView1 (product reference, EAN) to the product variable
''' chosen in cbVariable: Process runs EANUpdate on the worker with nVariableID set from the box.
''' </summary>
Public Class BarCodeUpdater

    ''' <summary>
    ''' ID of the variable the EAN codes are written to, read by EANUpdate.
    ''' </summary>
    Public nVariableID As Integer

    ''' <summary>
    ''' Offers the variables that can be set on products, choosing the first whose name holds
    ''' "EAN".
    ''' </summary>
    Private Sub BarCodeUpdater_DatabaseSelected() Handles Me.DatabaseSelected
        Try
            Dim variables As VariableList = VariableManager.GetVariablesByItemType(myDatabaseManager.ConnString, "Product")
            cbVariable.DisplayMember = "sName"
            cbVariable.ValueMember = "nID"
            cbVariable.DataSource = variables
            For Each aVariable As Variable In variables
                If aVariable.sName IsNot Nothing AndAlso aVariable.sName.IndexOf("EAN", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    cbVariable.SelectedItem = aVariable
                    Exit For
                End If
            Next
        Catch ex As Exception
            cbVariable.DataSource = Nothing
            lblResults.Text = "The product variables could not be read: " & ex.Message
        End Try
    End Sub

    Protected Overrides Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A cell still being typed in is committed first, so EANUpdate sees it.
        DataGridView1.EndEdit()
        If cbVariable.SelectedValue Is Nothing Then
            lblResults.Text = "Please choose the variable that holds the EAN codes"
            Exit Sub
        End If
        nVariableID = CInt(cbVariable.SelectedValue)
        MyBase.btnProcess_Click(sender, e)
    End Sub

    Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Try
            ' This runs on the worker thread, so the label is set through the thread-safe setter.
            Me.SetLabelText_ThreadSafe(Me.lblResults, CustomisedManager.EANUpdate(Me))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(lblResults, "Error!: " & (ex.Message))
        End Try

    End Sub

End Class
