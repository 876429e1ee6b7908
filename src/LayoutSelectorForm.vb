Imports peldeTro.garvidex.Actinic.BLL

''' <summary>
''' Resets the chosen layouts: Process runs ResetLayouts, which reads the three check boxes and
''' reports progress through BackgroundWorker1.
''' </summary>
Public Class LayoutSelectorForm

    Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Try
            ' This runs on the worker thread, so the label is set through the thread-safe setter.
            Me.SetLabelText_ThreadSafe(Me.lblResults, CustomisedManager.ResetLayouts(Me))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(lblResults, "Error!: " & (ex.Message))
        End Try

    End Sub

End Class
