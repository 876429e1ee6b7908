<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellerDeckGoogleBaseTool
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
        Me.pnlTools = New System.Windows.Forms.Panel()
        Me.lblInstructions = New System.Windows.Forms.Label()
        Me.btnRemoveDuplicates = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.colProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValue1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValue2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValue3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValue4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValue5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValue6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.colVariableCaption = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVariable1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colVariable2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colVariable3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colVariable4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colVariable5 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colVariable6 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.pnlTopControls.SuspendLayout()
        Me.pnlTools.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnProcess
        '
        Me.btnProcess.Enabled = False
        '
        'pnlTopControls
        '
        Me.pnlTopControls.Size = New System.Drawing.Size(780, 56)
        '
        'lblResults
        '
        Me.lblResults.AutoSize = False
        Me.lblResults.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblResults.Location = New System.Drawing.Point(0, 458)
        Me.lblResults.Padding = New System.Windows.Forms.Padding(8, 4, 0, 0)
        Me.lblResults.Size = New System.Drawing.Size(780, 60)
        '
        'pnlTools
        '
        Me.pnlTools.Controls.Add(Me.lblInstructions)
        Me.pnlTools.Controls.Add(Me.btnRemoveDuplicates)
        Me.pnlTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTools.Location = New System.Drawing.Point(0, 80)
        Me.pnlTools.Name = "pnlTools"
        Me.pnlTools.Size = New System.Drawing.Size(780, 44)
        Me.pnlTools.TabIndex = 20
        '
        'lblInstructions
        '
        Me.lblInstructions.Location = New System.Drawing.Point(12, 4)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(585, 36)
        Me.lblInstructions.TabIndex = 0
        Me.lblInstructions.Text = "Type product codes into the first column and their values into the others." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In the top row choose the variable each column sets; Process saves the values."
        '
        'btnRemoveDuplicates
        '
        Me.btnRemoveDuplicates.Enabled = False
        Me.btnRemoveDuplicates.Location = New System.Drawing.Point(605, 8)
        Me.btnRemoveDuplicates.Name = "btnRemoveDuplicates"
        Me.btnRemoveDuplicates.Size = New System.Drawing.Size(165, 23)
        Me.btnRemoveDuplicates.TabIndex = 1
        Me.btnRemoveDuplicates.Text = "Remove duplicate values"
        Me.btnRemoveDuplicates.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colProductCode, Me.colValue1, Me.colValue2, Me.colValue3, Me.colValue4, Me.colValue5, Me.colValue6})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 172)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 41
        Me.DataGridView1.Size = New System.Drawing.Size(780, 286)
        Me.DataGridView1.TabIndex = 22
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.ColumnHeadersHeight = 23
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colVariableCaption, Me.colVariable1, Me.colVariable2, Me.colVariable3, Me.colVariable4, Me.colVariable5, Me.colVariable6})
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGridView2.Location = New System.Drawing.Point(0, 124)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 41
        Me.DataGridView2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView2.Size = New System.Drawing.Size(780, 48)
        Me.DataGridView2.TabIndex = 21
        '
        'colProductCode
        '
        Me.colProductCode.HeaderText = "Product Code"
        Me.colProductCode.Name = "colProductCode"
        Me.colProductCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colValue1
        '
        Me.colValue1.HeaderText = "Value 1"
        Me.colValue1.Name = "colValue1"
        Me.colValue1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colValue2
        '
        Me.colValue2.HeaderText = "Value 2"
        Me.colValue2.Name = "colValue2"
        Me.colValue2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colValue3
        '
        Me.colValue3.HeaderText = "Value 3"
        Me.colValue3.Name = "colValue3"
        Me.colValue3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colValue4
        '
        Me.colValue4.HeaderText = "Value 4"
        Me.colValue4.Name = "colValue4"
        Me.colValue4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colValue5
        '
        Me.colValue5.HeaderText = "Value 5"
        Me.colValue5.Name = "colValue5"
        Me.colValue5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colValue6
        '
        Me.colValue6.HeaderText = "Value 6"
        Me.colValue6.Name = "colValue6"
        Me.colValue6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colVariableCaption
        '
        Me.colVariableCaption.HeaderText = "Product Code"
        Me.colVariableCaption.Name = "colVariableCaption"
        Me.colVariableCaption.ReadOnly = True
        Me.colVariableCaption.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colVariable1
        '
        Me.colVariable1.HeaderText = "Value 1"
        Me.colVariable1.Name = "colVariable1"
        '
        'colVariable2
        '
        Me.colVariable2.HeaderText = "Value 2"
        Me.colVariable2.Name = "colVariable2"
        '
        'colVariable3
        '
        Me.colVariable3.HeaderText = "Value 3"
        Me.colVariable3.Name = "colVariable3"
        '
        'colVariable4
        '
        Me.colVariable4.HeaderText = "Value 4"
        Me.colVariable4.Name = "colVariable4"
        '
        'colVariable5
        '
        Me.colVariable5.HeaderText = "Value 5"
        Me.colVariable5.Name = "colVariable5"
        '
        'colVariable6
        '
        Me.colVariable6.HeaderText = "Value 6"
        Me.colVariable6.Name = "colVariable6"
        '
        'SellerDeckGoogleBaseTool
        '
        Me.ClientSize = New System.Drawing.Size(780, 540)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.pnlTools)
        Me.Name = "SellerDeckGoogleBaseTool"
        Me.Text = "SellerDeck Google Base Tool"
        Me.Controls.SetChildIndex(Me.lblResults, 0)
        Me.Controls.SetChildIndex(Me.pnlTopControls, 0)
        Me.Controls.SetChildIndex(Me.pnlTools, 0)
        Me.Controls.SetChildIndex(Me.DataGridView2, 0)
        Me.Controls.SetChildIndex(Me.DataGridView1, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.pnlTools.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlTools As System.Windows.Forms.Panel
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents btnRemoveDuplicates As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents colProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents colVariableCaption As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVariable1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colVariable2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colVariable3 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colVariable4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colVariable5 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colVariable6 As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
