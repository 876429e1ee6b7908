''' <summary>
''' When the process button is clicked, sets the labels and then starts the background worker. The
''' worker runs CustomisedManager.SPPMetaDataCopy with the form and writes the text it returns to
''' lblResults through the thread-safe label setter, or writes the exception message there instead.
''' </summary>
Public Class SSPMetaDataCopier

    Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Try
            Me.SetLabelText_ThreadSafe(Me.lblResults, garvidex.Actinic.BLL.CustomisedManager.SPPMetaDataCopy(Me))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(lblResults, "Error!: " & (ex.Message))

        End Try

    End Sub

    Protected Overrides Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelsBeforeProcess()

        Me.BackgroundWorker1.RunWorkerAsync(Me)

    End Sub
End Class
