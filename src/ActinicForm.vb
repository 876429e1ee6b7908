' A Windows Forms window that connects to a catalog database inside a chosen folder and runs a job
' against it on a background worker. At load, or after the site selector dialog returns OK, a
' DatabaseManager is built for the folder path plus "\ActinicCatalog.mdb", and the
' DatabaseSelected event enables Process. Process prepares the controls and starts
' BackgroundWorker1, whose overridable DoWork has an empty try block here. Progress reports drive
' the status bar, and completion restores the controls. Labels written from the worker thread go
' through SetLabelText_ThreadSafe, which marshals the write onto the UI thread.
Imports peldeTro.garvidex.Actinic.DAL
Imports System
Imports System.IO
Imports System.Data.OleDb

Public Class ActinicForm

    Private ActinicDatabase As String = ""   'primary databse
    Private ActinicSiteFolder As String = "" 'sellerdeck folder
    Private ActinicSite As String = "" 'sellerdeck site
    Public m_CountTo As Integer = 0

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region " Events / Delegates "
    Public Event DatabaseSelected As DatabaseSelectedEventHandler
    ''' <summary>
    ''' Raised only through RaiseDataBaseSelectedEvent and handled by ActinicForm_DatabaseSelected,
    ''' which enables Process.
    ''' </summary>
    Public Delegate Sub DatabaseSelectedEventHandler()

    Public Delegate Sub SetLabelText_Delegate(ByVal Label As System.Windows.Forms.Label, ByVal text As String)
    ''' <summary>
    ''' Replaced each time a database is chosen, and left Nothing if the saved path is "C:\" and no
    ''' site has been selected yet.
    ''' </summary>
    Public Property myDatabaseManager As DatabaseManager

#End Region


#Region " Private Event Handlers "

    ''' <summary>
    ''' End stops the process at once without running form closing events, so settings are saved
    ''' first.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        My.Settings.Save()
        End
    End Sub

    Private Sub ResetUtilitySettings()
        ' Runs before any connection attempt, so Process stays unusable until a database is found.
        Me.lblResults.Text = ""
        Me.btnProcess.Enabled = False
    End Sub

    Private Sub ActinicForm_DatabaseSelected() Handles Me.DatabaseSelected
        btnProcess.Enabled = True
    End Sub

#End Region

#Region " Misc Functions "
    Private Sub ActinicForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only a saved path other than "C:\" is tried at startup; Process stays disabled until it
        ' connects.
        ResetUtilitySettings()
        If My.Settings.DatabaseFile <> "C:\" Then
            ' The file name is appended to the saved folder, so "D:\Site" becomes
            ' "D:\Site\ActinicCatalog.mdb".
            myDatabaseManager = New DatabaseManager(My.Settings.DatabaseFile & "\ActinicCatalog.mdb")
            If myDatabaseManager.CheckDatabaseConnection() = True Then
                btnProcess.Enabled = True
                'prefill text field with link from app.config file
                RaiseDataBaseSelectedEvent()
                lblDatabasePath.Text = My.Settings.DatabaseFile.ToString()
            Else
                ' On failure the unconnected manager is still kept in myDatabaseManager.
                Me.lblResults.Text = "There is a problem connecting to the  database - please try again"
            End If
        End If
    End Sub
#End Region

#Region " Utility Functional Code "

    Protected Overridable Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        SetLabelsBeforeProcess()
        ' RunWorkerAsync throws if the worker is already busy, which SetLabelsBeforeProcess
        ' prevents by disabling Process first.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Protected Sub SetLabelsBeforeProcess()
        btnProcess.Text = "Processing....."
        lblResults.Text = ""
        tsprogbar.Value = 0
        tsprogbar.Visible = True
        btnProcess.Enabled = False
        btnCancel.Enabled = True
    End Sub

    Protected Sub SetLabelsAfterProcess()
        btnProcess.Enabled = True
        btnCancel.Enabled = False
        tsprogbar.Visible = False
        tsprogbar.Value = 0
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so the error label is updated through the thread-safe setter
    ''' rather than directly.
    ''' </summary>
    Overridable Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            SetLabelText_ThreadSafe(Me.lblResults, "Error!: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Off the UI thread it calls itself again through the synchronous Me.Invoke, and that second
    ''' call takes the Else branch on the UI thread.
    ''' </summary>
    Overridable Sub SetLabelText_ThreadSafe(ByVal Label As System.Windows.Forms.Label, ByVal text As String)
        'Update the Text Control in a ThreadSafe manner
        If Label.InvokeRequired Then
            Dim d As New SetLabelText_Delegate(AddressOf SetLabelText_ThreadSafe)
            Me.Invoke(d, New Object() {Label, text})
        Else
            Label.Text = text
        End If
    End Sub

    Private Sub My_BgWorker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Assigning Value throws if the reported percentage falls outside the bar's Minimum to
        ' Maximum range.
        Me.tsprogbar.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Whether the run was cancelled or not, the button returns to "Process" and
    ''' SetLabelsAfterProcess re-enables it.
    ''' </summary>
    Overridable Sub My_BgWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        'Set Button Text
        If e.Cancelled = True Then
            Me.btnProcess.Text = "Process"
        Else
            Me.btnProcess.Text = "Process"
        End If
        SetLabelsAfterProcess()
    End Sub

#End Region

#Region "Actinic Database and Site Selection "


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'Reset Screen
        If BackgroundWorker1.IsBusy AndAlso BackgroundWorker1.WorkerSupportsCancellation Then
            'Cancel Thread
            BackgroundWorker1.CancelAsync()
        End If
        ' The screen resets when the worker completes, so Process can't start it again while busy.

    End Sub


    Protected Overridable Sub SelectActinicDatabasesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectActinicDatabasesToolStripMenuItem.Click

        ' The folder is read from My.Settings.DatabaseFile after OK, so the selector dialog is
        ' relied on to store it there; unlike at load, no connection check is made.
        If My.Forms.SellerDeckSiteSelector.ShowDialog = Windows.Forms.DialogResult.OK Then

            myDatabaseManager = New DatabaseManager(My.Settings.DatabaseFile.ToString & "\ActinicCatalog.mdb")

            lblDatabasePath.Text = My.Settings.DatabaseFile.ToString()
            RaiseDataBaseSelectedEvent()
        End If
    End Sub

    Protected Sub RaiseDataBaseSelectedEvent()
        RaiseEvent DatabaseSelected()
    End Sub


#End Region

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Aboutteclan.Show()
    End Sub

    ''' <summary>
    ''' Does nothing unless a derived form overrides it.
    ''' </summary>
    Public Overridable Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click

    End Sub


    Public Overridable Sub FAQToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FAQToolStripMenuItem1.Click

    End Sub

End Class
