<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportingHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportingHelp))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblHiddenProducts = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lblDeletedProducts = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.lblAdditionalProces = New System.Windows.Forms.Label()
        Me.lblChoices = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.lblAttributes = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblComponents = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.lblProductFragments = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblDeletedSections = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.lblHiddenSections = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lblProducts = New System.Windows.Forms.Label()
        Me.lblSections = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lblDuplicateProducts = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(562, 295)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(195, 36)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(4, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 28)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(101, 4)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(89, 28)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(32, 33)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(531, 17)
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = "The following is a simple guide to explain each of the statistics reported by thi" & _
    "s tool."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(700, 204)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'lblHiddenProducts
        '
        Me.lblHiddenProducts.AutoSize = True
        Me.lblHiddenProducts.Location = New System.Drawing.Point(32, 67)
        Me.lblHiddenProducts.Name = "lblHiddenProducts"
        Me.lblHiddenProducts.Size = New System.Drawing.Size(0, 17)
        Me.lblHiddenProducts.TabIndex = 71
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.ProductIconD
        Me.PictureBox4.Location = New System.Drawing.Point(9, 117)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox4.TabIndex = 60
        Me.PictureBox4.TabStop = False
        '
        'lblDeletedProducts
        '
        Me.lblDeletedProducts.AutoSize = True
        Me.lblDeletedProducts.Location = New System.Drawing.Point(32, 94)
        Me.lblDeletedProducts.Name = "lblDeletedProducts"
        Me.lblDeletedProducts.Size = New System.Drawing.Size(0, 17)
        Me.lblDeletedProducts.TabIndex = 72
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.ComponentIcon
        Me.PictureBox9.Location = New System.Drawing.Point(7, 204)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox9.TabIndex = 65
        Me.PictureBox9.TabStop = False
        '
        'lblAdditionalProces
        '
        Me.lblAdditionalProces.AutoSize = True
        Me.lblAdditionalProces.Location = New System.Drawing.Point(32, 310)
        Me.lblAdditionalProces.Name = "lblAdditionalProces"
        Me.lblAdditionalProces.Size = New System.Drawing.Size(0, 17)
        Me.lblAdditionalProces.TabIndex = 80
        '
        'lblChoices
        '
        Me.lblChoices.AutoSize = True
        Me.lblChoices.Location = New System.Drawing.Point(32, 282)
        Me.lblChoices.Name = "lblChoices"
        Me.lblChoices.Size = New System.Drawing.Size(0, 17)
        Me.lblChoices.TabIndex = 79
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.FragmentIcon
        Me.PictureBox8.Location = New System.Drawing.Point(7, 190)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(18, 22)
        Me.PictureBox8.TabIndex = 64
        Me.PictureBox8.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.AttributeIcon
        Me.PictureBox10.Location = New System.Drawing.Point(6, 222)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(18, 21)
        Me.PictureBox10.TabIndex = 66
        Me.PictureBox10.TabStop = False
        '
        'lblAttributes
        '
        Me.lblAttributes.AutoSize = True
        Me.lblAttributes.Location = New System.Drawing.Point(32, 254)
        Me.lblAttributes.Name = "lblAttributes"
        Me.lblAttributes.Size = New System.Drawing.Size(0, 17)
        Me.lblAttributes.TabIndex = 78
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.ProductIcon
        Me.PictureBox1.Location = New System.Drawing.Point(9, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox1.TabIndex = 57
        Me.PictureBox1.TabStop = False
        '
        'lblComponents
        '
        Me.lblComponents.AutoSize = True
        Me.lblComponents.Location = New System.Drawing.Point(32, 226)
        Me.lblComponents.Name = "lblComponents"
        Me.lblComponents.Size = New System.Drawing.Size(0, 17)
        Me.lblComponents.TabIndex = 77
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.SectionIconD
        Me.PictureBox7.Location = New System.Drawing.Point(8, 169)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(18, 21)
        Me.PictureBox7.TabIndex = 63
        Me.PictureBox7.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.ChoiceIcon
        Me.PictureBox11.Location = New System.Drawing.Point(7, 242)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(18, 13)
        Me.PictureBox11.TabIndex = 67
        Me.PictureBox11.TabStop = False
        '
        'lblProductFragments
        '
        Me.lblProductFragments.AutoSize = True
        Me.lblProductFragments.Location = New System.Drawing.Point(32, 198)
        Me.lblProductFragments.Name = "lblProductFragments"
        Me.lblProductFragments.Size = New System.Drawing.Size(0, 17)
        Me.lblProductFragments.TabIndex = 76
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.ProductDuplicateIcon
        Me.PictureBox2.Location = New System.Drawing.Point(9, 80)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox2.TabIndex = 58
        Me.PictureBox2.TabStop = False
        '
        'lblDeletedSections
        '
        Me.lblDeletedSections.AutoSize = True
        Me.lblDeletedSections.Location = New System.Drawing.Point(32, 171)
        Me.lblDeletedSections.Name = "lblDeletedSections"
        Me.lblDeletedSections.Size = New System.Drawing.Size(0, 17)
        Me.lblDeletedSections.TabIndex = 75
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.SectionHiddenIconD
        Me.PictureBox6.Location = New System.Drawing.Point(8, 151)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(18, 21)
        Me.PictureBox6.TabIndex = 62
        Me.PictureBox6.TabStop = False
        '
        'lblHiddenSections
        '
        Me.lblHiddenSections.AutoSize = True
        Me.lblHiddenSections.Location = New System.Drawing.Point(32, 148)
        Me.lblHiddenSections.Name = "lblHiddenSections"
        Me.lblHiddenSections.Size = New System.Drawing.Size(0, 17)
        Me.lblHiddenSections.TabIndex = 74
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.ProductHiddenIcon
        Me.PictureBox3.Location = New System.Drawing.Point(8, 98)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox3.TabIndex = 59
        Me.PictureBox3.TabStop = False
        '
        'lblProducts
        '
        Me.lblProducts.AutoSize = True
        Me.lblProducts.Location = New System.Drawing.Point(32, 15)
        Me.lblProducts.Name = "lblProducts"
        Me.lblProducts.Size = New System.Drawing.Size(0, 17)
        Me.lblProducts.TabIndex = 69
        '
        'lblSections
        '
        Me.lblSections.AutoSize = True
        Me.lblSections.Location = New System.Drawing.Point(32, 121)
        Me.lblSections.Name = "lblSections"
        Me.lblSections.Size = New System.Drawing.Size(0, 17)
        Me.lblSections.TabIndex = 73
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.SectionIcon
        Me.PictureBox5.Location = New System.Drawing.Point(8, 134)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(18, 19)
        Me.PictureBox5.TabIndex = 61
        Me.PictureBox5.TabStop = False
        '
        'lblDuplicateProducts
        '
        Me.lblDuplicateProducts.AutoSize = True
        Me.lblDuplicateProducts.Location = New System.Drawing.Point(32, 39)
        Me.lblDuplicateProducts.Name = "lblDuplicateProducts"
        Me.lblDuplicateProducts.Size = New System.Drawing.Size(0, 17)
        Me.lblDuplicateProducts.TabIndex = 70
        '
        'ReportingHelp
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(773, 346)
        Me.Controls.Add(Me.lblHiddenProducts)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.lblDeletedProducts)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.lblAdditionalProces)
        Me.Controls.Add(Me.lblChoices)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.lblAttributes)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblComponents)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.lblProductFragments)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblDeletedSections)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.lblHiddenSections)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.lblProducts)
        Me.Controls.Add(Me.lblSections)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.lblDuplicateProducts)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReportingHelp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SellerDeck Statistic Reporting Help"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHiddenProducts As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDeletedProducts As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAdditionalProces As System.Windows.Forms.Label
    Friend WithEvents lblChoices As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAttributes As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblComponents As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents lblProductFragments As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDeletedSections As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblHiddenSections As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblProducts As System.Windows.Forms.Label
    Friend WithEvents lblSections As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDuplicateProducts As System.Windows.Forms.Label
End Class
