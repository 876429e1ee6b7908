<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellerDeckStatCounter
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
        Me.gbStatistics = New System.Windows.Forms.GroupBox()
        Me.lblProductCountCaption = New System.Windows.Forms.Label()
        Me.lblProductCount = New System.Windows.Forms.Label()
        Me.lblDuplicateCountCaption = New System.Windows.Forms.Label()
        Me.lblDuplicateCount = New System.Windows.Forms.Label()
        Me.lblHiddenProductCountCaption = New System.Windows.Forms.Label()
        Me.lblHiddenProductCount = New System.Windows.Forms.Label()
        Me.lblDeletedProductCountCaption = New System.Windows.Forms.Label()
        Me.lblDeletedProductCount = New System.Windows.Forms.Label()
        Me.lblProductFragmentCountCaption = New System.Windows.Forms.Label()
        Me.lblProductFragmentCount = New System.Windows.Forms.Label()
        Me.lblSectionCountCaption = New System.Windows.Forms.Label()
        Me.lblSectionCount = New System.Windows.Forms.Label()
        Me.lblHiddenSectionCountCaption = New System.Windows.Forms.Label()
        Me.lblHiddenSectionCount = New System.Windows.Forms.Label()
        Me.lblDeletedSectionCountCaption = New System.Windows.Forms.Label()
        Me.lblDeletedSectionCount = New System.Windows.Forms.Label()
        Me.lblProductPriceEntriesCaption = New System.Windows.Forms.Label()
        Me.lblProductPriceEntries = New System.Windows.Forms.Label()
        Me.lblComponentCountCaption = New System.Windows.Forms.Label()
        Me.lblComponentCount = New System.Windows.Forms.Label()
        Me.lblAttributeCountCaption = New System.Windows.Forms.Label()
        Me.lblAttributeCount = New System.Windows.Forms.Label()
        Me.lblChoiceCountCaption = New System.Windows.Forms.Label()
        Me.lblChoiceCount = New System.Windows.Forms.Label()
        Me.lblPermutationCountCaption = New System.Windows.Forms.Label()
        Me.lblPermutationCount = New System.Windows.Forms.Label()
        Me.pnlTopControls.SuspendLayout()
        Me.gbStatistics.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblResults
        '
        Me.lblResults.Location = New System.Drawing.Point(12, 418)
        '
        'gbStatistics
        '
        Me.gbStatistics.Controls.Add(Me.lblProductCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblProductCount)
        Me.gbStatistics.Controls.Add(Me.lblDuplicateCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblDuplicateCount)
        Me.gbStatistics.Controls.Add(Me.lblHiddenProductCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblHiddenProductCount)
        Me.gbStatistics.Controls.Add(Me.lblDeletedProductCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblDeletedProductCount)
        Me.gbStatistics.Controls.Add(Me.lblProductFragmentCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblProductFragmentCount)
        Me.gbStatistics.Controls.Add(Me.lblSectionCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblSectionCount)
        Me.gbStatistics.Controls.Add(Me.lblHiddenSectionCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblHiddenSectionCount)
        Me.gbStatistics.Controls.Add(Me.lblDeletedSectionCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblDeletedSectionCount)
        Me.gbStatistics.Controls.Add(Me.lblProductPriceEntriesCaption)
        Me.gbStatistics.Controls.Add(Me.lblProductPriceEntries)
        Me.gbStatistics.Controls.Add(Me.lblComponentCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblComponentCount)
        Me.gbStatistics.Controls.Add(Me.lblAttributeCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblAttributeCount)
        Me.gbStatistics.Controls.Add(Me.lblChoiceCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblChoiceCount)
        Me.gbStatistics.Controls.Add(Me.lblPermutationCountCaption)
        Me.gbStatistics.Controls.Add(Me.lblPermutationCount)
        Me.gbStatistics.Location = New System.Drawing.Point(12, 92)
        Me.gbStatistics.Name = "gbStatistics"
        Me.gbStatistics.Size = New System.Drawing.Size(300, 316)
        Me.gbStatistics.TabIndex = 20
        Me.gbStatistics.TabStop = False
        Me.gbStatistics.Text = "Catalogue statistics"
        '
        'lblProductCountCaption
        '
        Me.lblProductCountCaption.AutoSize = True
        Me.lblProductCountCaption.Location = New System.Drawing.Point(15, 22)
        Me.lblProductCountCaption.Name = "lblProductCountCaption"
        Me.lblProductCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblProductCountCaption.TabIndex = 0
        Me.lblProductCountCaption.Text = "Products:"
        '
        'lblProductCount
        '
        Me.lblProductCount.Location = New System.Drawing.Point(200, 22)
        Me.lblProductCount.Name = "lblProductCount"
        Me.lblProductCount.Size = New System.Drawing.Size(80, 17)
        Me.lblProductCount.TabIndex = 1
        Me.lblProductCount.Text = "-"
        Me.lblProductCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDuplicateCountCaption
        '
        Me.lblDuplicateCountCaption.AutoSize = True
        Me.lblDuplicateCountCaption.Location = New System.Drawing.Point(15, 44)
        Me.lblDuplicateCountCaption.Name = "lblDuplicateCountCaption"
        Me.lblDuplicateCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblDuplicateCountCaption.TabIndex = 2
        Me.lblDuplicateCountCaption.Text = "Duplicate products:"
        '
        'lblDuplicateCount
        '
        Me.lblDuplicateCount.Location = New System.Drawing.Point(200, 44)
        Me.lblDuplicateCount.Name = "lblDuplicateCount"
        Me.lblDuplicateCount.Size = New System.Drawing.Size(80, 17)
        Me.lblDuplicateCount.TabIndex = 3
        Me.lblDuplicateCount.Text = "-"
        Me.lblDuplicateCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHiddenProductCountCaption
        '
        Me.lblHiddenProductCountCaption.AutoSize = True
        Me.lblHiddenProductCountCaption.Location = New System.Drawing.Point(15, 66)
        Me.lblHiddenProductCountCaption.Name = "lblHiddenProductCountCaption"
        Me.lblHiddenProductCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblHiddenProductCountCaption.TabIndex = 4
        Me.lblHiddenProductCountCaption.Text = "Hidden products:"
        '
        'lblHiddenProductCount
        '
        Me.lblHiddenProductCount.Location = New System.Drawing.Point(200, 66)
        Me.lblHiddenProductCount.Name = "lblHiddenProductCount"
        Me.lblHiddenProductCount.Size = New System.Drawing.Size(80, 17)
        Me.lblHiddenProductCount.TabIndex = 5
        Me.lblHiddenProductCount.Text = "-"
        Me.lblHiddenProductCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDeletedProductCountCaption
        '
        Me.lblDeletedProductCountCaption.AutoSize = True
        Me.lblDeletedProductCountCaption.Location = New System.Drawing.Point(15, 88)
        Me.lblDeletedProductCountCaption.Name = "lblDeletedProductCountCaption"
        Me.lblDeletedProductCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblDeletedProductCountCaption.TabIndex = 6
        Me.lblDeletedProductCountCaption.Text = "Deleted products:"
        '
        'lblDeletedProductCount
        '
        Me.lblDeletedProductCount.Location = New System.Drawing.Point(200, 88)
        Me.lblDeletedProductCount.Name = "lblDeletedProductCount"
        Me.lblDeletedProductCount.Size = New System.Drawing.Size(80, 17)
        Me.lblDeletedProductCount.TabIndex = 7
        Me.lblDeletedProductCount.Text = "-"
        Me.lblDeletedProductCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProductFragmentCountCaption
        '
        Me.lblProductFragmentCountCaption.AutoSize = True
        Me.lblProductFragmentCountCaption.Location = New System.Drawing.Point(15, 110)
        Me.lblProductFragmentCountCaption.Name = "lblProductFragmentCountCaption"
        Me.lblProductFragmentCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblProductFragmentCountCaption.TabIndex = 8
        Me.lblProductFragmentCountCaption.Text = "Product fragments:"
        '
        'lblProductFragmentCount
        '
        Me.lblProductFragmentCount.Location = New System.Drawing.Point(200, 110)
        Me.lblProductFragmentCount.Name = "lblProductFragmentCount"
        Me.lblProductFragmentCount.Size = New System.Drawing.Size(80, 17)
        Me.lblProductFragmentCount.TabIndex = 9
        Me.lblProductFragmentCount.Text = "-"
        Me.lblProductFragmentCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSectionCountCaption
        '
        Me.lblSectionCountCaption.AutoSize = True
        Me.lblSectionCountCaption.Location = New System.Drawing.Point(15, 132)
        Me.lblSectionCountCaption.Name = "lblSectionCountCaption"
        Me.lblSectionCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblSectionCountCaption.TabIndex = 10
        Me.lblSectionCountCaption.Text = "Sections:"
        '
        'lblSectionCount
        '
        Me.lblSectionCount.Location = New System.Drawing.Point(200, 132)
        Me.lblSectionCount.Name = "lblSectionCount"
        Me.lblSectionCount.Size = New System.Drawing.Size(80, 17)
        Me.lblSectionCount.TabIndex = 11
        Me.lblSectionCount.Text = "-"
        Me.lblSectionCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHiddenSectionCountCaption
        '
        Me.lblHiddenSectionCountCaption.AutoSize = True
        Me.lblHiddenSectionCountCaption.Location = New System.Drawing.Point(15, 154)
        Me.lblHiddenSectionCountCaption.Name = "lblHiddenSectionCountCaption"
        Me.lblHiddenSectionCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblHiddenSectionCountCaption.TabIndex = 12
        Me.lblHiddenSectionCountCaption.Text = "Hidden sections:"
        '
        'lblHiddenSectionCount
        '
        Me.lblHiddenSectionCount.Location = New System.Drawing.Point(200, 154)
        Me.lblHiddenSectionCount.Name = "lblHiddenSectionCount"
        Me.lblHiddenSectionCount.Size = New System.Drawing.Size(80, 17)
        Me.lblHiddenSectionCount.TabIndex = 13
        Me.lblHiddenSectionCount.Text = "-"
        Me.lblHiddenSectionCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDeletedSectionCountCaption
        '
        Me.lblDeletedSectionCountCaption.AutoSize = True
        Me.lblDeletedSectionCountCaption.Location = New System.Drawing.Point(15, 176)
        Me.lblDeletedSectionCountCaption.Name = "lblDeletedSectionCountCaption"
        Me.lblDeletedSectionCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblDeletedSectionCountCaption.TabIndex = 14
        Me.lblDeletedSectionCountCaption.Text = "Deleted sections:"
        '
        'lblDeletedSectionCount
        '
        Me.lblDeletedSectionCount.Location = New System.Drawing.Point(200, 176)
        Me.lblDeletedSectionCount.Name = "lblDeletedSectionCount"
        Me.lblDeletedSectionCount.Size = New System.Drawing.Size(80, 17)
        Me.lblDeletedSectionCount.TabIndex = 15
        Me.lblDeletedSectionCount.Text = "-"
        Me.lblDeletedSectionCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProductPriceEntriesCaption
        '
        Me.lblProductPriceEntriesCaption.AutoSize = True
        Me.lblProductPriceEntriesCaption.Location = New System.Drawing.Point(15, 198)
        Me.lblProductPriceEntriesCaption.Name = "lblProductPriceEntriesCaption"
        Me.lblProductPriceEntriesCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblProductPriceEntriesCaption.TabIndex = 16
        Me.lblProductPriceEntriesCaption.Text = "Product price entries:"
        '
        'lblProductPriceEntries
        '
        Me.lblProductPriceEntries.Location = New System.Drawing.Point(200, 198)
        Me.lblProductPriceEntries.Name = "lblProductPriceEntries"
        Me.lblProductPriceEntries.Size = New System.Drawing.Size(80, 17)
        Me.lblProductPriceEntries.TabIndex = 17
        Me.lblProductPriceEntries.Text = "-"
        Me.lblProductPriceEntries.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblComponentCountCaption
        '
        Me.lblComponentCountCaption.AutoSize = True
        Me.lblComponentCountCaption.Location = New System.Drawing.Point(15, 220)
        Me.lblComponentCountCaption.Name = "lblComponentCountCaption"
        Me.lblComponentCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblComponentCountCaption.TabIndex = 18
        Me.lblComponentCountCaption.Text = "Components:"
        '
        'lblComponentCount
        '
        Me.lblComponentCount.Location = New System.Drawing.Point(200, 220)
        Me.lblComponentCount.Name = "lblComponentCount"
        Me.lblComponentCount.Size = New System.Drawing.Size(80, 17)
        Me.lblComponentCount.TabIndex = 19
        Me.lblComponentCount.Text = "-"
        Me.lblComponentCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAttributeCountCaption
        '
        Me.lblAttributeCountCaption.AutoSize = True
        Me.lblAttributeCountCaption.Location = New System.Drawing.Point(15, 242)
        Me.lblAttributeCountCaption.Name = "lblAttributeCountCaption"
        Me.lblAttributeCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblAttributeCountCaption.TabIndex = 20
        Me.lblAttributeCountCaption.Text = "Attributes:"
        '
        'lblAttributeCount
        '
        Me.lblAttributeCount.Location = New System.Drawing.Point(200, 242)
        Me.lblAttributeCount.Name = "lblAttributeCount"
        Me.lblAttributeCount.Size = New System.Drawing.Size(80, 17)
        Me.lblAttributeCount.TabIndex = 21
        Me.lblAttributeCount.Text = "-"
        Me.lblAttributeCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblChoiceCountCaption
        '
        Me.lblChoiceCountCaption.AutoSize = True
        Me.lblChoiceCountCaption.Location = New System.Drawing.Point(15, 264)
        Me.lblChoiceCountCaption.Name = "lblChoiceCountCaption"
        Me.lblChoiceCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblChoiceCountCaption.TabIndex = 22
        Me.lblChoiceCountCaption.Text = "Choices:"
        '
        'lblChoiceCount
        '
        Me.lblChoiceCount.Location = New System.Drawing.Point(200, 264)
        Me.lblChoiceCount.Name = "lblChoiceCount"
        Me.lblChoiceCount.Size = New System.Drawing.Size(80, 17)
        Me.lblChoiceCount.TabIndex = 23
        Me.lblChoiceCount.Text = "-"
        Me.lblChoiceCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPermutationCountCaption
        '
        Me.lblPermutationCountCaption.AutoSize = True
        Me.lblPermutationCountCaption.Location = New System.Drawing.Point(15, 286)
        Me.lblPermutationCountCaption.Name = "lblPermutationCountCaption"
        Me.lblPermutationCountCaption.Size = New System.Drawing.Size(150, 13)
        Me.lblPermutationCountCaption.TabIndex = 24
        Me.lblPermutationCountCaption.Text = "Permutations:"
        '
        'lblPermutationCount
        '
        Me.lblPermutationCount.Location = New System.Drawing.Point(200, 286)
        Me.lblPermutationCount.Name = "lblPermutationCount"
        Me.lblPermutationCount.Size = New System.Drawing.Size(80, 17)
        Me.lblPermutationCount.TabIndex = 25
        Me.lblPermutationCount.Text = "-"
        Me.lblPermutationCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SellerDeckStatCounter
        '
        Me.ClientSize = New System.Drawing.Size(514, 470)
        Me.Controls.Add(Me.gbStatistics)
        Me.Name = "SellerDeckStatCounter"
        Me.Text = "SellerDeck Statistic Counter"
        Me.Controls.SetChildIndex(Me.gbStatistics, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.gbStatistics.ResumeLayout(False)
        Me.gbStatistics.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbStatistics As System.Windows.Forms.GroupBox
    Friend WithEvents lblProductCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblProductCount As System.Windows.Forms.Label
    Friend WithEvents lblDuplicateCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblDuplicateCount As System.Windows.Forms.Label
    Friend WithEvents lblHiddenProductCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblHiddenProductCount As System.Windows.Forms.Label
    Friend WithEvents lblDeletedProductCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblDeletedProductCount As System.Windows.Forms.Label
    Friend WithEvents lblProductFragmentCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblProductFragmentCount As System.Windows.Forms.Label
    Friend WithEvents lblSectionCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblSectionCount As System.Windows.Forms.Label
    Friend WithEvents lblHiddenSectionCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblHiddenSectionCount As System.Windows.Forms.Label
    Friend WithEvents lblDeletedSectionCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblDeletedSectionCount As System.Windows.Forms.Label
    Friend WithEvents lblProductPriceEntriesCaption As System.Windows.Forms.Label
    Friend WithEvents lblProductPriceEntries As System.Windows.Forms.Label
    Friend WithEvents lblComponentCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblComponentCount As System.Windows.Forms.Label
    Friend WithEvents lblAttributeCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblAttributeCount As System.Windows.Forms.Label
    Friend WithEvents lblChoiceCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblChoiceCount As System.Windows.Forms.Label
    Friend WithEvents lblPermutationCountCaption As System.Windows.Forms.Label
    Friend WithEvents lblPermutationCount As System.Windows.Forms.Label
End Class
