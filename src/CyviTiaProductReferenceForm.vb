''' <summary>
''' Copies the trimmed product-reference text into the main form's summary label, then closes
''' itself.
''' </summary>
Public Class CyviTiaProductReferenceForm

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Forms.CyviTiaForm.lblProdRefSummary.Text = Trim(Me.tbProductReferences.Text)
        Me.Close()
    End Sub

End Class
