<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestForm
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
        Me.cbversions = New System.Windows.Forms.ComboBox()
        Me.cbSites = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'cbversions
        '
        Me.cbversions.FormattingEnabled = True
        Me.cbversions.Location = New System.Drawing.Point(179, 163)
        Me.cbversions.Name = "cbversions"
        Me.cbversions.Size = New System.Drawing.Size(121, 21)
        Me.cbversions.TabIndex = 19
        '
        'cbSites
        '
        Me.cbSites.FormattingEnabled = True
        Me.cbSites.Location = New System.Drawing.Point(179, 201)
        Me.cbSites.Name = "cbSites"
        Me.cbSites.Size = New System.Drawing.Size(121, 21)
        Me.cbSites.TabIndex = 20
        '
        'TestForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(514, 387)
        Me.Controls.Add(Me.cbSites)
        Me.Controls.Add(Me.cbversions)
        Me.Name = "TestForm"
        Me.Controls.SetChildIndex(Me.cbversions, 0)
        Me.Controls.SetChildIndex(Me.cbSites, 0)
        Me.pnlTopControls.Controls.SetChildIndex(Me.btnProcess, 0)
        Me.pnlTopControls.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbversions As System.Windows.Forms.ComboBox
    Friend WithEvents cbSites As System.Windows.Forms.ComboBox
End Class
