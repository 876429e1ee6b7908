<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CyviTiaProductReferenceForm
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
        Me.tbProductReferences = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tbProductReferences
        '
        Me.tbProductReferences.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tbProductReferences.Location = New System.Drawing.Point(0, 85)
        Me.tbProductReferences.Multiline = True
        Me.tbProductReferences.Name = "tbProductReferences"
        Me.tbProductReferences.Size = New System.Drawing.Size(513, 234)
        Me.tbProductReferences.TabIndex = 0
        Me.tbProductReferences.Text = "Ref1, Ref2, Ref3, Ref4, Ref5"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(327, 55)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(161, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Save and Return"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(373, 39)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Please ensure that you enter a string of comma separated product references:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e.g.   ProductRef1,Prod" & _
            "uctref2,ProductRef3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'BriroLorProductReferenceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(513, 319)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tbProductReferences)
        Me.Name = "BriroLorProductReferenceForm"
        Me.Text = "Edit Product References for Stock Report here"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbProductReferences As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
