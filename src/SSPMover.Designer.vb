<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SSPMover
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
        Me.lblMyresults = New System.Windows.Forms.Label()
        Me.pnlTopControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(427, 88)
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(346, 88)
        '
        'pnlTopControls
        '
        Me.pnlTopControls.Size = New System.Drawing.Size(514, 124)
        '
        'lblMyresults
        '
        Me.lblMyresults.AutoSize = True
        Me.lblMyresults.Location = New System.Drawing.Point(25, 218)
        Me.lblMyresults.Name = "lblMyresults"
        Me.lblMyresults.Size = New System.Drawing.Size(0, 13)
        Me.lblMyresults.TabIndex = 20
        '
        'SSPMover
        '
        Me.ClientSize = New System.Drawing.Size(514, 387)
        Me.Controls.Add(Me.lblMyresults)
        Me.Name = "SSPMover"
        Me.Text = "SellerDeck Single Product Page form"
        Me.Controls.SetChildIndex(Me.lblResults, 0)
        Me.Controls.SetChildIndex(Me.lblMyresults, 0)
        Me.Controls.SetChildIndex(Me.pnlTopControls, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMyresults As System.Windows.Forms.Label
End Class
