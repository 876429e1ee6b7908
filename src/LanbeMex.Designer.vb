<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LanbeMex
    Inherits peldeTro.ActinicForm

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
        'pnlTopControls
        '
        Me.pnlTopControls.Size = New System.Drawing.Size(540, 56)
        '
        'LanbeMex
        '
        Me.ClientSize = New System.Drawing.Size(540, 471)
        Me.Name = "LanbeMex"
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
