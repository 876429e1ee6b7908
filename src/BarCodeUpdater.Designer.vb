<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarCodeUpdater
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
        Me.lblVariable = New System.Windows.Forms.Label()
        Me.cbVariable = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.colProductReference = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlTopControls.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblResults
        '
        Me.lblResults.Location = New System.Drawing.Point(12, 350)
        '
        'lblVariable
        '
        Me.lblVariable.AutoSize = True
        Me.lblVariable.Location = New System.Drawing.Point(12, 95)
        Me.lblVariable.Name = "lblVariable"
        Me.lblVariable.Size = New System.Drawing.Size(73, 13)
        Me.lblVariable.TabIndex = 20
        Me.lblVariable.Text = "EAN variable:"
        '
        'cbVariable
        '
        Me.cbVariable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVariable.FormattingEnabled = True
        Me.cbVariable.Location = New System.Drawing.Point(110, 92)
        Me.cbVariable.Name = "cbVariable"
        Me.cbVariable.Size = New System.Drawing.Size(250, 21)
        Me.cbVariable.TabIndex = 21
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colProductReference, Me.colEAN})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 124)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(490, 218)
        Me.DataGridView1.TabIndex = 22
        '
        'colProductReference
        '
        Me.colProductReference.HeaderText = "Prod Ref"
        Me.colProductReference.Name = "colProductReference"
        Me.colProductReference.Width = 200
        '
        'colEAN
        '
        Me.colEAN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colEAN.HeaderText = "EAN"
        Me.colEAN.Name = "colEAN"
        '
        'BarCodeUpdater
        '
        Me.ClientSize = New System.Drawing.Size(514, 420)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cbVariable)
        Me.Controls.Add(Me.lblVariable)
        Me.Name = "BarCodeUpdater"
        Me.Text = "SellerDeck EAN Bar Code Updater"
        Me.Controls.SetChildIndex(Me.lblVariable, 0)
        Me.Controls.SetChildIndex(Me.cbVariable, 0)
        Me.Controls.SetChildIndex(Me.DataGridView1, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVariable As System.Windows.Forms.Label
    Friend WithEvents cbVariable As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents colProductReference As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEAN As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
