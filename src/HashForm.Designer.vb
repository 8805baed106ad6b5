<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HashForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HashForm))
        Me.OpenButton = New System.Windows.Forms.Button()
        Me.MainTextBox = New System.Windows.Forms.TextBox()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FileNameLabel = New System.Windows.Forms.Label()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.CopyTextButton = New System.Windows.Forms.Button()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFilesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenPathMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UppercaseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTopMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IgnoreBlankLinesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputFormatOneMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputFormatTwoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputFormatThreeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTipHelper = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.HashTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.CopyResultButton = New System.Windows.Forms.Button()
        Me.ResultTextBox = New System.Windows.Forms.TextBox()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.InputTextBox = New System.Windows.Forms.TextBox()
        Me.ConvertButton = New System.Windows.Forms.Button()
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.InputHeaderLabel = New System.Windows.Forms.Label()
        Me.HashTypeLabel = New System.Windows.Forms.Label()
        Me.FileHeaderLabel = New System.Windows.Forms.Label()
        Me.ResultHeaderLabel = New System.Windows.Forms.Label()
        Me.EncodingLabel = New System.Windows.Forms.Label()
        Me.InputHintLabel = New System.Windows.Forms.Label()
        Me.MainMenu.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenButton
        '
        Me.OpenButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OpenButton.AutoSize = True
        Me.OpenButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.OpenButton.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenButton.Image = CType(resources.GetObject(StringResolver.GetString(-1964310231)), System.Drawing.Image)
        Me.OpenButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenButton.Location = New System.Drawing.Point(124, 32)
        Me.OpenButton.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.OpenButton.Name = StringResolver.GetString(-1964310080)
        Me.OpenButton.Padding = New System.Windows.Forms.Padding(6)
        Me.OpenButton.Size = New System.Drawing.Size(116, 35)
        Me.OpenButton.TabIndex = 0
        Me.OpenButton.Text = StringResolver.GetString(-1964310031)
        Me.OpenButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'MainTextBox
        '
        Me.MainTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutPanel.SetColumnSpan(Me.MainTextBox, 4)
        Me.MainTextBox.Font = New System.Drawing.Font(StringResolver.GetString(-1964310039), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainTextBox.ForeColor = System.Drawing.Color.Black
        Me.MainTextBox.Location = New System.Drawing.Point(3, 136)
        Me.MainTextBox.Multiline = True
        Me.MainTextBox.Name = StringResolver.GetString(-1964310138)
        Me.MainTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.MainTextBox.Size = New System.Drawing.Size(629, 279)
        Me.MainTextBox.TabIndex = 2
        Me.MainTextBox.WordWrap = False
        '
        'OpenDialog
        '
        Me.OpenDialog.FileName = StringResolver.GetString(-1964310092)
        '
        'FileNameLabel
        '
        Me.FileNameLabel.AutoEllipsis = True
        Me.FileNameLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileNameLabel.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileNameLabel.ForeColor = System.Drawing.Color.DimGray
        Me.FileNameLabel.Location = New System.Drawing.Point(262, 29)
        Me.FileNameLabel.Name = StringResolver.GetString(-1964310110)
        Me.FileNameLabel.Size = New System.Drawing.Size(182, 41)
        Me.FileNameLabel.TabIndex = 2
        Me.FileNameLabel.Text = StringResolver.GetString(-1964310446)
        Me.FileNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.AutoSize = True
        Me.ClearButton.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearButton.Image = CType(resources.GetObject(StringResolver.GetString(-1964310419)), System.Drawing.Image)
        Me.ClearButton.Location = New System.Drawing.Point(262, 421)
        Me.ClearButton.Name = StringResolver.GetString(-1964310502)
        Me.ClearButton.Size = New System.Drawing.Size(79, 32)
        Me.ClearButton.TabIndex = 4
        Me.ClearButton.Text = StringResolver.GetString(-1964310519)
        Me.ClearButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'CopyTextButton
        '
        Me.CopyTextButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CopyTextButton.AutoSize = True
        Me.CopyTextButton.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyTextButton.Image = CType(resources.GetObject(StringResolver.GetString(-1964310471)), System.Drawing.Image)
        Me.CopyTextButton.Location = New System.Drawing.Point(106, 421)
        Me.CopyTextButton.Name = StringResolver.GetString(-1964310320)
        Me.CopyTextButton.Size = New System.Drawing.Size(150, 32)
        Me.CopyTextButton.TabIndex = 3
        Me.CopyTextButton.Text = StringResolver.GetString(-1964310335)
        Me.CopyTextButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CopyTextButton.UseVisualStyleBackColor = True
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusBar.Location = New System.Drawing.Point(0, 480)
        Me.StatusBar.Name = StringResolver.GetString(-1964310299)
        Me.StatusBar.Size = New System.Drawing.Size(824, 22)
        Me.StatusBar.TabIndex = 8
        Me.StatusBar.Text = StringResolver.GetString(-1964310299)
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = StringResolver.GetString(-1964310384)
        Me.StatusLabel.Size = New System.Drawing.Size(42, 17)
        Me.StatusLabel.Text = StringResolver.GetString(-1964310348)
        '
        'MainMenu
        '
        Me.MainMenu.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.OptionsMenu, Me.HelpMenu})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = StringResolver.GetString(-1964310343)
        Me.MainMenu.Size = New System.Drawing.Size(824, 24)
        Me.MainMenu.TabIndex = 9
        Me.MainMenu.Text = StringResolver.GetString(-1964310343)
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFilesMenuItem, Me.OpenPathMenuItem, Me.OpenSeparator, Me.SaveMenuItem, Me.SaveSeparator, Me.ExitMenuItem})
        Me.FileMenu.Name = StringResolver.GetString(-1964310358)
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = StringResolver.GetString(-1964309693)
        '
        'OpenFilesMenuItem
        '
        Me.OpenFilesMenuItem.Name = StringResolver.GetString(-1964309641)
        Me.OpenFilesMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.OpenFilesMenuItem.Text = StringResolver.GetString(-1964309744)
        '
        'OpenPathMenuItem
        '
        Me.OpenPathMenuItem.Name = StringResolver.GetString(-1964309745)
        Me.OpenPathMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.OpenPathMenuItem.Text = StringResolver.GetString(-1964309548)
        '
        'OpenSeparator
        '
        Me.OpenSeparator.Name = StringResolver.GetString(-1964309554)
        Me.OpenSeparator.Size = New System.Drawing.Size(163, 6)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Name = StringResolver.GetString(-1964309529)
        Me.SaveMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SaveMenuItem.Text = StringResolver.GetString(-1964309625)
        '
        'SaveSeparator
        '
        Me.SaveSeparator.Name = StringResolver.GetString(-1964309570)
        Me.SaveSeparator.Size = New System.Drawing.Size(163, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = StringResolver.GetString(-1964309929)
        Me.ExitMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ExitMenuItem.Text = StringResolver.GetString(-1964309941)
        '
        'OptionsMenu
        '
        Me.OptionsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UppercaseMenuItem, Me.AddTopMenuItem, Me.IgnoreBlankLinesMenuItem, Me.FormatMenuItem})
        Me.OptionsMenu.Name = StringResolver.GetString(-1964309889)
        Me.OptionsMenu.Size = New System.Drawing.Size(61, 20)
        Me.OptionsMenu.Text = StringResolver.GetString(-1964309985)
        '
        'UppercaseMenuItem
        '
        Me.UppercaseMenuItem.Checked = True
        Me.UppercaseMenuItem.CheckOnClick = True
        Me.UppercaseMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UppercaseMenuItem.Name = StringResolver.GetString(-1964310002)
        Me.UppercaseMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.UppercaseMenuItem.Text = StringResolver.GetString(-1964309974)
        '
        'AddTopMenuItem
        '
        Me.AddTopMenuItem.CheckOnClick = True
        Me.AddTopMenuItem.Name = StringResolver.GetString(-1964309817)
        Me.AddTopMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.AddTopMenuItem.Text = StringResolver.GetString(-1964309777)
        '
        'IgnoreBlankLinesMenuItem
        '
        Me.IgnoreBlankLinesMenuItem.Checked = True
        Me.IgnoreBlankLinesMenuItem.CheckOnClick = True
        Me.IgnoreBlankLinesMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IgnoreBlankLinesMenuItem.Name = StringResolver.GetString(-1964309886)
        Me.IgnoreBlankLinesMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.IgnoreBlankLinesMenuItem.Text = StringResolver.GetString(-1964309852)
        '
        'FormatMenuItem
        '
        Me.FormatMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputFormatOneMenuItem, Me.OutputFormatTwoMenuItem, Me.OutputFormatThreeMenuItem})
        Me.FormatMenuItem.Name = StringResolver.GetString(-1964307133)
        Me.FormatMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.FormatMenuItem.Text = StringResolver.GetString(-1964307089)
        '
        'OutputFormatOneMenuItem
        '
        Me.OutputFormatOneMenuItem.Name = StringResolver.GetString(-1964307173)
        Me.OutputFormatOneMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.OutputFormatOneMenuItem.Text = StringResolver.GetString(-1964307141)
        '
        'OutputFormatTwoMenuItem
        '
        Me.OutputFormatTwoMenuItem.Name = StringResolver.GetString(-1964307157)
        Me.OutputFormatTwoMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.OutputFormatTwoMenuItem.Text = StringResolver.GetString(-1964306958)
        '
        'OutputFormatThreeMenuItem
        '
        Me.OutputFormatThreeMenuItem.Name = StringResolver.GetString(-1964307052)
        Me.OutputFormatThreeMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.OutputFormatThreeMenuItem.Text = StringResolver.GetString(-1964307011)
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMenuItem})
        Me.HelpMenu.Name = StringResolver.GetString(-1964307375)
        Me.HelpMenu.Size = New System.Drawing.Size(52, 20)
        Me.HelpMenu.Text = StringResolver.GetString(-1964307338)
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = StringResolver.GetString(-1964307334)
        Me.AboutMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.AboutMenuItem.Text = StringResolver.GetString(-1964307431)
        '
        'HashTypeComboBox
        '
        Me.HashTypeComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HashTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HashTypeComboBox.Font = New System.Drawing.Font(StringResolver.GetString(-1964309080), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HashTypeComboBox.FormattingEnabled = True
        Me.HashTypeComboBox.Location = New System.Drawing.Point(450, 38)
        Me.HashTypeComboBox.Name = StringResolver.GetString(-1964307445)
        Me.HashTypeComboBox.Size = New System.Drawing.Size(182, 23)
        Me.HashTypeComboBox.TabIndex = 0
        '
        'CopyResultButton
        '
        Me.CopyResultButton.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CopyResultButton.AutoSize = True
        Me.CopyResultButton.Image = CType(resources.GetObject(StringResolver.GetString(-1964307397)), System.Drawing.Image)
        Me.CopyResultButton.Location = New System.Drawing.Point(450, 106)
        Me.CopyResultButton.Name = StringResolver.GetString(-1964307241)
        Me.CopyResultButton.Size = New System.Drawing.Size(57, 24)
        Me.CopyResultButton.TabIndex = 4
        Me.CopyResultButton.Text = StringResolver.GetString(-1964307259)
        Me.CopyResultButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CopyResultButton.UseVisualStyleBackColor = True
        '
        'ResultTextBox
        '
        Me.ResultTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutPanel.SetColumnSpan(Me.ResultTextBox, 2)
        Me.ResultTextBox.Font = New System.Drawing.Font(StringResolver.GetString(-1964309080), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultTextBox.Location = New System.Drawing.Point(106, 106)
        Me.ResultTextBox.Name = StringResolver.GetString(-1964307256)
        Me.ResultTextBox.ReadOnly = True
        Me.ResultTextBox.Size = New System.Drawing.Size(338, 21)
        Me.ResultTextBox.TabIndex = 0
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LogoPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LogoPictureBox.Image = CType(resources.GetObject(StringResolver.GetString(-1964307206)), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(19, 3)
        Me.LogoPictureBox.Name = StringResolver.GetString(-1964307309)
        Me.LayoutPanel.SetRowSpan(Me.LogoPictureBox, 2)
        Me.LogoPictureBox.Size = New System.Drawing.Size(64, 64)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoPictureBox.TabIndex = 12
        Me.LogoPictureBox.TabStop = False
        '
        'InputTextBox
        '
        Me.InputTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputTextBox.Location = New System.Drawing.Point(638, 106)
        Me.InputTextBox.Multiline = True
        Me.InputTextBox.Name = StringResolver.GetString(-1964307314)
        Me.LayoutPanel.SetRowSpan(Me.InputTextBox, 2)
        Me.InputTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.InputTextBox.Size = New System.Drawing.Size(183, 309)
        Me.InputTextBox.TabIndex = 13
        '
        'ConvertButton
        '
        Me.ConvertButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ConvertButton.AutoSize = True
        Me.ConvertButton.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConvertButton.Image = CType(resources.GetObject(StringResolver.GetString(-1964307267)), System.Drawing.Image)
        Me.ConvertButton.Location = New System.Drawing.Point(638, 421)
        Me.ConvertButton.Name = StringResolver.GetString(-1964306603)
        Me.ConvertButton.Size = New System.Drawing.Size(106, 32)
        Me.ConvertButton.TabIndex = 14
        Me.ConvertButton.Text = StringResolver.GetString(-1964306617)
        Me.ConvertButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ConvertButton.UseVisualStyleBackColor = True
        '
        'LayoutPanel
        '
        Me.LayoutPanel.ColumnCount = 5
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.LayoutPanel.Controls.Add(Me.ConvertButton, 4, 5)
        Me.LayoutPanel.Controls.Add(Me.InputHeaderLabel, 4, 0)
        Me.LayoutPanel.Controls.Add(Me.ClearButton, 2, 5)
        Me.LayoutPanel.Controls.Add(Me.HashTypeComboBox, 3, 1)
        Me.LayoutPanel.Controls.Add(Me.ResultTextBox, 1, 3)
        Me.LayoutPanel.Controls.Add(Me.MainTextBox, 0, 4)
        Me.LayoutPanel.Controls.Add(Me.HashTypeLabel, 3, 0)
        Me.LayoutPanel.Controls.Add(Me.LogoPictureBox, 0, 0)
        Me.LayoutPanel.Controls.Add(Me.FileHeaderLabel, 1, 0)
        Me.LayoutPanel.Controls.Add(Me.FileNameLabel, 2, 1)
        Me.LayoutPanel.Controls.Add(Me.ResultHeaderLabel, 0, 2)
        Me.LayoutPanel.Controls.Add(Me.EncodingLabel, 0, 3)
        Me.LayoutPanel.Controls.Add(Me.CopyResultButton, 3, 3)
        Me.LayoutPanel.Controls.Add(Me.InputHintLabel, 4, 1)
        Me.LayoutPanel.Controls.Add(Me.InputTextBox, 4, 3)
        Me.LayoutPanel.Controls.Add(Me.OpenButton, 1, 1)
        Me.LayoutPanel.Controls.Add(Me.CopyTextButton, 1, 5)
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Location = New System.Drawing.Point(0, 24)
        Me.LayoutPanel.Name = StringResolver.GetString(-1964306564)
        Me.LayoutPanel.RowCount = 6
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutPanel.Size = New System.Drawing.Size(824, 456)
        Me.LayoutPanel.TabIndex = 16
        '
        'InputHeaderLabel
        '
        Me.InputHeaderLabel.AutoSize = True
        Me.InputHeaderLabel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.InputHeaderLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputHeaderLabel.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputHeaderLabel.Location = New System.Drawing.Point(638, 0)
        Me.InputHeaderLabel.Name = StringResolver.GetString(-1964306668)
        Me.InputHeaderLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.InputHeaderLabel.Size = New System.Drawing.Size(183, 29)
        Me.InputHeaderLabel.TabIndex = 19
        Me.InputHeaderLabel.Text = StringResolver.GetString(-1964306663)
        Me.InputHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HashTypeLabel
        '
        Me.HashTypeLabel.AutoSize = True
        Me.HashTypeLabel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.HashTypeLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HashTypeLabel.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HashTypeLabel.Location = New System.Drawing.Point(450, 0)
        Me.HashTypeLabel.Name = StringResolver.GetString(-1964306634)
        Me.HashTypeLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.HashTypeLabel.Size = New System.Drawing.Size(182, 29)
        Me.HashTypeLabel.TabIndex = 18
        Me.HashTypeLabel.Text = StringResolver.GetString(-1964306629)
        Me.HashTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FileHeaderLabel
        '
        Me.FileHeaderLabel.AutoSize = True
        Me.FileHeaderLabel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.LayoutPanel.SetColumnSpan(Me.FileHeaderLabel, 2)
        Me.FileHeaderLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileHeaderLabel.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileHeaderLabel.Location = New System.Drawing.Point(106, 0)
        Me.FileHeaderLabel.Name = StringResolver.GetString(-1964306645)
        Me.FileHeaderLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.FileHeaderLabel.Size = New System.Drawing.Size(338, 29)
        Me.FileHeaderLabel.TabIndex = 13
        Me.FileHeaderLabel.Text = StringResolver.GetString(-1964306472)
        Me.FileHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ResultHeaderLabel
        '
        Me.ResultHeaderLabel.AutoSize = True
        Me.ResultHeaderLabel.BackColor = System.Drawing.Color.MediumAquamarine
        Me.LayoutPanel.SetColumnSpan(Me.ResultHeaderLabel, 4)
        Me.ResultHeaderLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultHeaderLabel.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultHeaderLabel.Location = New System.Drawing.Point(3, 74)
        Me.ResultHeaderLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 0)
        Me.ResultHeaderLabel.Name = StringResolver.GetString(-1964306444)
        Me.ResultHeaderLabel.Padding = New System.Windows.Forms.Padding(4)
        Me.ResultHeaderLabel.Size = New System.Drawing.Size(629, 29)
        Me.ResultHeaderLabel.TabIndex = 19
        Me.ResultHeaderLabel.Text = StringResolver.GetString(-1964306439)
        Me.ResultHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EncodingLabel
        '
        Me.EncodingLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.EncodingLabel.AutoSize = True
        Me.EncodingLabel.BackColor = System.Drawing.Color.Transparent
        Me.EncodingLabel.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncodingLabel.Location = New System.Drawing.Point(3, 110)
        Me.EncodingLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 0)
        Me.EncodingLabel.Name = StringResolver.GetString(-1964306449)
        Me.EncodingLabel.Size = New System.Drawing.Size(97, 20)
        Me.EncodingLabel.TabIndex = 20
        Me.EncodingLabel.Text = StringResolver.GetString(-1964306532)
        Me.EncodingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputHintLabel
        '
        Me.InputHintLabel.AutoEllipsis = True
        Me.InputHintLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputHintLabel.Font = New System.Drawing.Font(StringResolver.GetString(-1964310214), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputHintLabel.ForeColor = System.Drawing.Color.DimGray
        Me.InputHintLabel.Location = New System.Drawing.Point(638, 29)
        Me.InputHintLabel.Name = StringResolver.GetString(-1964306550)
        Me.LayoutPanel.SetRowSpan(Me.InputHintLabel, 2)
        Me.InputHintLabel.Size = New System.Drawing.Size(183, 74)
        Me.InputHintLabel.TabIndex = 21
        Me.InputHintLabel.Text = StringResolver.GetString(-1964306522)
        Me.InputHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HashForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 502)
        Me.Controls.Add(Me.LayoutPanel)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject(StringResolver.GetString(-1964306820)), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MinimumSize = New System.Drawing.Size(500, 400)
        Me.Name = StringResolver.GetString(-1964306835)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = StringResolver.GetString(-1964306916)
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenButton As System.Windows.Forms.Button
    Friend WithEvents MainTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenFilesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UppercaseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileNameLabel As System.Windows.Forms.Label
    Friend WithEvents FormatMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputFormatOneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputFormatTwoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputFormatThreeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenPathMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTipHelper As System.Windows.Forms.ToolTip
    Friend WithEvents CopyTextButton As System.Windows.Forms.Button
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents HashTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ResultTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CopyResultButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConvertButton As System.Windows.Forms.Button
    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents HashTypeLabel As System.Windows.Forms.Label
    Friend WithEvents FileHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ResultHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents EncodingLabel As System.Windows.Forms.Label
    Friend WithEvents InputHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents InputHintLabel As System.Windows.Forms.Label
    Friend WithEvents IgnoreBlankLinesMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
