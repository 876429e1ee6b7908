<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
	    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
	    Me.Label1 = New System.Windows.Forms.Label
	    Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
	    Me.Label2 = New System.Windows.Forms.Label
	    Me.Label3 = New System.Windows.Forms.Label
	    Me.btnSave = New System.Windows.Forms.Button
	    Me.btnCancel = New System.Windows.Forms.Button
	    Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
	    Me.Label4 = New System.Windows.Forms.Label
	    Me.Label5 = New System.Windows.Forms.Label
	    CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
	    CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
	    Me.SuspendLayout()
	    '
	    'Label1
	    '
	    Me.Label1.AutoSize = True
	    Me.Label1.Location = New System.Drawing.Point(12, 9)
	    Me.Label1.Name = "Label1"
	    Me.Label1.Size = New System.Drawing.Size(264, 13)
	    Me.Label1.TabIndex = 0
	    Me.Label1.Text = "Make the required changes to the global settings here:"
	    '
	    'NumericUpDown1
	    '
	    Me.NumericUpDown1.Location = New System.Drawing.Point(55, 67)
	    Me.NumericUpDown1.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
	    Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
	    Me.NumericUpDown1.Name = "NumericUpDown1"
	    Me.NumericUpDown1.Size = New System.Drawing.Size(64, 20)
	    Me.NumericUpDown1.TabIndex = 1
	    Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
	    '
	    'Label2
	    '
	    Me.Label2.AutoSize = True
	    Me.Label2.Location = New System.Drawing.Point(52, 51)
	    Me.Label2.Name = "Label2"
	    Me.Label2.Size = New System.Drawing.Size(307, 13)
	    Me.Label2.TabIndex = 2
	    Me.Label2.Text = "Select default number of days between start date and end date:"
	    '
	    'Label3
	    '
	    Me.Label3.AutoSize = True
	    Me.Label3.Location = New System.Drawing.Point(136, 73)
	    Me.Label3.Name = "Label3"
	    Me.Label3.Size = New System.Drawing.Size(29, 13)
	    Me.Label3.TabIndex = 3
	    Me.Label3.Text = "days"
	    '
	    'btnSave
	    '
	    Me.btnSave.Location = New System.Drawing.Point(55, 156)
	    Me.btnSave.Name = "btnSave"
	    Me.btnSave.Size = New System.Drawing.Size(110, 23)
	    Me.btnSave.TabIndex = 4
	    Me.btnSave.Text = "Save changes"
	    Me.btnSave.UseVisualStyleBackColor = True
	    '
	    'btnCancel
	    '
	    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
	    Me.btnCancel.Location = New System.Drawing.Point(184, 155)
	    Me.btnCancel.Name = "btnCancel"
	    Me.btnCancel.Size = New System.Drawing.Size(75, 23)
	    Me.btnCancel.TabIndex = 5
	    Me.btnCancel.Text = "Cancel"
	    Me.btnCancel.UseVisualStyleBackColor = True
	    '
	    'NumericUpDown2
	    '
	    Me.NumericUpDown2.Location = New System.Drawing.Point(55, 122)
	    Me.NumericUpDown2.Maximum = New Decimal(New Integer() {1825, 0, 0, 0})
	    Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
	    Me.NumericUpDown2.Name = "NumericUpDown2"
	    Me.NumericUpDown2.Size = New System.Drawing.Size(64, 20)
	    Me.NumericUpDown2.TabIndex = 6
	    Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
	    '
	    'Label4
	    '
	    Me.Label4.AutoSize = True
	    Me.Label4.Location = New System.Drawing.Point(139, 128)
	    Me.Label4.Name = "Label4"
	    Me.Label4.Size = New System.Drawing.Size(29, 13)
	    Me.Label4.TabIndex = 7
	    Me.Label4.Text = "days"
	    '
	    'Label5
	    '
	    Me.Label5.AutoSize = True
	    Me.Label5.Location = New System.Drawing.Point(55, 103)
	    Me.Label5.Name = "Label5"
	    Me.Label5.Size = New System.Drawing.Size(301, 13)
	    Me.Label5.TabIndex = 8
	    Me.Label5.Text = "Select the default HISTORY days to report on customer orders"
	    '
	    'Settings
	    '
	    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
	    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
	    Me.CancelButton = Me.btnCancel
	    Me.ClientSize = New System.Drawing.Size(474, 234)
	    Me.ControlBox = False
	    Me.Controls.Add(Me.Label5)
	    Me.Controls.Add(Me.Label4)
	    Me.Controls.Add(Me.NumericUpDown2)
	    Me.Controls.Add(Me.btnCancel)
	    Me.Controls.Add(Me.btnSave)
	    Me.Controls.Add(Me.Label3)
	    Me.Controls.Add(Me.Label2)
	    Me.Controls.Add(Me.NumericUpDown1)
	    Me.Controls.Add(Me.Label1)
	    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
	    Me.MaximizeBox = False
	    Me.MinimizeBox = False
	    Me.Name = "Settings"
	    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
	    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
	    Me.Text = "garvidex Actinic settings"
	    Me.TopMost = True
	    CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
	    CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
	    Me.ResumeLayout(False)
	    Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
