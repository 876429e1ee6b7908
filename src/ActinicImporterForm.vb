' Lets the user pick a CSV file and an Actinic site folder, keeps both in application settings,
' and starts an import. Choosing a site folder checks that it contains ActinicCatalog.mdb, saves
' the folder and builds a DatabaseManager for it. Run is enabled once the connection check passes.
' Run rebuilds the manager from the saved folder and passes this form to the progress form's
' StartImportProgress. Saved settings refill the text boxes when the form loads.
Imports peldeTro.garvidex.Actinic.DAL
Imports peldeTro.garvidex.Actinic.BLL
Imports peldeTro.garvidex.Actinic.BOL

Public Class ActinicImporterForm
    Dim ActinicDatabase As String = ""
    Dim ActinicSiteFolder As String = ""
    Dim ActinicSite As String = ""

    Private m_CountTo As Integer = 0
    Public Property myDatabaseManager() As DatabaseManager

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click

        ' The manager must be assigned before StartImportProgress receives this form.
        ActinicImporterModalPopupProgressForm.Show()
        ' Built from the saved folder setting, not the ActinicDatabase field.
        myDatabaseManager = New DatabaseManager(My.Settings.DatabaseFile & "\" & "ActinicCatalog.mdb")
        ActinicImporterModalPopupProgressForm.StartImportProgress(Me)

    End Sub

    Private Sub btnSelectFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFile.Click
        ' Only a Nothing setting counts as unset; an empty string takes the Else branch.
        If IsNothing(My.Settings.csvFile) Then
            OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            My.Settings.csvFile = OpenFileDialog1.FileName
        Else
            OpenFileDialog1.InitialDirectory = My.Settings.csvFile
        End If

        My.Settings.Save()

        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' This tests the dialog's CheckFileExists option, not the chosen file.
        If OpenFileDialog1.CheckFileExists Then
            tbCSVfile.Text = OpenFileDialog1.FileName
            My.Settings.csvFile = tbCSVfile.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub btnSelectSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectSite.Click

        Dim strStartPath As String ' Variable to hold the starting directory

        Try ' Try to get the My Documents folder
            strStartPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        Catch myx As Exception ' Did not work, use the desktop folder
            strStartPath = My.Computer.FileSystem.SpecialDirectories.Desktop

        End Try

        With FolderBrowserDialog1 ' Set up the FolderBrowserDialog
            .Description = "Choose your Actinic Site Folder (e.g. Site1)" ' Give the user some guidance
            .ShowNewFolderButton = False ' Don't show the "make folder" button
            ' A previously saved folder enables Run and refills the text box before the user
            ' confirms anything.
            If My.Settings.DatabaseFile <> "" Then
                .SelectedPath = My.Settings.DatabaseFile ' Set the starting path
                btnRun.Enabled = True
                tbActinic.Text = My.Settings.DatabaseFile.ToString
            Else
                .SelectedPath = strStartPath
            End If

            ' The dialog result is not checked, so after Cancel the starting path is validated as
            ' if chosen.
            .ShowDialog() ' Open the dialog to let the user select a directory
        End With

        ActinicSiteFolder = FolderBrowserDialog1.SelectedPath.ToString
        ActinicDatabase = ActinicSiteFolder & "\ActinicCatalog.mdb"

        ' If the database is missing, the settings and the existing manager are left unchanged.
        If System.IO.File.Exists(ActinicDatabase) = False Then
            MsgBox("There is no Actinic site at this location", MsgBoxStyle.Exclamation, "Error!")
            Exit Sub
        Else
            tbActinic.Text = ActinicSiteFolder
            My.Settings.DatabaseFile = ActinicSiteFolder
            My.Settings.Save()

        End If
        myDatabaseManager = New DatabaseManager(ActinicDatabase)

        ' Run may already be enabled from the saved-folder branch above, whatever this check
        ' returns.
        If myDatabaseManager.CheckDatabaseConnection() Then
            btnRun.Enabled = True

        End If


    End Sub

    Private Sub ActinicImporter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If My.Settings.csvFile <> "" Then
            tbCSVfile.Text = My.Settings.csvFile
        End If
        If My.Settings.DatabaseFile <> "" Then
            tbActinic.Text = My.Settings.DatabaseFile
        End If

    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Saves a product with reference TEST and price 99999 through the current manager's connection
    ''' string and shows the result; it needs myDatabaseManager to be set first.
    ''' </summary>
    Private Sub RunTest()

        Dim myprod As New Product


        myprod.ProductReference = "TEST"
        myprod.Price = 99999


        MsgBox(garvidex.Actinic.BLL.ProductManager.Save(Me.myDatabaseManager.ConnString, myprod))

    End Sub
End Class
