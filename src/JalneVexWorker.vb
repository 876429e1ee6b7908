Imports peldeTro.garvidex.Actinic.BLL

''' <summary>
''' Process runs JalneVexProcess on the sections below the section ID typed in tbSectionID,
''' treating them as ink cartridge or toner sections as the radio buttons say.
''' </summary>
Public Class JalneVexWorker

    Protected Overrides Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' JalneVexProcess converts the box with CInt, so only a whole number is let through.
        Dim sectionID As Integer
        If Not Integer.TryParse(tbSectionID.Text.Trim, sectionID) Then
            lblResults.Text = "Please enter the number of the root section"
            tbSectionID.Focus()
            Exit Sub
        End If
        MyBase.btnProcess_Click(sender, e)
    End Sub

    Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Try
            ' This runs on the worker thread, so the label is set through the thread-safe setter.
            Me.SetLabelText_ThreadSafe(Me.lblResults, CustomisedManager.JalneVexProcess(Me))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(lblResults, "Error!: " & (ex.Message))
        End Try

    End Sub

End Class
