<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.closebtn = New System.Windows.Forms.Button
        Me.start = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ssid = New System.Windows.Forms.Label
        Me.clientss = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DevelopersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VersionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShareInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitWithoutAnyConditionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DevelopersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.picload = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.loading = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label1.Location = New System.Drawing.Point(66, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(393, 31)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Welcome to Easy Hotspot Tool "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 20)
        Me.Label3.TabIndex = 3
        '
        'closebtn
        '
        Me.closebtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.closebtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.closebtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.closebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.closebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.closebtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.closebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closebtn.Location = New System.Drawing.Point(424, 380)
        Me.closebtn.Name = "closebtn"
        Me.closebtn.Size = New System.Drawing.Size(100, 35)
        Me.closebtn.TabIndex = 5
        Me.closebtn.Text = "Close"
        Me.closebtn.UseVisualStyleBackColor = False
        '
        'start
        '
        Me.start.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.start.Cursor = System.Windows.Forms.Cursors.Hand
        Me.start.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.start.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.start.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.start.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.start.Location = New System.Drawing.Point(420, 378)
        Me.start.Name = "start"
        Me.start.Size = New System.Drawing.Size(107, 35)
        Me.start.TabIndex = 6
        Me.start.Text = "Start"
        Me.start.UseVisualStyleBackColor = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(6, 396)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(232, 17)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Why I am unable to create hotspot?"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Gray
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(189, 243)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Click Check to Continue"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Button3.Location = New System.Drawing.Point(201, 274)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 34)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Check"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'ssid
        '
        Me.ssid.AutoSize = True
        Me.ssid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ssid.Location = New System.Drawing.Point(246, 338)
        Me.ssid.Name = "ssid"
        Me.ssid.Size = New System.Drawing.Size(51, 17)
        Me.ssid.TabIndex = 12
        Me.ssid.Text = "Label6"
        '
        'clientss
        '
        Me.clientss.AutoSize = True
        Me.clientss.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clientss.Location = New System.Drawing.Point(246, 372)
        Me.clientss.Name = "clientss"
        Me.clientss.Size = New System.Drawing.Size(51, 17)
        Me.clientss.TabIndex = 13
        Me.clientss.Text = "Label7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(100, 338)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 51)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "SSID                     :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clients Connecte" & _
            "d:"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(235, 397)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox1.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox1.TabIndex = 15
        Me.CheckBox1.Text = "Close without doing Hotspot off"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.MoreToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(538, 24)
        Me.MenuStrip1.TabIndex = 17
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DevelopersToolStripMenuItem1, Me.VersionToolStripMenuItem1})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        Me.AboutToolStripMenuItem.ToolTipText = "Get info about this product"
        '
        'DevelopersToolStripMenuItem1
        '
        Me.DevelopersToolStripMenuItem1.Name = "DevelopersToolStripMenuItem1"
        Me.DevelopersToolStripMenuItem1.Size = New System.Drawing.Size(132, 22)
        Me.DevelopersToolStripMenuItem1.Text = "Developers"
        Me.DevelopersToolStripMenuItem1.ToolTipText = "Get the info about developers"
        '
        'VersionToolStripMenuItem1
        '
        Me.VersionToolStripMenuItem1.Name = "VersionToolStripMenuItem1"
        Me.VersionToolStripMenuItem1.Size = New System.Drawing.Size(132, 22)
        Me.VersionToolStripMenuItem1.Text = "Version"
        Me.VersionToolStripMenuItem1.ToolTipText = "Version details"
        '
        'MoreToolStripMenuItem
        '
        Me.MoreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShareInternetToolStripMenuItem, Me.ExitWithoutAnyConditionToolStripMenuItem})
        Me.MoreToolStripMenuItem.Name = "MoreToolStripMenuItem"
        Me.MoreToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.MoreToolStripMenuItem.Text = "More"
        Me.MoreToolStripMenuItem.ToolTipText = "More options"
        '
        'ShareInternetToolStripMenuItem
        '
        Me.ShareInternetToolStripMenuItem.Name = "ShareInternetToolStripMenuItem"
        Me.ShareInternetToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ShareInternetToolStripMenuItem.Text = "Share Internet "
        Me.ShareInternetToolStripMenuItem.ToolTipText = "Get help about sharing internet with connected systems if your machine is connecte" & _
            "d with Internet"
        '
        'ExitWithoutAnyConditionToolStripMenuItem
        '
        Me.ExitWithoutAnyConditionToolStripMenuItem.Name = "ExitWithoutAnyConditionToolStripMenuItem"
        Me.ExitWithoutAnyConditionToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ExitWithoutAnyConditionToolStripMenuItem.Text = "Exit without any condition"
        Me.ExitWithoutAnyConditionToolStripMenuItem.ToolTipText = "Closes this tool without any condition,This may leave virtual hotspot in running " & _
            "condition"
        '
        'VersionToolStripMenuItem
        '
        Me.VersionToolStripMenuItem.Name = "VersionToolStripMenuItem"
        Me.VersionToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.VersionToolStripMenuItem.Text = "Version"
        '
        'DevelopersToolStripMenuItem
        '
        Me.DevelopersToolStripMenuItem.Name = "DevelopersToolStripMenuItem"
        Me.DevelopersToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.DevelopersToolStripMenuItem.Text = "Developers"
        '
        'picload
        '
        Me.picload.Image = My.Resources.Resources.bart
        Me.picload.InitialImage = Nothing
        Me.picload.Location = New System.Drawing.Point(185, 245)
        Me.picload.Name = "picload"
        Me.picload.Size = New System.Drawing.Size(125, 79)
        Me.picload.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picload.TabIndex = 18
        Me.picload.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox1.Image = My.Resources.Resources.anmm
        Me.PictureBox1.Location = New System.Drawing.Point(103, 82)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(294, 158)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'loading
        '
        Me.loading.AutoSize = True
        Me.loading.Location = New System.Drawing.Point(217, 327)
        Me.loading.Name = "loading"
        Me.loading.Size = New System.Drawing.Size(60, 13)
        Me.loading.TabIndex = 19
        Me.loading.Text = "Loading....."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(538, 424)
        Me.Controls.Add(Me.loading)
        Me.Controls.Add(Me.picload)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.clientss)
        Me.Controls.Add(Me.ssid)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.start)
        Me.Controls.Add(Me.closebtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "Welcome to Easy Hotspot"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents closebtn As System.Windows.Forms.Button
    Friend WithEvents start As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ssid As System.Windows.Forms.Label
    Friend WithEvents clientss As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DevelopersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DevelopersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareInternetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitWithoutAnyConditionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picload As System.Windows.Forms.PictureBox
    Friend WithEvents loading As System.Windows.Forms.Label

End Class
