<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents OkButton As Button
    Friend WithEvents LogoPictureBox As PictureBox
    Friend WithEvents CopyrightLabel As Label
    Friend WithEvents VersionLabel As Label
    Friend WithEvents ProductLabel As Label
    Friend WithEvents DescriptionLabel As Label
    Friend WithEvents LayoutPanel As FlowLayoutPanel
    Friend WithEvents WebsiteLink As LinkLabel

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm))
        Me.OkButton = New System.Windows.Forms.Button()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.CopyrightLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.ProductLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.WebsiteLink = New System.Windows.Forms.LinkLabel()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.OkButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.OkButton.AutoSize = True
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OkButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OkButton.Location = New System.Drawing.Point(58, 262)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.OkButton.Name = "btnClose"
        Me.OkButton.Size = New System.Drawing.Size(99, 23)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "Close"
        '
        'pic_Icon
        '
        Me.LogoPictureBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LogoPictureBox.BackColor = System.Drawing.Color.White
        Me.LogoPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LogoPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LogoPictureBox.Image = CType(resources.GetObject("pic_Icon.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(27, 3)
        Me.LogoPictureBox.Name = "pic_Icon"
        Me.LogoPictureBox.Size = New System.Drawing.Size(160, 160)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoPictureBox.TabIndex = 8
        Me.LogoPictureBox.TabStop = False
        '
        'lblProductAuthor
        '
        Me.CopyrightLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CopyrightLabel.AutoSize = True
        Me.CopyrightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyrightLabel.Location = New System.Drawing.Point(78, 183)
        Me.CopyrightLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.CopyrightLabel.MaximumSize = New System.Drawing.Size(0, 17)
        Me.CopyrightLabel.Name = "lblProductAuthor"
        Me.CopyrightLabel.Size = New System.Drawing.Size(61, 15)
        Me.CopyrightLabel.TabIndex = 0
        Me.CopyrightLabel.Text = "brinorio"
        Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVersion
        '
        Me.VersionLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLabel.Location = New System.Drawing.Point(85, 198)
        Me.VersionLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.VersionLabel.MaximumSize = New System.Drawing.Size(0, 17)
        Me.VersionLabel.Name = "lblVersion"
        Me.VersionLabel.Size = New System.Drawing.Size(48, 15)
        Me.VersionLabel.TabIndex = 0
        Me.VersionLabel.Text = "Version"
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProductTitle
        '
        Me.ProductLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ProductLabel.AutoSize = True
        Me.ProductLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ProductLabel.Location = New System.Drawing.Point(85, 166)
        Me.ProductLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.ProductLabel.MaximumSize = New System.Drawing.Size(0, 17)
        Me.ProductLabel.Name = "lblProductTitle"
        Me.ProductLabel.Size = New System.Drawing.Size(48, 17)
        Me.ProductLabel.TabIndex = 0
        Me.ProductLabel.Text = "Name"
        Me.ProductLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCopyright
        '
        Me.DescriptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.DescriptionLabel.Location = New System.Drawing.Point(74, 213)
        Me.DescriptionLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.DescriptionLabel.MaximumSize = New System.Drawing.Size(0, 17)
        Me.DescriptionLabel.Name = "lblCopyright"
        Me.DescriptionLabel.Size = New System.Drawing.Size(70, 15)
        Me.DescriptionLabel.TabIndex = 10
        Me.DescriptionLabel.Text = "Copyright ©"
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'flpInfo
        '
        Me.LayoutPanel.AutoSize = True
        Me.LayoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LayoutPanel.Controls.Add(Me.LogoPictureBox)
        Me.LayoutPanel.Controls.Add(Me.ProductLabel)
        Me.LayoutPanel.Controls.Add(Me.CopyrightLabel)
        Me.LayoutPanel.Controls.Add(Me.VersionLabel)
        Me.LayoutPanel.Controls.Add(Me.DescriptionLabel)
        Me.LayoutPanel.Controls.Add(Me.WebsiteLink)
        Me.LayoutPanel.Controls.Add(Me.OkButton)
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.LayoutPanel.Location = New System.Drawing.Point(9, 9)
        Me.LayoutPanel.Name = "flpInfo"
        Me.LayoutPanel.Size = New System.Drawing.Size(239, 319)
        Me.LayoutPanel.TabIndex = 11
        '
        'lblLink
        '
        Me.WebsiteLink.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.WebsiteLink.AutoSize = True
        Me.WebsiteLink.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebsiteLink.LinkColor = System.Drawing.Color.MidnightBlue
        Me.WebsiteLink.Location = New System.Drawing.Point(3, 232)
        Me.WebsiteLink.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WebsiteLink.Name = "lblLink"
        Me.WebsiteLink.Size = New System.Drawing.Size(209, 18)
        Me.WebsiteLink.TabIndex = 11
        Me.WebsiteLink.TabStop = True
        Me.WebsiteLink.Text = "Click Me and I'll take you to my Github!"
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(257, 337)
        Me.Controls.Add(Me.LayoutPanel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
