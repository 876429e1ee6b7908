<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellerDeckTraddeOrderingTool
    Inherits ActinicForm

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
        Me.pnlTopControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(404, 120)
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(323, 120)
        '
        'pnlTopControls
        '
        Me.pnlTopControls.Size = New System.Drawing.Size(514, 164)
        '
        'SellerDeckTraddeOrderingTool
        '
        Me.ClientSize = New System.Drawing.Size(514, 387)
        Me.Name = "SellerDeckTraddeOrderingTool"
        Me.Text = "Northwind Heating SellerDeck Reordering Tool"
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
