<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActinicForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActinicForm))
        Me.msMainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectActinicDatabasesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FAQToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ssMainForm = New System.Windows.Forms.StatusStrip()
        Me.tsprogbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnProcess = New System.Windows.Forms.Button()
        Me.lblResults = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblDatabasePath = New System.Windows.Forms.Label()
        Me.lblDatabase = New System.Windows.Forms.Label()
        Me.pnlTopControls = New System.Windows.Forms.Panel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.msMainMenu.SuspendLayout()
        Me.ssMainForm.SuspendLayout()
        Me.pnlTopControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'msMainMenu
        '
        Me.msMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.msMainMenu.Location = New System.Drawing.Point(0, 0)
        Me.msMainMenu.Name = "msMainMenu"
        Me.msMainMenu.Size = New System.Drawing.Size(514, 24)
        Me.msMainMenu.TabIndex = 1
        Me.msMainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectActinicDatabasesToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SelectActinicDatabasesToolStripMenuItem
        '
        Me.SelectActinicDatabasesToolStripMenuItem.Name = "SelectActinicDatabasesToolStripMenuItem"
        Me.SelectActinicDatabasesToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.SelectActinicDatabasesToolStripMenuItem.Text = "Choose Site"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(133, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.FAQToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'FAQToolStripMenuItem1
        '
        Me.FAQToolStripMenuItem1.Name = "FAQToolStripMenuItem1"
        Me.FAQToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.FAQToolStripMenuItem1.Text = "Help &Guide"
        '
        'ssMainForm
        '
        Me.ssMainForm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsprogbar})
        Me.ssMainForm.Location = New System.Drawing.Point(0, 365)
        Me.ssMainForm.Name = "ssMainForm"
        Me.ssMainForm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ssMainForm.Size = New System.Drawing.Size(514, 22)
        Me.ssMainForm.SizingGrip = False
        Me.ssMainForm.TabIndex = 2
        Me.ssMainForm.Text = "StatusStrip1"
        '
        'tsprogbar
        '
        Me.tsprogbar.Name = "tsprogbar"
        Me.tsprogbar.Size = New System.Drawing.Size(200, 16)
        Me.tsprogbar.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(414, 25)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(333, 25)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(75, 23)
        Me.btnProcess.TabIndex = 12
        Me.btnProcess.Text = "Process"
        Me.btnProcess.UseVisualStyleBackColor = True
        '
        'lblResults
        '
        Me.lblResults.AutoSize = True
        Me.lblResults.ForeColor = System.Drawing.Color.Red
        Me.lblResults.Location = New System.Drawing.Point(104, 228)
        Me.lblResults.Name = "lblResults"
        Me.lblResults.Size = New System.Drawing.Size(0, 13)
        Me.lblResults.TabIndex = 14
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'lblDatabasePath
        '
        Me.lblDatabasePath.AutoSize = True
        Me.lblDatabasePath.Location = New System.Drawing.Point(12, 31)
        Me.lblDatabasePath.Name = "lblDatabasePath"
        Me.lblDatabasePath.Size = New System.Drawing.Size(230, 13)
        Me.lblDatabasePath.TabIndex = 18
        Me.lblDatabasePath.Text = "[no database selected] - choose from &File menu"
        '
        'lblDatabase
        '
        Me.lblDatabase.AutoSize = True
        Me.lblDatabase.Location = New System.Drawing.Point(12, 9)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.Size = New System.Drawing.Size(112, 13)
        Me.lblDatabase.TabIndex = 17
        Me.lblDatabase.Text = "Sellerdeck Database: "
        '
        'pnlTopControls
        '
        Me.pnlTopControls.Controls.Add(Me.lblDatabase)
        Me.pnlTopControls.Controls.Add(Me.lblDatabasePath)
        Me.pnlTopControls.Controls.Add(Me.btnCancel)
        Me.pnlTopControls.Controls.Add(Me.btnProcess)
        Me.pnlTopControls.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopControls.Location = New System.Drawing.Point(0, 24)
        Me.pnlTopControls.Name = "pnlTopControls"
        Me.pnlTopControls.Size = New System.Drawing.Size(514, 56)
        Me.pnlTopControls.TabIndex = 19
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Actinic Database|*.mdb"
        '
        'ActinicForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(514, 387)
        Me.Controls.Add(Me.pnlTopControls)
        Me.Controls.Add(Me.lblResults)
        Me.Controls.Add(Me.ssMainForm)
        Me.Controls.Add(Me.msMainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ActinicForm"
        Me.Text = "Actinic Form"
        Me.msMainMenu.ResumeLayout(False)
        Me.msMainMenu.PerformLayout()
        Me.ssMainForm.ResumeLayout(False)
        Me.ssMainForm.PerformLayout()
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsprogbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Private WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents msMainMenu As System.Windows.Forms.MenuStrip
    Protected Friend WithEvents ssMainForm As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents btnCancel As System.Windows.Forms.Button
    Protected Friend WithEvents btnProcess As System.Windows.Forms.Button
    Protected Friend WithEvents pnlTopControls As System.Windows.Forms.Panel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Public WithEvents lblDatabasePath As System.Windows.Forms.Label
    Public WithEvents lblDatabase As System.Windows.Forms.Label
    Public WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents SelectActinicDatabasesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FAQToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents lblResults As System.Windows.Forms.Label

End Class
