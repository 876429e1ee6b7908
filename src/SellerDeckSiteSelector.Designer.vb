<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellerDeckSiteSelector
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
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.cbVersions = New System.Windows.Forms.ComboBox()
        Me.lblSite = New System.Windows.Forms.Label()
        Me.cbSites = New System.Windows.Forms.ComboBox()
        Me.lblFolder = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(12, 15)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(102, 13)
        Me.lblVersion.TabIndex = 0
        Me.lblVersion.Text = "SellerDeck version:"
        '
        'cbVersions
        '
        Me.cbVersions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVersions.FormattingEnabled = True
        Me.cbVersions.Location = New System.Drawing.Point(125, 12)
        Me.cbVersions.Name = "cbVersions"
        Me.cbVersions.Size = New System.Drawing.Size(247, 21)
        Me.cbVersions.TabIndex = 1
        '
        'lblSite
        '
        Me.lblSite.AutoSize = True
        Me.lblSite.Location = New System.Drawing.Point(12, 46)
        Me.lblSite.Name = "lblSite"
        Me.lblSite.Size = New System.Drawing.Size(28, 13)
        Me.lblSite.TabIndex = 2
        Me.lblSite.Text = "Site:"
        '
        'cbSites
        '
        Me.cbSites.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSites.FormattingEnabled = True
        Me.cbSites.Location = New System.Drawing.Point(125, 43)
        Me.cbSites.Name = "cbSites"
        Me.cbSites.Size = New System.Drawing.Size(247, 21)
        Me.cbSites.TabIndex = 3
        '
        'lblFolder
        '
        Me.lblFolder.AutoEllipsis = True
        Me.lblFolder.Location = New System.Drawing.Point(12, 74)
        Me.lblFolder.Name = "lblFolder"
        Me.lblFolder.Size = New System.Drawing.Size(360, 30)
        Me.lblFolder.TabIndex = 4
        '
        'OK_Button
        '
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(216, 110)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(297, 110)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'SellerDeckSiteSelector
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(384, 145)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.lblFolder)
        Me.Controls.Add(Me.cbSites)
        Me.Controls.Add(Me.lblSite)
        Me.Controls.Add(Me.cbVersions)
        Me.Controls.Add(Me.lblVersion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SellerDeckSiteSelector"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose SellerDeck Site"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents cbVersions As System.Windows.Forms.ComboBox
    Friend WithEvents lblSite As System.Windows.Forms.Label
    Friend WithEvents cbSites As System.Windows.Forms.ComboBox
    Friend WithEvents lblFolder As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
