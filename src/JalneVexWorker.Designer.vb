<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JalneVexWorker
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
        Me.lblSectionID = New System.Windows.Forms.Label()
        Me.tbSectionID = New System.Windows.Forms.TextBox()
        Me.gbSectionType = New System.Windows.Forms.GroupBox()
        Me.rbSectionInkCartridge = New System.Windows.Forms.RadioButton()
        Me.rbSectionToner = New System.Windows.Forms.RadioButton()
        Me.pnlTopControls.SuspendLayout()
        Me.gbSectionType.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblResults
        '
        Me.lblResults.Location = New System.Drawing.Point(12, 210)
        '
        'lblSectionID
        '
        Me.lblSectionID.AutoSize = True
        Me.lblSectionID.Location = New System.Drawing.Point(12, 95)
        Me.lblSectionID.Name = "lblSectionID"
        Me.lblSectionID.Size = New System.Drawing.Size(84, 13)
        Me.lblSectionID.TabIndex = 20
        Me.lblSectionID.Text = "Root section ID:"
        '
        'tbSectionID
        '
        Me.tbSectionID.Location = New System.Drawing.Point(110, 92)
        Me.tbSectionID.Name = "tbSectionID"
        Me.tbSectionID.Size = New System.Drawing.Size(100, 20)
        Me.tbSectionID.TabIndex = 21
        '
        'gbSectionType
        '
        Me.gbSectionType.Controls.Add(Me.rbSectionInkCartridge)
        Me.gbSectionType.Controls.Add(Me.rbSectionToner)
        Me.gbSectionType.Location = New System.Drawing.Point(12, 124)
        Me.gbSectionType.Name = "gbSectionType"
        Me.gbSectionType.Size = New System.Drawing.Size(477, 74)
        Me.gbSectionType.TabIndex = 22
        Me.gbSectionType.TabStop = False
        Me.gbSectionType.Text = "The sections hold"
        '
        'rbSectionInkCartridge
        '
        Me.rbSectionInkCartridge.AutoSize = True
        Me.rbSectionInkCartridge.Checked = True
        Me.rbSectionInkCartridge.Location = New System.Drawing.Point(15, 21)
        Me.rbSectionInkCartridge.Name = "rbSectionInkCartridge"
        Me.rbSectionInkCartridge.Size = New System.Drawing.Size(94, 17)
        Me.rbSectionInkCartridge.TabIndex = 0
        Me.rbSectionInkCartridge.TabStop = True
        Me.rbSectionInkCartridge.Text = "Ink cartridges"
        Me.rbSectionInkCartridge.UseVisualStyleBackColor = True
        '
        'rbSectionToner
        '
        Me.rbSectionToner.AutoSize = True
        Me.rbSectionToner.Location = New System.Drawing.Point(15, 45)
        Me.rbSectionToner.Name = "rbSectionToner"
        Me.rbSectionToner.Size = New System.Drawing.Size(58, 17)
        Me.rbSectionToner.TabIndex = 1
        Me.rbSectionToner.Text = "Toners"
        Me.rbSectionToner.UseVisualStyleBackColor = True
        '
        'JalneVexWorker
        '
        Me.ClientSize = New System.Drawing.Size(514, 260)
        Me.Controls.Add(Me.gbSectionType)
        Me.Controls.Add(Me.tbSectionID)
        Me.Controls.Add(Me.lblSectionID)
        Me.Name = "JalneVexWorker"
        Me.Text = "SellerDeck Cartridge Description Worker"
        Me.Controls.SetChildIndex(Me.lblSectionID, 0)
        Me.Controls.SetChildIndex(Me.tbSectionID, 0)
        Me.Controls.SetChildIndex(Me.gbSectionType, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.gbSectionType.ResumeLayout(False)
        Me.gbSectionType.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSectionID As System.Windows.Forms.Label
    Friend WithEvents tbSectionID As System.Windows.Forms.TextBox
    Friend WithEvents gbSectionType As System.Windows.Forms.GroupBox
    Friend WithEvents rbSectionInkCartridge As System.Windows.Forms.RadioButton
    Friend WithEvents rbSectionToner As System.Windows.Forms.RadioButton
End Class
