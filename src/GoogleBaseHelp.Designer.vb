<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GoogleBaseHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GoogleBaseHelp))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.lblInfo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblHiddenProducts = New System.Windows.Forms.Label
        Me.lblDeletedProducts = New System.Windows.Forms.Label
        Me.lblAdditionalProces = New System.Windows.Forms.Label
        Me.lblChoices = New System.Windows.Forms.Label
        Me.lblAttributes = New System.Windows.Forms.Label
        Me.lblComponents = New System.Windows.Forms.Label
        Me.lblProductFragments = New System.Windows.Forms.Label
        Me.lblDeletedSections = New System.Windows.Forms.Label
        Me.lblHiddenSections = New System.Windows.Forms.Label
        Me.lblProducts = New System.Windows.Forms.Label
        Me.lblSections = New System.Windows.Forms.Label
        Me.lblDuplicateProducts = New System.Windows.Forms.Label
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(422, 240)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(5, 19)
        Me.lblInfo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(355, 13)
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = "The following is a simple guide to explain each of the functions of this tool."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 45)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(560, 156)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'lblHiddenProducts
        '
        Me.lblHiddenProducts.AutoSize = True
        Me.lblHiddenProducts.Location = New System.Drawing.Point(24, 54)
        Me.lblHiddenProducts.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHiddenProducts.Name = "lblHiddenProducts"
        Me.lblHiddenProducts.Size = New System.Drawing.Size(0, 13)
        Me.lblHiddenProducts.TabIndex = 71
        '
        'lblDeletedProducts
        '
        Me.lblDeletedProducts.AutoSize = True
        Me.lblDeletedProducts.Location = New System.Drawing.Point(24, 76)
        Me.lblDeletedProducts.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDeletedProducts.Name = "lblDeletedProducts"
        Me.lblDeletedProducts.Size = New System.Drawing.Size(0, 13)
        Me.lblDeletedProducts.TabIndex = 72
        '
        'lblAdditionalProces
        '
        Me.lblAdditionalProces.AutoSize = True
        Me.lblAdditionalProces.Location = New System.Drawing.Point(24, 252)
        Me.lblAdditionalProces.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAdditionalProces.Name = "lblAdditionalProces"
        Me.lblAdditionalProces.Size = New System.Drawing.Size(0, 13)
        Me.lblAdditionalProces.TabIndex = 80
        '
        'lblChoices
        '
        Me.lblChoices.AutoSize = True
        Me.lblChoices.Location = New System.Drawing.Point(24, 229)
        Me.lblChoices.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblChoices.Name = "lblChoices"
        Me.lblChoices.Size = New System.Drawing.Size(0, 13)
        Me.lblChoices.TabIndex = 79
        '
        'lblAttributes
        '
        Me.lblAttributes.AutoSize = True
        Me.lblAttributes.Location = New System.Drawing.Point(24, 206)
        Me.lblAttributes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAttributes.Name = "lblAttributes"
        Me.lblAttributes.Size = New System.Drawing.Size(0, 13)
        Me.lblAttributes.TabIndex = 78
        '
        'lblComponents
        '
        Me.lblComponents.AutoSize = True
        Me.lblComponents.Location = New System.Drawing.Point(24, 184)
        Me.lblComponents.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblComponents.Name = "lblComponents"
        Me.lblComponents.Size = New System.Drawing.Size(0, 13)
        Me.lblComponents.TabIndex = 77
        '
        'lblProductFragments
        '
        Me.lblProductFragments.AutoSize = True
        Me.lblProductFragments.Location = New System.Drawing.Point(24, 161)
        Me.lblProductFragments.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblProductFragments.Name = "lblProductFragments"
        Me.lblProductFragments.Size = New System.Drawing.Size(0, 13)
        Me.lblProductFragments.TabIndex = 76
        '
        'lblDeletedSections
        '
        Me.lblDeletedSections.AutoSize = True
        Me.lblDeletedSections.Location = New System.Drawing.Point(24, 139)
        Me.lblDeletedSections.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDeletedSections.Name = "lblDeletedSections"
        Me.lblDeletedSections.Size = New System.Drawing.Size(0, 13)
        Me.lblDeletedSections.TabIndex = 75
        '
        'lblHiddenSections
        '
        Me.lblHiddenSections.AutoSize = True
        Me.lblHiddenSections.Location = New System.Drawing.Point(24, 120)
        Me.lblHiddenSections.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHiddenSections.Name = "lblHiddenSections"
        Me.lblHiddenSections.Size = New System.Drawing.Size(0, 13)
        Me.lblHiddenSections.TabIndex = 74
        '
        'lblProducts
        '
        Me.lblProducts.AutoSize = True
        Me.lblProducts.Location = New System.Drawing.Point(24, 12)
        Me.lblProducts.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblProducts.Name = "lblProducts"
        Me.lblProducts.Size = New System.Drawing.Size(0, 13)
        Me.lblProducts.TabIndex = 69
        '
        'lblSections
        '
        Me.lblSections.AutoSize = True
        Me.lblSections.Location = New System.Drawing.Point(24, 98)
        Me.lblSections.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSections.Name = "lblSections"
        Me.lblSections.Size = New System.Drawing.Size(0, 13)
        Me.lblSections.TabIndex = 73
        '
        'lblDuplicateProducts
        '
        Me.lblDuplicateProducts.AutoSize = True
        Me.lblDuplicateProducts.Location = New System.Drawing.Point(24, 32)
        Me.lblDuplicateProducts.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDuplicateProducts.Name = "lblDuplicateProducts"
        Me.lblDuplicateProducts.Size = New System.Drawing.Size(0, 13)
        Me.lblDuplicateProducts.TabIndex = 70
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'GoogleBaseHelp
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(580, 281)
        Me.Controls.Add(Me.lblHiddenProducts)
        Me.Controls.Add(Me.lblDeletedProducts)
        Me.Controls.Add(Me.lblAdditionalProces)
        Me.Controls.Add(Me.lblChoices)
        Me.Controls.Add(Me.lblAttributes)
        Me.Controls.Add(Me.lblComponents)
        Me.Controls.Add(Me.lblProductFragments)
        Me.Controls.Add(Me.lblDeletedSections)
        Me.Controls.Add(Me.lblHiddenSections)
        Me.Controls.Add(Me.lblProducts)
        Me.Controls.Add(Me.lblSections)
        Me.Controls.Add(Me.lblDuplicateProducts)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GoogleBaseHelp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SellerDeck Google Base Tool Help"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHiddenProducts As System.Windows.Forms.Label
    Friend WithEvents lblDeletedProducts As System.Windows.Forms.Label
    Friend WithEvents lblAdditionalProces As System.Windows.Forms.Label
    Friend WithEvents lblChoices As System.Windows.Forms.Label
    Friend WithEvents lblAttributes As System.Windows.Forms.Label
    Friend WithEvents lblComponents As System.Windows.Forms.Label
    Friend WithEvents lblProductFragments As System.Windows.Forms.Label
    Friend WithEvents lblDeletedSections As System.Windows.Forms.Label
    Friend WithEvents lblHiddenSections As System.Windows.Forms.Label
    Friend WithEvents lblProducts As System.Windows.Forms.Label
    Friend WithEvents lblSections As System.Windows.Forms.Label
    Friend WithEvents lblDuplicateProducts As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
