Imports peldeTro.garvidex.Actinic.BLL
Imports peldeTro.garvidex.Actinic.BOL
Imports peldeTro.garvidex.Actinic.DAL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellerDeckStockReporter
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SellerDeckStockReporter))
        Me.tbRefFilter = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ProductReference = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShortDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nStockOnHand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.rbEndsWith = New System.Windows.Forms.RadioButton()
        Me.rbStartsWith = New System.Windows.Forms.RadioButton()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.cbCaseSensitive = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ttCaseSensitive = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnReport = New System.Windows.Forms.Button()
        Me.rbRef = New System.Windows.Forms.RadioButton()
        Me.rbShort = New System.Windows.Forms.RadioButton()
        Me.pnlOptions2 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnlTopControls.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptions2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(558, 111)
        Me.btnCancel.TabIndex = 6
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(477, 111)
        Me.btnProcess.TabIndex = 5
        Me.btnProcess.Text = "Search"
        '
        'pnlTopControls
        '
        Me.pnlTopControls.Size = New System.Drawing.Size(782, 56)
        '
        'lblDatabase
        '
        Me.lblDatabase.Size = New System.Drawing.Size(77, 17)
        Me.lblDatabase.Text = "Database: "
        '
        'tbRefFilter
        '
        Me.tbRefFilter.Location = New System.Drawing.Point(93, 115)
        Me.tbRefFilter.Name = "tbRefFilter"
        Me.tbRefFilter.Size = New System.Drawing.Size(361, 22)
        Me.tbRefFilter.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 118)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 17)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Search for:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(624, 220)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(146, 31)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Print Table below"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProductReference, Me.ShortDescription, Me.nStockOnHand, Me.Price})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1.Location = New System.Drawing.Point(0, 274)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(782, 409)
        Me.DataGridView1.TabIndex = 9
        '
        'ProductReference
        '
        Me.ProductReference.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ProductReference.DataPropertyName = "ProductReference"
        Me.ProductReference.HeaderText = "Prod Ref"
        Me.ProductReference.Name = "ProductReference"
        Me.ProductReference.ReadOnly = True
        '
        'ShortDescription
        '
        Me.ShortDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ShortDescription.DataPropertyName = "ShortDescription"
        Me.ShortDescription.HeaderText = "Name"
        Me.ShortDescription.Name = "ShortDescription"
        Me.ShortDescription.ReadOnly = True
        '
        'nStockOnHand
        '
        Me.nStockOnHand.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.nStockOnHand.DataPropertyName = "nStockOnHand"
        Me.nStockOnHand.HeaderText = "Stock"
        Me.nStockOnHand.Name = "nStockOnHand"
        '
        'Price
        '
        Me.Price.DataPropertyName = "Price"
        Me.Price.HeaderText = "Price (Pence)"
        Me.Price.Name = "Price"
        '
        'rbEndsWith
        '
        Me.rbEndsWith.AutoSize = True
        Me.rbEndsWith.Checked = True
        Me.rbEndsWith.Location = New System.Drawing.Point(18, 39)
        Me.rbEndsWith.Name = "rbEndsWith"
        Me.rbEndsWith.Size = New System.Drawing.Size(93, 21)
        Me.rbEndsWith.TabIndex = 6
        Me.rbEndsWith.TabStop = True
        Me.rbEndsWith.Text = "Ends With"
        Me.rbEndsWith.UseVisualStyleBackColor = True
        '
        'rbStartsWith
        '
        Me.rbStartsWith.AutoSize = True
        Me.rbStartsWith.Location = New System.Drawing.Point(18, 12)
        Me.rbStartsWith.Name = "rbStartsWith"
        Me.rbStartsWith.Size = New System.Drawing.Size(98, 21)
        Me.rbStartsWith.TabIndex = 5
        Me.rbStartsWith.Text = "Starts With"
        Me.rbStartsWith.UseVisualStyleBackColor = True
        '
        'lblResult
        '
        Me.lblResult.AutoSize = True
        Me.lblResult.Location = New System.Drawing.Point(18, 254)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(0, 17)
        Me.lblResult.TabIndex = 27
        '
        'cbCaseSensitive
        '
        Me.cbCaseSensitive.AutoSize = True
        Me.cbCaseSensitive.Location = New System.Drawing.Point(408, 21)
        Me.cbCaseSensitive.Name = "cbCaseSensitive"
        Me.cbCaseSensitive.Size = New System.Drawing.Size(195, 21)
        Me.cbCaseSensitive.TabIndex = 7
        Me.cbCaseSensitive.Text = "Use case sensitive search"
        Me.cbCaseSensitive.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(757, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 18)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        Me.ttCaseSensitive.SetToolTip(Me.PictureBox1, "Selecting this checkbox will return only those results" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that match the exact case (upper/low" & _
                "er) of the entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "text.")
        Me.ttCaseSensitive.IsBalloon = True
        Me.ttCaseSensitive.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttCaseSensitive.ToolTipTitle = "Use Case Sensitive Search?"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(15, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(623, 21)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "To return a list of filtered products from the SellerDeck database enter your cha" & _
            "racters to filter with and select from the options below."
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'btnReport
        '
        Me.btnReport.Enabled = False
        Me.btnReport.Location = New System.Drawing.Point(478, 111)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(140, 31)
        Me.btnReport.TabIndex = 2
        Me.btnReport.Text = "Search"
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'rbRef
        '
        Me.rbRef.AutoSize = True
        Me.rbRef.Checked = True
        Me.rbRef.Location = New System.Drawing.Point(24, 11)
        Me.rbRef.Name = "rbRef"
        Me.rbRef.Size = New System.Drawing.Size(148, 21)
        Me.rbRef.TabIndex = 3
        Me.rbRef.TabStop = True
        Me.rbRef.Text = "Product Reference"
        Me.rbRef.UseVisualStyleBackColor = True
        '
        'rbShort
        '
        Me.rbShort.AutoSize = True
        Me.rbShort.Location = New System.Drawing.Point(24, 38)
        Me.rbShort.Name = "rbShort"
        Me.rbShort.Size = New System.Drawing.Size(138, 21)
        Me.rbShort.TabIndex = 4
        Me.rbShort.TabStop = True
        Me.rbShort.Text = "Short Description"
        Me.rbShort.UseVisualStyleBackColor = True
        '
        'pnlOptions2
        '
        Me.pnlOptions2.Controls.Add(Me.rbStartsWith)
        Me.pnlOptions2.Controls.Add(Me.rbEndsWith)
        Me.pnlOptions2.Location = New System.Drawing.Point(214, 20)
        Me.pnlOptions2.Name = "pnlOptions2"
        Me.pnlOptions2.Size = New System.Drawing.Size(148, 73)
        Me.pnlOptions2.TabIndex = 34
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbRef)
        Me.Panel2.Controls.Add(Me.rbShort)
        Me.Panel2.Location = New System.Drawing.Point(6, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(177, 73)
        Me.Panel2.TabIndex = 35
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.pnlOptions2)
        Me.GroupBox1.Controls.Add(Me.cbCaseSensitive)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 139)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(603, 112)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search options"
        '
        'SellerDeckStockReporter
        '
        Me.ClientSize = New System.Drawing.Size(782, 705)
        Me.Controls.Add(Me.btnReport)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbRefFilter)
        Me.MainMenuStrip = Me.msMainMenu
        Me.Name = "SellerDeckStockReporter"
        Me.Text = "garvidex SellerDeck Stock Reporter"
        Me.Controls.SetChildIndex(Me.pnlTopControls, 0)
        Me.Controls.SetChildIndex(Me.tbRefFilter, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.DataGridView1, 0)
        Me.Controls.SetChildIndex(Me.lblResult, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.Controls.SetChildIndex(Me.btnReport, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptions2.ResumeLayout(False)
        Me.pnlOptions2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbRefFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents rbEndsWith As System.Windows.Forms.RadioButton
    Friend WithEvents rbStartsWith As System.Windows.Forms.RadioButton
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents cbCaseSensitive As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ttCaseSensitive As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ProductReference As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShortDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nStockOnHand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbRef As System.Windows.Forms.RadioButton
    Friend WithEvents rbShort As System.Windows.Forms.RadioButton
    Friend WithEvents pnlOptions2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
