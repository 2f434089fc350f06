<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ver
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.product = New System.Windows.Forms.Label
        Me.version = New System.Windows.Forms.Label
        Me.okbtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'product
        '
        Me.product.AutoSize = True
        Me.product.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product.Location = New System.Drawing.Point(24, 20)
        Me.product.Name = "product"
        Me.product.Size = New System.Drawing.Size(0, 20)
        Me.product.TabIndex = 0
        '
        'version
        '
        Me.version.AutoSize = True
        Me.version.Location = New System.Drawing.Point(25, 52)
        Me.version.Name = "version"
        Me.version.Size = New System.Drawing.Size(0, 13)
        Me.version.TabIndex = 1
        '
        'okbtn
        '
        Me.okbtn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.okbtn.Location = New System.Drawing.Point(177, 84)
        Me.okbtn.Name = "okbtn"
        Me.okbtn.Size = New System.Drawing.Size(75, 25)
        Me.okbtn.TabIndex = 2
        Me.okbtn.Text = "OK"
        Me.okbtn.UseVisualStyleBackColor = True
        '
        'ver
        '
        Me.AcceptButton = Me.okbtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 121)
        Me.Controls.Add(Me.product)
        Me.Controls.Add(Me.version)
        Me.Controls.Add(Me.okbtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ver"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Version details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents product As System.Windows.Forms.Label
    Friend WithEvents version As System.Windows.Forms.Label
    Friend WithEvents okbtn As System.Windows.Forms.Button

End Class
