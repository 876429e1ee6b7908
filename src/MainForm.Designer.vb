<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits peldeTro.ActinicForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDatabase2 = New System.Windows.Forms.Label()
        Me.lblDatabasePath2 = New System.Windows.Forms.Label()
        Me.btnSelectDatabase2 = New System.Windows.Forms.Button()
        Me.lblMatchCount = New System.Windows.Forms.Label()
        Me.lbReferences = New System.Windows.Forms.ListBox()
        Me.pnlTopControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTopControls
        '
        Me.pnlTopControls.Controls.Add(Me.lblDatabase2)
        Me.pnlTopControls.Controls.Add(Me.lblDatabasePath2)
        Me.pnlTopControls.Controls.Add(Me.btnSelectDatabase2)
        Me.pnlTopControls.Size = New System.Drawing.Size(514, 100)
        '
        'lblResults
        '
        Me.lblResults.Location = New System.Drawing.Point(12, 390)
        '
        'lblDatabase2
        '
        Me.lblDatabase2.AutoSize = True
        Me.lblDatabase2.Location = New System.Drawing.Point(12, 53)
        Me.lblDatabase2.Name = "lblDatabase2"
        Me.lblDatabase2.Size = New System.Drawing.Size(92, 13)
        Me.lblDatabase2.TabIndex = 20
        Me.lblDatabase2.Text = "Second database:"
        '
        'lblDatabasePath2
        '
        Me.lblDatabasePath2.AutoSize = True
        Me.lblDatabasePath2.Location = New System.Drawing.Point(12, 75)
        Me.lblDatabasePath2.Name = "lblDatabasePath2"
        Me.lblDatabasePath2.Size = New System.Drawing.Size(131, 13)
        Me.lblDatabasePath2.TabIndex = 21
        Me.lblDatabasePath2.Text = "[no second database selected]"
        '
        'btnSelectDatabase2
        '
        Me.btnSelectDatabase2.Location = New System.Drawing.Point(333, 60)
        Me.btnSelectDatabase2.Name = "btnSelectDatabase2"
        Me.btnSelectDatabase2.Size = New System.Drawing.Size(156, 23)
        Me.btnSelectDatabase2.TabIndex = 22
        Me.btnSelectDatabase2.Text = "Second database..."
        Me.btnSelectDatabase2.UseVisualStyleBackColor = True
        '
        'lblMatchCount
        '
        Me.lblMatchCount.AutoSize = True
        Me.lblMatchCount.Location = New System.Drawing.Point(12, 132)
        Me.lblMatchCount.Name = "lblMatchCount"
        Me.lblMatchCount.Size = New System.Drawing.Size(0, 13)
        Me.lblMatchCount.TabIndex = 23
        '
        'lbReferences
        '
        Me.lbReferences.FormattingEnabled = True
        Me.lbReferences.IntegralHeight = False
        Me.lbReferences.Location = New System.Drawing.Point(12, 152)
        Me.lbReferences.Name = "lbReferences"
        Me.lbReferences.Size = New System.Drawing.Size(477, 230)
        Me.lbReferences.TabIndex = 24
        '
        'MainForm
        '
        Me.ClientSize = New System.Drawing.Size(514, 440)
        Me.Controls.Add(Me.lbReferences)
        Me.Controls.Add(Me.lblMatchCount)
        Me.Name = "MainForm"
        Me.Text = "SellerDeck Duplicate Reference Report"
        Me.Controls.SetChildIndex(Me.lblMatchCount, 0)
        Me.Controls.SetChildIndex(Me.lbReferences, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDatabase2 As System.Windows.Forms.Label
    Friend WithEvents lblDatabasePath2 As System.Windows.Forms.Label
    Friend WithEvents btnSelectDatabase2 As System.Windows.Forms.Button
    Friend WithEvents lblMatchCount As System.Windows.Forms.Label
    Friend WithEvents lbReferences As System.Windows.Forms.ListBox
End Class
