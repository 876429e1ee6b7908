Option Explicit On
Option Strict On

Imports peldeTro.garvidex.Actinic.BLL
Imports peldeTro.garvidex.Actinic.DAL

Imports peldeTro.CSV_Writer
Imports peldeTro.garvidex.Actinic.BOL

Public Class SingleProductPageSetter

#Region "User interface methods"

    ''' <summary>
    ''' Runs on the worker thread, so the results label is only updated through
    ''' SetLabelText_ThreadSafe.
    ''' </summary>
    Public Overrides Sub BgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Me.SetLabelText_ThreadSafe(lblResults, garvidex.Actinic.BLL.CustomisedManager.RunProductPageSetter(Me))
        Catch ex As Exception
            ' Any failure is shown both in a message box and on the results label.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error!")
            Me.SetLabelText_ThreadSafe(lblResults, "Error!: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The progress value must lie within the bar's range, or setting Value throws.
    ''' </summary>
    Private Sub My_BgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
                Handles BackgroundWorker1.ProgressChanged
        'This event handler is called when the background thread calls 
        'ReportProgress, which can be called multiple times from the DoWork code

        tsprogbar.Value = e.ProgressPercentage
    End Sub


#End Region

End Class
