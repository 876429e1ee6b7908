''' <summary>
''' About box, shown modeless from the Help menu of every tool window.
''' </summary>
Public Class Aboutteclan

    Private Sub Aboutteclan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim title As String = My.Application.Info.Title
        If title = "" Then title = My.Application.Info.AssemblyName
        Me.Text = "About " & title
        lblProductName.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
