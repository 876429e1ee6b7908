''' <summary>
''' On the background worker, runs CustomisedManager.SPPMover with the form and writes the text it
''' returns, or the exception message, to lblMyresults through the thread-safe setter.
''' </summary>
Public Class SSPMover

    Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Try
            Me.SetLabelText_ThreadSafe(Me.lblMyresults, garvidex.Actinic.BLL.CustomisedManager.SPPMover(Me))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(lblMyresults, "Error!: " & (ex.Message))

        End Try

    End Sub


End Class
