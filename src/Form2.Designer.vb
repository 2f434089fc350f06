<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.netname = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.netkey = New System.Windows.Forms.TextBox
        Me.startbtn = New System.Windows.Forms.Button
        Me.answer = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Network name (SSID) :"
        '
        'netname
        '
        Me.netname.Location = New System.Drawing.Point(180, 24)
        Me.netname.Name = "netname"
        Me.netname.Size = New System.Drawing.Size(180, 20)
        Me.netname.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Key (8 characters or more) :"
        '
        'netkey
        '
        Me.netkey.Location = New System.Drawing.Point(180, 58)
        Me.netkey.Name = "netkey"
        Me.netkey.Size = New System.Drawing.Size(180, 20)
        Me.netkey.TabIndex = 3
        Me.netkey.UseSystemPasswordChar = True
        '
        'startbtn
        '
        Me.startbtn.Location = New System.Drawing.Point(273, 94)
        Me.startbtn.Name = "startbtn"
        Me.startbtn.Size = New System.Drawing.Size(87, 34)
        Me.startbtn.TabIndex = 4
        Me.startbtn.Text = "Start"
        Me.startbtn.UseVisualStyleBackColor = True
        '
        'answer
        '
        Me.answer.Location = New System.Drawing.Point(24, 140)
        Me.answer.Name = "answer"
        Me.answer.Size = New System.Drawing.Size(336, 60)
        Me.answer.TabIndex = 5
        '
        'Form2
        '
        Me.AcceptButton = Me.startbtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 212)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.netname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.netkey)
        Me.Controls.Add(Me.startbtn)
        Me.Controls.Add(Me.answer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Start Hotspot"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents netname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents netkey As System.Windows.Forms.TextBox
    Friend WithEvents startbtn As System.Windows.Forms.Button
    Friend WithEvents answer As System.Windows.Forms.Label

End Class
