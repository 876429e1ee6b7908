''' <summary>
''' Replaces the label's text with a fixed message each time the button is clicked.
''' </summary>
Public Class Example
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label1.Text = "You have clicked me!"
    End Sub

End Class
