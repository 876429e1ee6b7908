<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CyviTiaForm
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
        Me.pnlProdRefs = New System.Windows.Forms.Panel()
        Me.lblProdRefs = New System.Windows.Forms.Label()
        Me.lblProdRefSummary = New System.Windows.Forms.Label()
        Me.btnProductReferences = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpCustomerOrders = New System.Windows.Forms.TabPage()
        Me.dgvCustomerOrders = New System.Windows.Forms.DataGridView()
        Me.pnlOrderOptions = New System.Windows.Forms.Panel()
        Me.lblOrdersFrom = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.lblOrdersTo = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.rbIncompleteOrders = New System.Windows.Forms.RadioButton()
        Me.rbAllOrders = New System.Windows.Forms.RadioButton()
        Me.tpStockReport = New System.Windows.Forms.TabPage()
        Me.dgvStockReport = New System.Windows.Forms.DataGridView()
        Me.pnlStockOptions = New System.Windows.Forms.Panel()
        Me.lblStockFrom = New System.Windows.Forms.Label()
        Me.dtpStockReportFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblStockTo = New System.Windows.Forms.Label()
        Me.dtpStockReportToDate = New System.Windows.Forms.DateTimePicker()
        Me.tpSalesReport = New System.Windows.Forms.TabPage()
        Me.dgvSalesReport = New System.Windows.Forms.DataGridView()
        Me.pnlSalesOptions = New System.Windows.Forms.Panel()
        Me.lblSalesFrom = New System.Windows.Forms.Label()
        Me.dtpSalesReportFrom = New System.Windows.Forms.DateTimePicker()
        Me.lblSalesTo = New System.Windows.Forms.Label()
        Me.dtpSalesReportTo = New System.Windows.Forms.DateTimePicker()
        Me.cbxSalesReportFilter = New System.Windows.Forms.CheckBox()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.pnlTopControls.SuspendLayout()
        Me.pnlProdRefs.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpCustomerOrders.SuspendLayout()
        CType(Me.dgvCustomerOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOrderOptions.SuspendLayout()
        Me.tpStockReport.SuspendLayout()
        CType(Me.dgvStockReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlStockOptions.SuspendLayout()
        Me.tpSalesReport.SuspendLayout()
        CType(Me.dgvSalesReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSalesOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnProcess
        '
        Me.btnProcess.Enabled = False
        '
        'pnlTopControls
        '
        Me.pnlTopControls.Size = New System.Drawing.Size(800, 56)
        '
        'lblResults
        '
        Me.lblResults.AutoSize = False
        Me.lblResults.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblResults.Location = New System.Drawing.Point(0, 518)
        Me.lblResults.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lblResults.Size = New System.Drawing.Size(800, 20)
        Me.lblResults.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlProdRefs
        '
        Me.pnlProdRefs.Controls.Add(Me.lblProdRefs)
        Me.pnlProdRefs.Controls.Add(Me.lblProdRefSummary)
        Me.pnlProdRefs.Controls.Add(Me.btnProductReferences)
        Me.pnlProdRefs.Controls.Add(Me.btnSettings)
        Me.pnlProdRefs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlProdRefs.Location = New System.Drawing.Point(0, 80)
        Me.pnlProdRefs.Name = "pnlProdRefs"
        Me.pnlProdRefs.Size = New System.Drawing.Size(800, 34)
        Me.pnlProdRefs.TabIndex = 20
        '
        'lblProdRefs
        '
        Me.lblProdRefs.AutoSize = True
        Me.lblProdRefs.Location = New System.Drawing.Point(12, 10)
        Me.lblProdRefs.Name = "lblProdRefs"
        Me.lblProdRefs.Size = New System.Drawing.Size(103, 13)
        Me.lblProdRefs.TabIndex = 0
        Me.lblProdRefs.Text = "Product references:"
        '
        'lblProdRefSummary
        '
        Me.lblProdRefSummary.AutoEllipsis = True
        Me.lblProdRefSummary.Location = New System.Drawing.Point(124, 8)
        Me.lblProdRefSummary.Name = "lblProdRefSummary"
        Me.lblProdRefSummary.Size = New System.Drawing.Size(424, 18)
        Me.lblProdRefSummary.TabIndex = 1
        '
        'btnProductReferences
        '
        Me.btnProductReferences.Location = New System.Drawing.Point(556, 5)
        Me.btnProductReferences.Name = "btnProductReferences"
        Me.btnProductReferences.Size = New System.Drawing.Size(110, 23)
        Me.btnProductReferences.TabIndex = 2
        Me.btnProductReferences.Text = "Edit references..."
        Me.btnProductReferences.UseVisualStyleBackColor = True
        '
        'btnSettings
        '
        Me.btnSettings.Location = New System.Drawing.Point(672, 5)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(110, 23)
        Me.btnSettings.TabIndex = 3
        Me.btnSettings.Text = "Day settings..."
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpCustomerOrders)
        Me.TabControl1.Controls.Add(Me.tpStockReport)
        Me.TabControl1.Controls.Add(Me.tpSalesReport)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 114)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(800, 404)
        Me.TabControl1.TabIndex = 21
        '
        'tpCustomerOrders
        '
        Me.tpCustomerOrders.Controls.Add(Me.dgvCustomerOrders)
        Me.tpCustomerOrders.Controls.Add(Me.pnlOrderOptions)
        Me.tpCustomerOrders.Location = New System.Drawing.Point(4, 22)
        Me.tpCustomerOrders.Name = "tpCustomerOrders"
        Me.tpCustomerOrders.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCustomerOrders.Size = New System.Drawing.Size(792, 378)
        Me.tpCustomerOrders.TabIndex = 0
        Me.tpCustomerOrders.Text = "Customer Orders"
        Me.tpCustomerOrders.UseVisualStyleBackColor = True
        '
        'dgvCustomerOrders
        '
        Me.dgvCustomerOrders.AllowUserToAddRows = False
        Me.dgvCustomerOrders.AllowUserToDeleteRows = False
        Me.dgvCustomerOrders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCustomerOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCustomerOrders.Location = New System.Drawing.Point(3, 63)
        Me.dgvCustomerOrders.Name = "dgvCustomerOrders"
        Me.dgvCustomerOrders.ReadOnly = True
        Me.dgvCustomerOrders.Size = New System.Drawing.Size(786, 312)
        Me.dgvCustomerOrders.TabIndex = 1
        '
        'pnlOrderOptions
        '
        Me.pnlOrderOptions.Controls.Add(Me.lblOrdersFrom)
        Me.pnlOrderOptions.Controls.Add(Me.DateTimePicker1)
        Me.pnlOrderOptions.Controls.Add(Me.lblOrdersTo)
        Me.pnlOrderOptions.Controls.Add(Me.DateTimePicker2)
        Me.pnlOrderOptions.Controls.Add(Me.rbIncompleteOrders)
        Me.pnlOrderOptions.Controls.Add(Me.rbAllOrders)
        Me.pnlOrderOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOrderOptions.Location = New System.Drawing.Point(3, 3)
        Me.pnlOrderOptions.Name = "pnlOrderOptions"
        Me.pnlOrderOptions.Size = New System.Drawing.Size(786, 60)
        Me.pnlOrderOptions.TabIndex = 0
        '
        'lblOrdersFrom
        '
        Me.lblOrdersFrom.AutoSize = True
        Me.lblOrdersFrom.Location = New System.Drawing.Point(6, 11)
        Me.lblOrdersFrom.Name = "lblOrdersFrom"
        Me.lblOrdersFrom.Size = New System.Drawing.Size(33, 13)
        Me.lblOrdersFrom.TabIndex = 0
        Me.lblOrdersFrom.Text = "From:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Location = New System.Drawing.Point(45, 7)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePicker1.TabIndex = 1
        '
        'lblOrdersTo
        '
        Me.lblOrdersTo.AutoSize = True
        Me.lblOrdersTo.Location = New System.Drawing.Point(185, 11)
        Me.lblOrdersTo.Name = "lblOrdersTo"
        Me.lblOrdersTo.Size = New System.Drawing.Size(23, 13)
        Me.lblOrdersTo.TabIndex = 2
        Me.lblOrdersTo.Text = "To:"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker2.Location = New System.Drawing.Point(214, 7)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePicker2.TabIndex = 3
        '
        'rbIncompleteOrders
        '
        Me.rbIncompleteOrders.AutoSize = True
        Me.rbIncompleteOrders.Checked = True
        Me.rbIncompleteOrders.Location = New System.Drawing.Point(9, 35)
        Me.rbIncompleteOrders.Name = "rbIncompleteOrders"
        Me.rbIncompleteOrders.Size = New System.Drawing.Size(303, 17)
        Me.rbIncompleteOrders.TabIndex = 4
        Me.rbIncompleteOrders.TabStop = True
        Me.rbIncompleteOrders.Text = "Incomplete orders (customers with no successful order)"
        Me.rbIncompleteOrders.UseVisualStyleBackColor = True
        '
        'rbAllOrders
        '
        Me.rbAllOrders.AutoSize = True
        Me.rbAllOrders.Location = New System.Drawing.Point(340, 35)
        Me.rbAllOrders.Name = "rbAllOrders"
        Me.rbAllOrders.Size = New System.Drawing.Size(179, 17)
        Me.rbAllOrders.TabIndex = 5
        Me.rbAllOrders.Text = "Order sales (every customer)"
        Me.rbAllOrders.UseVisualStyleBackColor = True
        '
        'tpStockReport
        '
        Me.tpStockReport.Controls.Add(Me.dgvStockReport)
        Me.tpStockReport.Controls.Add(Me.pnlStockOptions)
        Me.tpStockReport.Location = New System.Drawing.Point(4, 22)
        Me.tpStockReport.Name = "tpStockReport"
        Me.tpStockReport.Padding = New System.Windows.Forms.Padding(3)
        Me.tpStockReport.Size = New System.Drawing.Size(792, 378)
        Me.tpStockReport.TabIndex = 1
        Me.tpStockReport.Text = "Stock Report"
        Me.tpStockReport.UseVisualStyleBackColor = True
        '
        'dgvStockReport
        '
        Me.dgvStockReport.AllowUserToAddRows = False
        Me.dgvStockReport.AllowUserToDeleteRows = False
        Me.dgvStockReport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStockReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvStockReport.Location = New System.Drawing.Point(3, 39)
        Me.dgvStockReport.Name = "dgvStockReport"
        Me.dgvStockReport.ReadOnly = True
        Me.dgvStockReport.Size = New System.Drawing.Size(786, 336)
        Me.dgvStockReport.TabIndex = 1
        '
        'pnlStockOptions
        '
        Me.pnlStockOptions.Controls.Add(Me.lblStockFrom)
        Me.pnlStockOptions.Controls.Add(Me.dtpStockReportFromDate)
        Me.pnlStockOptions.Controls.Add(Me.lblStockTo)
        Me.pnlStockOptions.Controls.Add(Me.dtpStockReportToDate)
        Me.pnlStockOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlStockOptions.Location = New System.Drawing.Point(3, 3)
        Me.pnlStockOptions.Name = "pnlStockOptions"
        Me.pnlStockOptions.Size = New System.Drawing.Size(786, 36)
        Me.pnlStockOptions.TabIndex = 0
        '
        'lblStockFrom
        '
        Me.lblStockFrom.AutoSize = True
        Me.lblStockFrom.Location = New System.Drawing.Point(6, 11)
        Me.lblStockFrom.Name = "lblStockFrom"
        Me.lblStockFrom.Size = New System.Drawing.Size(33, 13)
        Me.lblStockFrom.TabIndex = 0
        Me.lblStockFrom.Text = "From:"
        '
        'dtpStockReportFromDate
        '
        Me.dtpStockReportFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpStockReportFromDate.Location = New System.Drawing.Point(45, 7)
        Me.dtpStockReportFromDate.Name = "dtpStockReportFromDate"
        Me.dtpStockReportFromDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpStockReportFromDate.TabIndex = 1
        '
        'lblStockTo
        '
        Me.lblStockTo.AutoSize = True
        Me.lblStockTo.Location = New System.Drawing.Point(185, 11)
        Me.lblStockTo.Name = "lblStockTo"
        Me.lblStockTo.Size = New System.Drawing.Size(23, 13)
        Me.lblStockTo.TabIndex = 2
        Me.lblStockTo.Text = "To:"
        '
        'dtpStockReportToDate
        '
        Me.dtpStockReportToDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpStockReportToDate.Location = New System.Drawing.Point(214, 7)
        Me.dtpStockReportToDate.Name = "dtpStockReportToDate"
        Me.dtpStockReportToDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpStockReportToDate.TabIndex = 3
        '
        'tpSalesReport
        '
        Me.tpSalesReport.Controls.Add(Me.dgvSalesReport)
        Me.tpSalesReport.Controls.Add(Me.pnlSalesOptions)
        Me.tpSalesReport.Location = New System.Drawing.Point(4, 22)
        Me.tpSalesReport.Name = "tpSalesReport"
        Me.tpSalesReport.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSalesReport.Size = New System.Drawing.Size(792, 378)
        Me.tpSalesReport.TabIndex = 2
        Me.tpSalesReport.Text = "Sales Report"
        Me.tpSalesReport.UseVisualStyleBackColor = True
        '
        'dgvSalesReport
        '
        Me.dgvSalesReport.AllowUserToAddRows = False
        Me.dgvSalesReport.AllowUserToDeleteRows = False
        Me.dgvSalesReport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSalesReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSalesReport.Location = New System.Drawing.Point(3, 63)
        Me.dgvSalesReport.Name = "dgvSalesReport"
        Me.dgvSalesReport.ReadOnly = True
        Me.dgvSalesReport.Size = New System.Drawing.Size(786, 312)
        Me.dgvSalesReport.TabIndex = 1
        '
        'pnlSalesOptions
        '
        Me.pnlSalesOptions.Controls.Add(Me.lblSalesFrom)
        Me.pnlSalesOptions.Controls.Add(Me.dtpSalesReportFrom)
        Me.pnlSalesOptions.Controls.Add(Me.lblSalesTo)
        Me.pnlSalesOptions.Controls.Add(Me.dtpSalesReportTo)
        Me.pnlSalesOptions.Controls.Add(Me.cbxSalesReportFilter)
        Me.pnlSalesOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSalesOptions.Location = New System.Drawing.Point(3, 3)
        Me.pnlSalesOptions.Name = "pnlSalesOptions"
        Me.pnlSalesOptions.Size = New System.Drawing.Size(786, 60)
        Me.pnlSalesOptions.TabIndex = 0
        '
        'lblSalesFrom
        '
        Me.lblSalesFrom.AutoSize = True
        Me.lblSalesFrom.Location = New System.Drawing.Point(6, 11)
        Me.lblSalesFrom.Name = "lblSalesFrom"
        Me.lblSalesFrom.Size = New System.Drawing.Size(33, 13)
        Me.lblSalesFrom.TabIndex = 0
        Me.lblSalesFrom.Text = "From:"
        '
        'dtpSalesReportFrom
        '
        Me.dtpSalesReportFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpSalesReportFrom.Location = New System.Drawing.Point(45, 7)
        Me.dtpSalesReportFrom.Name = "dtpSalesReportFrom"
        Me.dtpSalesReportFrom.Size = New System.Drawing.Size(120, 20)
        Me.dtpSalesReportFrom.TabIndex = 1
        '
        'lblSalesTo
        '
        Me.lblSalesTo.AutoSize = True
        Me.lblSalesTo.Location = New System.Drawing.Point(185, 11)
        Me.lblSalesTo.Name = "lblSalesTo"
        Me.lblSalesTo.Size = New System.Drawing.Size(23, 13)
        Me.lblSalesTo.TabIndex = 2
        Me.lblSalesTo.Text = "To:"
        '
        'dtpSalesReportTo
        '
        Me.dtpSalesReportTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpSalesReportTo.Location = New System.Drawing.Point(214, 7)
        Me.dtpSalesReportTo.Name = "dtpSalesReportTo"
        Me.dtpSalesReportTo.Size = New System.Drawing.Size(120, 20)
        Me.dtpSalesReportTo.TabIndex = 3
        '
        'cbxSalesReportFilter
        '
        Me.cbxSalesReportFilter.AutoSize = True
        Me.cbxSalesReportFilter.Location = New System.Drawing.Point(9, 35)
        Me.cbxSalesReportFilter.Name = "cbxSalesReportFilter"
        Me.cbxSalesReportFilter.Size = New System.Drawing.Size(262, 17)
        Me.cbxSalesReportFilter.TabIndex = 4
        Me.cbxSalesReportFilter.Text = "Only orders for the product references above"
        Me.cbxSalesReportFilter.UseVisualStyleBackColor = True
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'BackgroundWorker3
        '
        Me.BackgroundWorker3.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        '
        'CyviTiaForm
        '
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.pnlProdRefs)
        Me.Name = "CyviTiaForm"
        Me.Text = "CyviTia Order and Stock Reports"
        Me.Controls.SetChildIndex(Me.lblResults, 0)
        Me.Controls.SetChildIndex(Me.pnlTopControls, 0)
        Me.Controls.SetChildIndex(Me.pnlProdRefs, 0)
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.pnlProdRefs.ResumeLayout(False)
        Me.pnlProdRefs.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpCustomerOrders.ResumeLayout(False)
        CType(Me.dgvCustomerOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOrderOptions.ResumeLayout(False)
        Me.pnlOrderOptions.PerformLayout()
        Me.tpStockReport.ResumeLayout(False)
        CType(Me.dgvStockReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlStockOptions.ResumeLayout(False)
        Me.pnlStockOptions.PerformLayout()
        Me.tpSalesReport.ResumeLayout(False)
        CType(Me.dgvSalesReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSalesOptions.ResumeLayout(False)
        Me.pnlSalesOptions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlProdRefs As System.Windows.Forms.Panel
    Friend WithEvents lblProdRefs As System.Windows.Forms.Label
    Friend WithEvents lblProdRefSummary As System.Windows.Forms.Label
    Friend WithEvents btnProductReferences As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpCustomerOrders As System.Windows.Forms.TabPage
    Friend WithEvents dgvCustomerOrders As System.Windows.Forms.DataGridView
    Friend WithEvents pnlOrderOptions As System.Windows.Forms.Panel
    Friend WithEvents lblOrdersFrom As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOrdersTo As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbIncompleteOrders As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllOrders As System.Windows.Forms.RadioButton
    Friend WithEvents tpStockReport As System.Windows.Forms.TabPage
    Friend WithEvents dgvStockReport As System.Windows.Forms.DataGridView
    Friend WithEvents pnlStockOptions As System.Windows.Forms.Panel
    Friend WithEvents lblStockFrom As System.Windows.Forms.Label
    Friend WithEvents dtpStockReportFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblStockTo As System.Windows.Forms.Label
    Friend WithEvents dtpStockReportToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tpSalesReport As System.Windows.Forms.TabPage
    Friend WithEvents dgvSalesReport As System.Windows.Forms.DataGridView
    Friend WithEvents pnlSalesOptions As System.Windows.Forms.Panel
    Friend WithEvents lblSalesFrom As System.Windows.Forms.Label
    Friend WithEvents dtpSalesReportFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSalesTo As System.Windows.Forms.Label
    Friend WithEvents dtpSalesReportTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbxSalesReportFilter As System.Windows.Forms.CheckBox
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
End Class
