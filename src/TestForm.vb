' A test form whose background worker runs CustomisedManager.TestProduct and shows the result in
' lblResults. The process button fills cbversions with the installed versions from the registry,
' and picking a version fills cbSites with that version's sites.
Imports peldeTro.garvidex.Actinic.BOL

Public Class TestForm

    Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Try
            Me.SetLabelText_ThreadSafe(Me.lblResults, _
            garvidex.Actinic.BLL.CustomisedManager.TestProduct(Me))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(lblResults, "Error!: " & (ex.Message))

        End Try

    End Sub

    Private Sub btnProcess_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click

        ' Each click makes a new registry reader and binds the installed versions again.
        Dim myreg As New garvidex.Actinic.DAL.ActinicRegistry
        cbversions.DataSource = myreg.InstalledVersions

    End Sub

    Private Sub cbversions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbversions.SelectedIndexChanged
        Dim mylist As ActinicSiteList
        Dim myreg As New garvidex.Actinic.DAL.ActinicRegistry
        mylist = myreg.GetSitesByVersion(CType(sender, ComboBox).SelectedValue)
        ' Shows each site by its name, not by its type name.
        Me.cbSites.DisplayMember = "SiteName"
        Me.cbSites.DataSource = mylist
    End Sub
End Class
