' Passes this form to a shared manager call when the button is clicked, and shows the returned
' text in the results label.
Imports peldeTro.garvidex.Actinic.BLL
Public Class LanbeMex
    Inherits ActinicForm
    Private Sub btnProcess_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        lblResults.Text = CustomisedManager.MelreLiaPriceDisabler(Me)
    End Sub
End Class
