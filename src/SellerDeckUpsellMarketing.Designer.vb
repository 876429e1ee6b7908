<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellerDeckUpsellMarketing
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SellerDeckUpsellMarketing))
        Me.tvLeft = New peldeTro.garvidex.Actinic.BLL.ActinicContentTree
        Me.ContentTreeImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.tvRight = New peldeTro.garvidex.Actinic.BLL.ActinicContentTree
        Me.btnLeftToRight = New System.Windows.Forms.Button
        Me.btnRightToLeft = New System.Windows.Forms.Button
        Me.rbAlsoBought = New System.Windows.Forms.RadioButton
        Me.rbRelatedProducts = New System.Windows.Forms.RadioButton
        Me.cbSubSections = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.rbClear = New System.Windows.Forms.RadioButton
        Me.rbAppend = New System.Windows.Forms.RadioButton
        Me.pnlLoading = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlTopControls.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlLoading.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(606, 29)
        Me.btnCancel.Visible = False
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(491, 29)
        Me.btnProcess.Size = New System.Drawing.Size(109, 23)
        Me.btnProcess.Text = "Load Actinic site"
        Me.btnProcess.Visible = False
        '
        'pnlTopControls
        '
        Me.pnlTopControls.Size = New System.Drawing.Size(1028, 56)
        '
        'lblDatabase
        '
        Me.lblDatabase.Size = New System.Drawing.Size(71, 13)
        Me.lblDatabase.Text = "Selected site:"
        '
        'tvLeft
        '
        Me.tvLeft.BrochureFragments = Nothing
        Me.tvLeft.BrochurePages = Nothing
        Me.tvLeft.CheckBoxes = True
        Me.tvLeft.ImageIndex = 0
        Me.tvLeft.ImageList = Me.ContentTreeImageList
        Me.tvLeft.Location = New System.Drawing.Point(27, 113)
        Me.tvLeft.Name = "tvLeft"
        Me.tvLeft.SelectedImageIndex = 3
        Me.tvLeft.Size = New System.Drawing.Size(386, 533)
        Me.tvLeft.TabIndex = 19
        '
        'ContentTreeImageList
        '
        Me.ContentTreeImageList.ImageStream = CType(resources.GetObject("ContentTreeImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ContentTreeImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ContentTreeImageList.Images.SetKeyName(0, "HomeIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(1, "BrochureIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(2, "CatalogHomeIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(3, "SectionIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(4, "ProductIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(5, "ProductHiddenIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(6, "ProductDuplicateIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(7, "ComponentIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(8, "AttributeIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(9, "ChoiceIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(10, "FragmentIcon.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(11, "HomeIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(12, "BrochureIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(13, "CatalogHomeIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(14, "SectionIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(15, "ProductIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(16, "ProductHiddenIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(17, "ProductDuplicateIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(18, "ComponentIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(19, "AttributeIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(20, "ChoiceIconD.jpg")
        Me.ContentTreeImageList.Images.SetKeyName(21, "FragmentIconD.jpg")
        '
        'tvRight
        '
        Me.tvRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvRight.BrochureFragments = Nothing
        Me.tvRight.BrochurePages = Nothing
        Me.tvRight.CheckBoxes = True
        Me.tvRight.ImageIndex = 0
        Me.tvRight.ImageList = Me.ContentTreeImageList
        Me.tvRight.Location = New System.Drawing.Point(606, 113)
        Me.tvRight.Name = "tvRight"
        Me.tvRight.SelectedImageIndex = 3
        Me.tvRight.Size = New System.Drawing.Size(390, 533)
        Me.tvRight.TabIndex = 20
        '
        'btnLeftToRight
        '
        Me.btnLeftToRight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnLeftToRight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeftToRight.Location = New System.Drawing.Point(435, 287)
        Me.btnLeftToRight.Name = "btnLeftToRight"
        Me.btnLeftToRight.Size = New System.Drawing.Size(153, 61)
        Me.btnLeftToRight.TabIndex = 21
        Me.btnLeftToRight.Text = "------>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "assign from left to right"
        Me.btnLeftToRight.UseVisualStyleBackColor = True
        '
        'btnRightToLeft
        '
        Me.btnRightToLeft.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnRightToLeft.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRightToLeft.Location = New System.Drawing.Point(435, 361)
        Me.btnRightToLeft.Name = "btnRightToLeft"
        Me.btnRightToLeft.Size = New System.Drawing.Size(151, 61)
        Me.btnRightToLeft.TabIndex = 22
        Me.btnRightToLeft.Text = "<-------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "assign from right to left"
        Me.btnRightToLeft.UseVisualStyleBackColor = True
        '
        'rbAlsoBought
        '
        Me.rbAlsoBought.AutoSize = True
        Me.rbAlsoBought.Checked = True
        Me.rbAlsoBought.Location = New System.Drawing.Point(13, 15)
        Me.rbAlsoBought.Name = "rbAlsoBought"
        Me.rbAlsoBought.Size = New System.Drawing.Size(82, 17)
        Me.rbAlsoBought.TabIndex = 23
        Me.rbAlsoBought.TabStop = True
        Me.rbAlsoBought.Text = "Also Bought"
        Me.rbAlsoBought.UseVisualStyleBackColor = True
        '
        'rbRelatedProducts
        '
        Me.rbRelatedProducts.AutoSize = True
        Me.rbRelatedProducts.Location = New System.Drawing.Point(13, 41)
        Me.rbRelatedProducts.Name = "rbRelatedProducts"
        Me.rbRelatedProducts.Size = New System.Drawing.Size(107, 17)
        Me.rbRelatedProducts.TabIndex = 24
        Me.rbRelatedProducts.Text = "Related Products"
        Me.rbRelatedProducts.UseVisualStyleBackColor = True
        '
        'cbSubSections
        '
        Me.cbSubSections.AutoSize = True
        Me.cbSubSections.Location = New System.Drawing.Point(27, 86)
        Me.cbSubSections.Name = "cbSubSections"
        Me.cbSubSections.Size = New System.Drawing.Size(143, 17)
        Me.cbSubSections.TabIndex = 25
        Me.cbSubSections.Text = "Auto-check sub-sections"
        Me.cbSubSections.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(606, 86)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(143, 17)
        Me.CheckBox1.TabIndex = 26
        Me.CheckBox1.Text = "Auto-check sub-sections"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SplitContainer1.Location = New System.Drawing.Point(435, 124)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbRelatedProducts)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbAlsoBought)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.rbClear)
        Me.SplitContainer1.Panel2.Controls.Add(Me.rbAppend)
        Me.SplitContainer1.Size = New System.Drawing.Size(153, 157)
        Me.SplitContainer1.SplitterDistance = 78
        Me.SplitContainer1.TabIndex = 28
        '
        'rbClear
        '
        Me.rbClear.AutoSize = True
        Me.rbClear.Location = New System.Drawing.Point(13, 41)
        Me.rbClear.Name = "rbClear"
        Me.rbClear.Size = New System.Drawing.Size(106, 17)
        Me.rbClear.TabIndex = 1
        Me.rbClear.Text = "Clear list and add"
        Me.rbClear.UseVisualStyleBackColor = True
        '
        'rbAppend
        '
        Me.rbAppend.AutoSize = True
        Me.rbAppend.Checked = True
        Me.rbAppend.Location = New System.Drawing.Point(13, 14)
        Me.rbAppend.Name = "rbAppend"
        Me.rbAppend.Size = New System.Drawing.Size(89, 17)
        Me.rbAppend.TabIndex = 0
        Me.rbAppend.TabStop = True
        Me.rbAppend.Text = "Append to list"
        Me.rbAppend.UseVisualStyleBackColor = True
        '
        'pnlLoading
        '
        Me.pnlLoading.Controls.Add(Me.Label1)
        Me.pnlLoading.Controls.Add(Me.PictureBox1)
        Me.pnlLoading.Location = New System.Drawing.Point(256, 361)
        Me.pnlLoading.Name = "pnlLoading"
        Me.pnlLoading.Size = New System.Drawing.Size(441, 235)
        Me.pnlLoading.TabIndex = 29
        Me.pnlLoading.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(195, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SellerDeck data loading......" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This may take a few minutes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(65, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(89, 77)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(432, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Select operation:"
        '
        'SellerDeckUpsellMarketing
        '
        Me.ClientSize = New System.Drawing.Size(1028, 684)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.tvLeft)
        Me.Controls.Add(Me.pnlLoading)
        Me.Controls.Add(Me.tvRight)
        Me.Controls.Add(Me.btnLeftToRight)
        Me.Controls.Add(Me.btnRightToLeft)
        Me.Controls.Add(Me.cbSubSections)
        Me.Name = "SellerDeckUpsellMarketing"
        Me.Text = "SellerDeck Upsell Manager"
        Me.Controls.SetChildIndex(Me.cbSubSections, 0)
        Me.Controls.SetChildIndex(Me.pnlTopControls, 0)
        Me.Controls.SetChildIndex(Me.btnRightToLeft, 0)
        Me.Controls.SetChildIndex(Me.btnLeftToRight, 0)
        Me.Controls.SetChildIndex(Me.tvRight, 0)
        Me.Controls.SetChildIndex(Me.pnlLoading, 0)
        Me.Controls.SetChildIndex(Me.tvLeft, 0)
        Me.Controls.SetChildIndex(Me.CheckBox1, 0)
        Me.Controls.SetChildIndex(Me.SplitContainer1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.pnlTopControls.ResumeLayout(False)
        Me.pnlTopControls.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlLoading.ResumeLayout(False)
        Me.pnlLoading.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tvLeft As peldeTro.garvidex.Actinic.BLL.ActinicContentTree
    Friend WithEvents tvRight As peldeTro.garvidex.Actinic.BLL.ActinicContentTree
    Friend WithEvents btnLeftToRight As System.Windows.Forms.Button
    Friend WithEvents btnRightToLeft As System.Windows.Forms.Button
    Friend WithEvents rbAlsoBought As System.Windows.Forms.RadioButton
    Friend WithEvents rbRelatedProducts As System.Windows.Forms.RadioButton
    Friend WithEvents cbSubSections As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ContentTreeImageList As System.Windows.Forms.ImageList
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents rbClear As System.Windows.Forms.RadioButton
    Friend WithEvents rbAppend As System.Windows.Forms.RadioButton
    Friend WithEvents pnlLoading As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
