<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellerDeckSpreadSheetImporter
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
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.lblInstructions = New System.Windows.Forms.Label()
        Me.lblPrice2 = New System.Windows.Forms.Label()
        Me.cbPrice2 = New System.Windows.Forms.ComboBox()
        Me.lblPrice3 = New System.Windows.Forms.Label()
        Me.cbPrice3 = New System.Windows.Forms.ComboBox()
        Me.cbNewProducts = New System.Windows.Forms.CheckBox()
        Me.btnTestRun = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.colProductReference = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrice2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrice3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlTopControls.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnProcess
        '
        Me.btnProcess.Enabled = False
        '
        'pnlTopControls
        '
        Me.pnlTopControls.Size = New System.Drawing.Size(760, 56)
        '
        'lblResults
        '
        Me.lblResults.AutoSize = False
        Me.lblResults.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblResults.Location = New System.Drawing.Point(0, 442)
        Me.lblResults.Padding = New System.Windows.Forms.Padding(8, 4, 0, 0)
        Me.lblResults.Size = New System.Drawing.Size(760, 96)
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.lblInstructions)
        Me.pnlOptions.Controls.Add(Me.lblPrice2)
        Me.pnlOptions.Controls.Add(Me.cbPrice2)
        Me.pnlOptions.Controls.Add(Me.lblPrice3)
        Me.pnlOptions.Controls.Add(Me.cbPrice3)
        Me.pnlOptions.Controls.Add(Me.cbNewProducts)
        Me.pnlOptions.Controls.Add(Me.btnTestRun)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOptions.Location = New System.Drawing.Point(0, 80)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(760, 66)
        Me.pnlOptions.TabIndex = 20
        '
        'lblInstructions
        '
        Me.lblInstructions.AutoSize = True
        Me.lblInstructions.Location = New System.Drawing.Point(12, 44)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(520, 13)
        Me.lblInstructions.TabIndex = 6
        Me.lblInstructions.Text = "Type the rows below. Prices have decimals, e.g. 12.50."
        '
        'lblPrice2
        '
        Me.lblPrice2.AutoSize = True
        Me.lblPrice2.Location = New System.Drawing.Point(12, 12)
        Me.lblPrice2.Name = "lblPrice2"
        Me.lblPrice2.Size = New System.Drawing.Size(74, 13)
        Me.lblPrice2.TabIndex = 0
        Me.lblPrice2.Text = "Price 2 band:"
        '
        'cbPrice2
        '
        Me.cbPrice2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrice2.Location = New System.Drawing.Point(90, 8)
        Me.cbPrice2.Name = "cbPrice2"
        Me.cbPrice2.Size = New System.Drawing.Size(50, 21)
        Me.cbPrice2.TabIndex = 1
        '
        'lblPrice3
        '
        Me.lblPrice3.AutoSize = True
        Me.lblPrice3.Location = New System.Drawing.Point(160, 12)
        Me.lblPrice3.Name = "lblPrice3"
        Me.lblPrice3.Size = New System.Drawing.Size(74, 13)
        Me.lblPrice3.TabIndex = 2
        Me.lblPrice3.Text = "Price 3 band:"
        '
        'cbPrice3
        '
        Me.cbPrice3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrice3.Location = New System.Drawing.Point(238, 8)
        Me.cbPrice3.Name = "cbPrice3"
        Me.cbPrice3.Size = New System.Drawing.Size(50, 21)
        Me.cbPrice3.TabIndex = 3
        '
        'cbNewProducts
        '
        Me.cbNewProducts.AutoSize = True
        Me.cbNewProducts.Location = New System.Drawing.Point(310, 10)
        Me.cbNewProducts.Name = "cbNewProducts"
        Me.cbNewProducts.Size = New System.Drawing.Size(260, 17)
        Me.cbNewProducts.TabIndex = 4
        Me.cbNewProducts.Text = "Create new products for references not found"
        Me.cbNewProducts.UseVisualStyleBackColor = True
        '
        'btnTestRun
        '
        Me.btnTestRun.Enabled = False
        Me.btnTestRun.Location = New System.Drawing.Point(610, 6)
        Me.btnTestRun.Name = "btnTestRun"
        Me.btnTestRun.Size = New System.Drawing.Size(135, 23)
        Me.btnTestRun.TabIndex = 5
        Me.btnTestRun.Text = "Test run (no changes)"
        Me.btnTestRun.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colProductReference, Me.colEAN, Me.colDescription, Me.colPrice, Me.colPrice2, Me.colPrice3, Me.colItemCode})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 146)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(760, 296)
        Me.DataGridView1.TabIndex = 21
        '
        'colProductReference
        '
        Me.colProductReference.HeaderText = "Product Ref"
        Me.colProductReference.Name = "colProductReference"
        '
        'colEAN
        '
        Me.colEAN.HeaderText = "EAN"
        Me.colEAN.Name = "colEAN"
        '
        'colDescription
        '
        Me.colDescription.HeaderText = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Width = 160
        '
        'colPrice
        '
        Me.colPrice.HeaderText = "Price"
        Me.colPrice.Name = "colPrice"
        Me.colPrice.Width = 70
        '
        'colPrice2
        '
        Me.colPrice2.HeaderText = "Price 2"
        Me.colPrice2.Name = "colPrice2"
        Me.colPrice2.Width = 70
        '
        'colPrice3
        '
        Me.colPrice3.HeaderText = "Price 3"
        Me.colPrice3.Name = "colPrice3"
        Me.colPrice3.Width = 70
        '
        'colItemCode
        '
        Me.colItemCode.HeaderText = "Item Code"
        Me.colItemCode.Name = "colItemCode"
        '
        'SellerDeckSpreadSheetImporter
        '
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.pnlOptions)
        Me.Name = "SellerDeckSpreadSheetImporter"
        Me.Text = "SellerDeck Spreadsheet Price Importer"
        Me.Controls.SetChildIndex(Me.lblResults, 0)
        Me.Controls.SetChildIndex(Me.pnlTopControls, 0)
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.Controls.SetChildIndex(Me.DataGridView1, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlOptions.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents lblPrice2 As System.Windows.Forms.Label
    Friend WithEvents cbPrice2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPrice3 As System.Windows.Forms.Label
    Friend WithEvents cbPrice3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbNewProducts As System.Windows.Forms.CheckBox
    Friend WithEvents btnTestRun As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents colProductReference As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEAN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrice2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrice3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
