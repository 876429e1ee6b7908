' Load lists the versions the registry reports, and each change of version refills the site box
' through FillSites. Each change of site runs ShowSelectedSite, which enables OK only while a site
' is chosen. The saved version and folder from My.Settings are chosen again when they are still
' listed, so reopening the dialog shows the last choice.
Imports peldeTro.garvidex.Actinic.BOL
Imports peldeTro.garvidex.Actinic.DAL

''' <summary>
''' Lists the installed SellerDeck versions and the sites of the chosen version. OK stores the
''' chosen site's folder in My.Settings.DatabaseFile and the version name ("Catalog11", "2014", ...)
''' in My.Settings.ActinicVersion, saves the settings and returns DialogResult.OK; callers append
''' "\ActinicCatalog.mdb" to the folder. Cancel changes nothing.
''' </summary>
Public Class SellerDeckSiteSelector

    Private myRegistry As ActinicRegistry

    Private Sub SellerDeckSiteSelector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myRegistry = New ActinicRegistry
        cbVersions.DataSource = myRegistry.InstalledVersions
        ' With no versions, FillSites is called here so ShowSelectedSite still runs and OK stays
        ' disabled; the message set just above remains.
        If myRegistry.InstalledVersions.Count = 0 Then
            lblFolder.Text = "No SellerDeck installation was found."
            FillSites()
        ElseIf myRegistry.InstalledVersions.Contains(My.Settings.ActinicVersion) Then
            cbVersions.SelectedItem = My.Settings.ActinicVersion
        End If
    End Sub

    Private Sub cbVersions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVersions.SelectedIndexChanged
        FillSites()
    End Sub

    Private Sub FillSites()
        ' The version box's handler calls this too, and it has nothing to read until Load has
        ' created the registry.
        If myRegistry Is Nothing Then Exit Sub
        Dim sites As ActinicSiteList = myRegistry.GetSitesByVersion(CStr(cbVersions.SelectedItem))
        cbSites.DisplayMember = "SiteName"
        cbSites.DataSource = sites
        ' The saved site is chosen again when the version still lists it.
        For Each site As ActinicSite In sites
            ' Folders are compared without regard to case, so a saved path that differs only in
            ' letter case still matches its site.
            If String.Equals(site.SiteFolder, My.Settings.DatabaseFile, StringComparison.OrdinalIgnoreCase) Then
                cbSites.SelectedItem = site
                Exit For
            End If
        Next
        ShowSelectedSite()
    End Sub

    Private Sub cbSites_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSites.SelectedIndexChanged
        ShowSelectedSite()
    End Sub

    Private Sub ShowSelectedSite()
        Dim site As ActinicSite = TryCast(cbSites.SelectedItem, ActinicSite)
        OK_Button.Enabled = site IsNot Nothing
        If site IsNot Nothing Then
            lblFolder.Text = site.SiteFolder
        ElseIf cbVersions.Items.Count > 0 Then
            lblFolder.Text = "This version has no sites."
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim site As ActinicSite = TryCast(cbSites.SelectedItem, ActinicSite)
        If site Is Nothing Then Exit Sub
        My.Settings.DatabaseFile = site.SiteFolder
        My.Settings.ActinicVersion = CStr(cbVersions.SelectedItem)
        ' Saving makes the next opening of the dialog choose this version and site again.
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
