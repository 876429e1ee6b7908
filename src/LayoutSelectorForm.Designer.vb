<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LayoutSelectorForm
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
        Me.gbLayouts = New System.Windows.Forms.GroupBox()
        Me.cbProductLayouts = New System.Windows.Forms.CheckBox()
        Me.cbSectionLayouts = New System.Windows.Forms.CheckBox()
        Me.cbResetDuplicates = New System.Windows.Forms.CheckBox()
        Me.pnlTopControls.SuspendLayout()
        Me.gbLayouts.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblResults
        '
        Me.lblResults.Location = New System.Drawing.Point(12, 210)
        '
        'gbLayouts
        '
        Me.gbLayouts.Controls.Add(Me.cbProductLayouts)
        Me.gbLayouts.Controls.Add(Me.cbSectionLayouts)
        Me.gbLayouts.Controls.Add(Me.cbResetDuplicates)
        Me.gbLayouts.Location = New System.Drawing.Point(12, 92)
        Me.gbLayouts.Name = "gbLayouts"
        Me.gbLayouts.Size = New System.Drawing.Size(477, 102)
        Me.gbLayouts.TabIndex = 20
        Me.gbLayouts.TabStop = False
        Me.gbLayouts.Text = "Reset"
        '
        'cbProductLayouts
        '
        Me.cbProductLayouts.AutoSize = True
        Me.cbProductLayouts.Location = New System.Drawing.Point(15, 22)
        Me.cbProductLayouts.Name = "cbProductLayouts"
        Me.cbProductLayouts.Size = New System.Drawing.Size(225, 17)
        Me.cbProductLayouts.TabIndex = 0
        Me.cbProductLayouts.Text = "Product layouts (back to the parent's layout)"
        Me.cbProductLayouts.UseVisualStyleBackColor = True
        '
        'cbSectionLayouts
        '
        Me.cbSectionLayouts.AutoSize = True
        Me.cbSectionLayouts.Location = New System.Drawing.Point(15, 47)
        Me.cbSectionLayouts.Name = "cbSectionLayouts"
        Me.cbSectionLayouts.Size = New System.Drawing.Size(225, 17)
        Me.cbSectionLayouts.TabIndex = 1
        Me.cbSectionLayouts.Text = "Section layouts (back to the parent's layout)"
        Me.cbSectionLayouts.UseVisualStyleBackColor = True
        '
        'cbResetDuplicates
        '
        Me.cbResetDuplicates.AutoSize = True
        Me.cbResetDuplicates.Location = New System.Drawing.Point(15, 72)
        Me.cbResetDuplicates.Name = "cbResetDuplicates"
        Me.cbResetDuplicates.Size = New System.Drawing.Size(300, 17)
        Me.cbResetDuplicates.TabIndex = 2
        Me.cbResetDuplicates.Text = "Duplicate products (copy the original's product description)"
        Me.cbResetDuplicates.UseVisualStyleBackColor = True
        '
        'LayoutSelectorForm
        '
        Me.ClientSize = New System.Drawing.Size(514, 260)
        Me.Controls.Add(Me.gbLayouts)
        Me.Name = "LayoutSelectorForm"
        Me.Text = "SellerDeck Layout Reset"
        Me.Controls.SetChildIndex(Me.gbLayouts, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.gbLayouts.ResumeLayout(False)
        Me.gbLayouts.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbLayouts As System.Windows.Forms.GroupBox
    Friend WithEvents cbProductLayouts As System.Windows.Forms.CheckBox
    Friend WithEvents cbSectionLayouts As System.Windows.Forms.CheckBox
    Friend WithEvents cbResetDuplicates As System.Windows.Forms.CheckBox
End Class
