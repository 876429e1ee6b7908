Imports peldeTro.garvidex.Actinic.DAL

''' <summary>
''' Main form: shows the connection state and appends timestamped lines to the status log while
''' Timer1 runs.
''' </summary>
Public Class SellerDeckWorldShipAddon

    ' Declare an event
    Public Event DatabaseSelected()
    Public Property myDatabaseManager As DatabaseManager

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Close the window
        Me.Close()
        End
    End Sub


    ''' <summary>
    ''' Runs on every DatabaseSelected raise; starts the timer and leaves only Stop enabled.
    ''' </summary>
    Private Sub SellerDeckWorldShipAddon_DatabaseSelected() Handles Me.DatabaseSelected
        ' Database selected -- enable timer
        Timer1.Enabled = True
        SetButtons(False)
        ' allow disconnecting the database
        DisconnectToolStripMenuItem.Enabled = True

    End Sub

    ''' <summary>
    ''' "C:\" and an empty setting both mean no saved database; the manager stays Nothing and
    ''' CheckDatabase shows Not Connected.
    ''' </summary>
    Private Sub SellerDeckWorldShipAddon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load the setting for database selection
        If My.Settings.DatabaseFile <> "C:\" And My.Settings.DatabaseFile <> "" Then
            ' create the object based on the saved site folder, like Choose Database does
            myDatabaseManager = New DatabaseManager(CStr(My.Settings.DatabaseFile) & "\ActinicCatalog.mdb")
        End If
        CheckDatabase()

    End Sub

    Protected Sub CheckDatabase()
        ' check the database connection
        If myDatabaseManager IsNot Nothing AndAlso myDatabaseManager.CheckDatabaseConnection() Then
            pbxConnected.Visible = True
            pbxDisconnect.Visible = False
            ' Raising the event here starts the timer before the label and log are updated.
            Me.RaiseDataBaseSelectedEvent()
            ' OK - database found
            lblConnectionStatus.Text = "Connected to : " & myDatabaseManager.SiteName
            Log(Date.Now.ToString & " : Connected - started")
        Else
            pbxConnected.Visible = False
            pbxDisconnect.Visible = True
            lblConnectionStatus.Text = "Not Connected"
        End If
    End Sub

    Protected Sub stopLogging()
        ' another method for start/stop logging

        ' timer stop
        Timer1.Enabled = False
        SetButtons(True)
        Log(Date.Now.ToString & " : Stopped")
    End Sub

    Protected Sub startLogging()
        ' another method for start/stop logging

        ' timer start
        Timer1.Enabled = True
        SetButtons(False)
        Log(Date.Now.ToString & " : Started")
    End Sub

    ''' <summary>
    ''' Start and Stop always take opposite states: True enables Start only, False enables Stop
    ''' only.
    ''' </summary>
    Protected Sub SetButtons(ByVal BlButtonStat As Boolean)
        btnStart.Enabled = BlButtonStat
        btnStop.Enabled = Not BlButtonStat
    End Sub

    Protected Sub RaiseDataBaseSelectedEvent()
        RaiseEvent DatabaseSelected()
    End Sub


    Private Sub ChooseDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChooseDatabaseToolStripMenuItem.Click
        ' Open the setup form/tools
        If SellerDeckSiteSelector.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Here the setting holds a folder, and the catalogue file name is appended to it.
            myDatabaseManager = New DatabaseManager(My.Settings.DatabaseFile.ToString & "\ActinicCatalog.mdb")
            ' Does the database exist? CheckDatabase raises DatabaseSelected only when it connects.
            CheckDatabase()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Interval is 3000 ms, so about 20 lines are added per minute.
        Me.TextBox1.Text = Me.TextBox1.Text + vbNewLine + Date.Now.ToString + " : status update"
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' start the logging if the database is selected
        If myDatabaseManager.CheckDatabaseConnection() Then
            startLogging()
        Else
            MsgBox("No Database connection. Please connect to database and try again")
        End If

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        stopLogging()
    End Sub

    ''' <summary>
    ''' Each entry is preceded by a line break, so the log starts with an empty line.
    ''' </summary>
    Protected Sub Log(ByVal str As String)
        Me.TextBox1.Text += vbNewLine + str
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
    ' set the updation time

        MsgBox("This will show screen to set the settings - timer info, etc", vbOKOnly, "Settings")


    End Sub

    Private Sub DisconnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisconnectToolStripMenuItem.Click
        ' disconnect the database

        If DisconnectToolStripMenuItem.Enabled = True Then
            ' disconnect db
            myDatabaseManager.Disconnect()
            ' refesh db status
            CheckDatabase()
            DisconnectToolStripMenuItem.Enabled = False
            ' Start is left enabled, so btnStart_Click checks the connection again before
            ' restarting.
            stopLogging()
        End If

    End Sub
End Class
