Partial Class ePm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ePm))
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SRContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SRAdd2NPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IMLContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.iLAdd2NPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowDoIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.AllRadio = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GoButton = New System.Windows.Forms.Button()
        Me.GRadio = New System.Windows.Forms.RadioButton()
        Me.ALRadio = New System.Windows.Forms.RadioButton()
        Me.ARRadio = New System.Windows.Forms.RadioButton()
        Me.SRadio = New System.Windows.Forms.RadioButton()
        Me.SLTextBox = New System.Windows.Forms.TextBox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LibraryDataGridView = New System.Windows.Forms.DataGridView()
        Me.iLToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ILToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.iLAdd2PToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.NoResultsLabel = New System.Windows.Forms.Label()
        Me.iPDataGrid = New System.Windows.Forms.DataGridView()
        Me.SRToolStrip = New System.Windows.Forms.ToolStrip()
        Me.AddTPToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.NPDataGridView = New System.Windows.Forms.DataGridView()
        Me.RichTextBox = New System.Windows.Forms.RichTextBox()
        Me.NPToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NPToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.EToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NPRFPToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.SRContextMenuStrip.SuspendLayout()
        Me.IMLContextMenuStrip.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        CType(Me.LibraryDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.iLToolStrip.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.iPDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SRToolStrip.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.NPDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NPToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'SRContextMenuStrip
        '
        Me.SRContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SRAdd2NPToolStripMenuItem})
        Me.SRContextMenuStrip.Name = "SRContextMenuStrip"
        Me.SRContextMenuStrip.Size = New System.Drawing.Size(155, 26)
        '
        'SRAdd2NPToolStripMenuItem
        '
        Me.SRAdd2NPToolStripMenuItem.Name = "SRAdd2NPToolStripMenuItem"
        Me.SRAdd2NPToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SRAdd2NPToolStripMenuItem.Text = "Add to playlist..."
        '
        'IMLContextMenuStrip
        '
        Me.IMLContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.iLAdd2NPToolStripMenuItem})
        Me.IMLContextMenuStrip.Name = "IMLContextMenuStrip"
        Me.IMLContextMenuStrip.Size = New System.Drawing.Size(155, 26)
        Me.IMLContextMenuStrip.Text = "IMLContextMenuStrip"
        '
        'iLAdd2NPToolStripMenuItem
        '
        Me.iLAdd2NPToolStripMenuItem.Name = "iLAdd2NPToolStripMenuItem"
        Me.iLAdd2NPToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.iLAdd2NPToolStripMenuItem.Text = "Add to playlist..."
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.MenuStrip1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 656)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearPlaylistToolStripMenuItem, Me.ClearSearchToolStripMenuItem})
        Me.EditToolStripMenuItem.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ClearPlaylistToolStripMenuItem
        '
        Me.ClearPlaylistToolStripMenuItem.Enabled = False
        Me.ClearPlaylistToolStripMenuItem.Name = "ClearPlaylistToolStripMenuItem"
        Me.ClearPlaylistToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ClearPlaylistToolStripMenuItem.Text = "Clear Playlist"
        '
        'ClearSearchToolStripMenuItem
        '
        Me.ClearSearchToolStripMenuItem.Enabled = False
        Me.ClearSearchToolStripMenuItem.Name = "ClearSearchToolStripMenuItem"
        Me.ClearSearchToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ClearSearchToolStripMenuItem.Text = "Clear Search"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HowDoIToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HowDoIToolStripMenuItem
        '
        Me.HowDoIToolStripMenuItem.Name = "HowDoIToolStripMenuItem"
        Me.HowDoIToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.HowDoIToolStripMenuItem.Text = "Easy Playlist Maker Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.AboutToolStripMenuItem.Text = "About Easy Playlist Maker"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.SplitContainer3.Panel1.Controls.Add(Me.TextBox1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer3.Panel1.Controls.Add(Me.TableLayoutPanel1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1000, 626)
        Me.SplitContainer3.SplitterDistance = 79
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 24
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(87, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(491, 79)
        Me.TextBox1.TabIndex = 33
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.AllRadio)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.GoButton)
        Me.Panel2.Controls.Add(Me.GRadio)
        Me.Panel2.Controls.Add(Me.ALRadio)
        Me.Panel2.Controls.Add(Me.ARRadio)
        Me.Panel2.Controls.Add(Me.SRadio)
        Me.Panel2.Controls.Add(Me.SLTextBox)
        Me.Panel2.Controls.Add(Me.SearchLabel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(600, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 79)
        Me.Panel2.TabIndex = 32
        '
        'AllRadio
        '
        Me.AllRadio.AutoSize = True
        Me.AllRadio.Checked = True
        Me.AllRadio.Location = New System.Drawing.Point(64, 43)
        Me.AllRadio.Name = "AllRadio"
        Me.AllRadio.Size = New System.Drawing.Size(39, 19)
        Me.AllRadio.TabIndex = 21
        Me.AllRadio.TabStop = True
        Me.AllRadio.Text = "All"
        Me.AllRadio.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Type your search"
        '
        'GoButton
        '
        Me.GoButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GoButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.GoButton.Location = New System.Drawing.Point(366, 22)
        Me.GoButton.Margin = New System.Windows.Forms.Padding(0)
        Me.GoButton.Name = "GoButton"
        Me.GoButton.Size = New System.Drawing.Size(28, 18)
        Me.GoButton.TabIndex = 19
        Me.GoButton.Text = "Go"
        Me.GoButton.UseMnemonic = False
        Me.GoButton.UseVisualStyleBackColor = False
        '
        'GRadio
        '
        Me.GRadio.AutoSize = True
        Me.GRadio.Location = New System.Drawing.Point(303, 43)
        Me.GRadio.Name = "GRadio"
        Me.GRadio.Size = New System.Drawing.Size(57, 19)
        Me.GRadio.TabIndex = 18
        Me.GRadio.Text = "Genre"
        Me.GRadio.UseVisualStyleBackColor = True
        '
        'ALRadio
        '
        Me.ALRadio.AutoSize = True
        Me.ALRadio.Location = New System.Drawing.Point(234, 43)
        Me.ALRadio.Name = "ALRadio"
        Me.ALRadio.Size = New System.Drawing.Size(61, 19)
        Me.ALRadio.TabIndex = 17
        Me.ALRadio.Text = "Album"
        Me.ALRadio.UseVisualStyleBackColor = True
        '
        'ARRadio
        '
        Me.ARRadio.AutoSize = True
        Me.ARRadio.Location = New System.Drawing.Point(171, 43)
        Me.ARRadio.Name = "ARRadio"
        Me.ARRadio.Size = New System.Drawing.Size(55, 19)
        Me.ARRadio.TabIndex = 16
        Me.ARRadio.Text = "Artist"
        Me.ARRadio.UseVisualStyleBackColor = True
        '
        'SRadio
        '
        Me.SRadio.AutoSize = True
        Me.SRadio.Location = New System.Drawing.Point(111, 43)
        Me.SRadio.Name = "SRadio"
        Me.SRadio.Size = New System.Drawing.Size(52, 19)
        Me.SRadio.TabIndex = 15
        Me.SRadio.Text = "Song"
        Me.SRadio.UseVisualStyleBackColor = True
        '
        'SLTextBox
        '
        Me.SLTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SLTextBox.Location = New System.Drawing.Point(18, 23)
        Me.SLTextBox.Name = "SLTextBox"
        Me.SLTextBox.Size = New System.Drawing.Size(336, 17)
        Me.SLTextBox.TabIndex = 13
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLabel.Location = New System.Drawing.Point(15, 46)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(44, 13)
        Me.SearchLabel.TabIndex = 14
        Me.SearchLabel.Text = "Search:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackgroundImage = CType(resources.GetObject("TableLayoutPanel1.BackgroundImage"), System.Drawing.Image)
        Me.TableLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, -1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(141, 79)
        Me.TableLayoutPanel1.TabIndex = 30
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 546)
        Me.Panel1.TabIndex = 23
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(1000, 546)
        Me.SplitContainer2.SplitterDistance = 509
        Me.SplitContainer2.SplitterWidth = 5
        Me.SplitContainer2.TabIndex = 22
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SplitContainer8)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(509, 546)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "iTunes Music Library"
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.Location = New System.Drawing.Point(3, 20)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer8.Panel1.Controls.Add(Me.LinkLabel1)
        Me.SplitContainer8.Panel1.Controls.Add(Me.LibraryDataGridView)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.iLToolStrip)
        Me.SplitContainer8.Size = New System.Drawing.Size(503, 523)
        Me.SplitContainer8.SplitterDistance = 494
        Me.SplitContainer8.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(9, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(491, 15)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "There are no items in your iTunes library. Please add songs and restart Easy Play" & _
            "list Maker."
        Me.Label2.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(9, 11)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(337, 15)
        Me.LinkLabel1.TabIndex = 24
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Please Click here to browse for and load your iTunes Library..."
        Me.LinkLabel1.Visible = False
        '
        'LibraryDataGridView
        '
        Me.LibraryDataGridView.AllowUserToAddRows = False
        Me.LibraryDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.LibraryDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        Me.LibraryDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.LibraryDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.LibraryDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LibraryDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.LibraryDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(212, Byte), Integer))
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LibraryDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.LibraryDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LibraryDataGridView.ContextMenuStrip = Me.IMLContextMenuStrip
        Me.LibraryDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LibraryDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.LibraryDataGridView.Name = "LibraryDataGridView"
        Me.LibraryDataGridView.ReadOnly = True
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.Padding = New System.Windows.Forms.Padding(0, 0, 100, 0)
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LibraryDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.LibraryDataGridView.RowHeadersVisible = False
        Me.LibraryDataGridView.RowHeadersWidth = 4
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        Me.LibraryDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.LibraryDataGridView.RowTemplate.Height = 17
        Me.LibraryDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LibraryDataGridView.Size = New System.Drawing.Size(503, 494)
        Me.LibraryDataGridView.TabIndex = 23
        '
        'iLToolStrip
        '
        Me.iLToolStrip.BackgroundImage = CType(resources.GetObject("iLToolStrip.BackgroundImage"), System.Drawing.Image)
        Me.iLToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iLToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.iLToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ILToolStripLabel, Me.iLAdd2PToolStripButton, Me.ToolStripSeparator2, Me.ToolStripLabel1})
        Me.iLToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.iLToolStrip.Name = "iLToolStrip"
        Me.iLToolStrip.Size = New System.Drawing.Size(503, 25)
        Me.iLToolStrip.TabIndex = 22
        Me.iLToolStrip.Text = "ToolStrip3"
        '
        'ILToolStripLabel
        '
        Me.ILToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ILToolStripLabel.Name = "ILToolStripLabel"
        Me.ILToolStripLabel.Size = New System.Drawing.Size(43, 22)
        Me.ILToolStripLabel.Text = "0 Items"
        '
        'iLAdd2PToolStripButton
        '
        Me.iLAdd2PToolStripButton.Image = CType(resources.GetObject("iLAdd2PToolStripButton.Image"), System.Drawing.Image)
        Me.iLAdd2PToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.iLAdd2PToolStripButton.Name = "iLAdd2PToolStripButton"
        Me.iLAdd2PToolStripButton.Size = New System.Drawing.Size(95, 22)
        Me.iLAdd2PToolStripButton.Tag = "Add to playlist"
        Me.iLAdd2PToolStripButton.Text = "Add to playlist"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripLabel1.Text = "Double-click on any song to add to playlist"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.GroupBox2)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer4.Size = New System.Drawing.Size(486, 546)
        Me.SplitContainer4.SplitterDistance = 248
        Me.SplitContainer4.SplitterWidth = 5
        Me.SplitContainer4.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SplitContainer5)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(486, 248)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search Results"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 20)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.NoResultsLabel)
        Me.SplitContainer5.Panel1.Controls.Add(Me.iPDataGrid)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SRToolStrip)
        Me.SplitContainer5.Size = New System.Drawing.Size(480, 225)
        Me.SplitContainer5.SplitterDistance = 195
        Me.SplitContainer5.SplitterWidth = 1
        Me.SplitContainer5.TabIndex = 7
        '
        'NoResultsLabel
        '
        Me.NoResultsLabel.AutoSize = True
        Me.NoResultsLabel.BackColor = System.Drawing.Color.White
        Me.NoResultsLabel.Location = New System.Drawing.Point(7, 26)
        Me.NoResultsLabel.Name = "NoResultsLabel"
        Me.NoResultsLabel.Size = New System.Drawing.Size(256, 15)
        Me.NoResultsLabel.TabIndex = 16
        Me.NoResultsLabel.Text = "Your search found no results. Please try again."
        Me.NoResultsLabel.Visible = False
        '
        'iPDataGrid
        '
        Me.iPDataGrid.AllowUserToAddRows = False
        Me.iPDataGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.iPDataGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        Me.iPDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.iPDataGrid.BackgroundColor = System.Drawing.Color.White
        Me.iPDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.iPDataGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(212, Byte), Integer))
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.iPDataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.iPDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.iPDataGrid.ContextMenuStrip = Me.SRContextMenuStrip
        Me.iPDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iPDataGrid.Location = New System.Drawing.Point(0, 0)
        Me.iPDataGrid.Name = "iPDataGrid"
        Me.iPDataGrid.ReadOnly = True
        Me.iPDataGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.Padding = New System.Windows.Forms.Padding(0, 0, 100, 0)
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.iPDataGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.iPDataGrid.RowHeadersVisible = False
        Me.iPDataGrid.RowHeadersWidth = 4
        Me.iPDataGrid.RowTemplate.Height = 17
        Me.iPDataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.iPDataGrid.Size = New System.Drawing.Size(480, 195)
        Me.iPDataGrid.TabIndex = 6
        '
        'SRToolStrip
        '
        Me.SRToolStrip.BackgroundImage = CType(resources.GetObject("SRToolStrip.BackgroundImage"), System.Drawing.Image)
        Me.SRToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SRToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.SRToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddTPToolStripButton, Me.ClearToolStripButton, Me.SToolStripLabel, Me.ToolStripSeparator4, Me.ToolStripLabel3})
        Me.SRToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.SRToolStrip.Name = "SRToolStrip"
        Me.SRToolStrip.Size = New System.Drawing.Size(480, 29)
        Me.SRToolStrip.TabIndex = 17
        Me.SRToolStrip.Text = "ToolStrip1"
        '
        'AddTPToolStripButton
        '
        Me.AddTPToolStripButton.Enabled = False
        Me.AddTPToolStripButton.Image = CType(resources.GetObject("AddTPToolStripButton.Image"), System.Drawing.Image)
        Me.AddTPToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.AddTPToolStripButton.Name = "AddTPToolStripButton"
        Me.AddTPToolStripButton.Size = New System.Drawing.Size(95, 26)
        Me.AddTPToolStripButton.Tag = "Add to playlist"
        Me.AddTPToolStripButton.Text = "Add to playlist"
        '
        'ClearToolStripButton
        '
        Me.ClearToolStripButton.Enabled = False
        Me.ClearToolStripButton.Image = CType(resources.GetObject("ClearToolStripButton.Image"), System.Drawing.Image)
        Me.ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.ClearToolStripButton.Name = "ClearToolStripButton"
        Me.ClearToolStripButton.Size = New System.Drawing.Size(88, 26)
        Me.ClearToolStripButton.Tag = "Clear Search"
        Me.ClearToolStripButton.Text = "Clear Search"
        '
        'SToolStripLabel
        '
        Me.SToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SToolStripLabel.Name = "SToolStripLabel"
        Me.SToolStripLabel.Size = New System.Drawing.Size(43, 26)
        Me.SToolStripLabel.Text = "0 Items"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(236, 26)
        Me.ToolStripLabel3.Text = "Double-click on any song to add to playlist"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SplitContainer7)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(486, 293)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "New Playlist"
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Location = New System.Drawing.Point(3, 20)
        Me.SplitContainer7.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.NPDataGridView)
        Me.SplitContainer7.Panel1.Controls.Add(Me.RichTextBox)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.NPToolStrip)
        Me.SplitContainer7.Size = New System.Drawing.Size(480, 270)
        Me.SplitContainer7.SplitterDistance = 240
        Me.SplitContainer7.SplitterWidth = 1
        Me.SplitContainer7.TabIndex = 17
        '
        'NPDataGridView
        '
        Me.NPDataGridView.AllowUserToAddRows = False
        Me.NPDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.NPDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.NPDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.NPDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.NPDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NPDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.NPDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.NPDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NPDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.NPDataGridView.Name = "NPDataGridView"
        Me.NPDataGridView.ReadOnly = True
        Me.NPDataGridView.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.Padding = New System.Windows.Forms.Padding(0, 0, 100, 0)
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NPDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.NPDataGridView.RowHeadersVisible = False
        Me.NPDataGridView.RowHeadersWidth = 4
        Me.NPDataGridView.RowTemplate.Height = 17
        Me.NPDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.NPDataGridView.Size = New System.Drawing.Size(480, 240)
        Me.NPDataGridView.TabIndex = 15
        '
        'RichTextBox
        '
        Me.RichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox.Name = "RichTextBox"
        Me.RichTextBox.Size = New System.Drawing.Size(480, 240)
        Me.RichTextBox.TabIndex = 14
        Me.RichTextBox.Text = ""
        '
        'NPToolStrip
        '
        Me.NPToolStrip.BackgroundImage = CType(resources.GetObject("NPToolStrip.BackgroundImage"), System.Drawing.Image)
        Me.NPToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NPToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.NPToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NPToolStripLabel, Me.EToolStripButton, Me.NPRFPToolStripButton, Me.ToolStripSeparator3, Me.ToolStripLabel2})
        Me.NPToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.NPToolStrip.Name = "NPToolStrip"
        Me.NPToolStrip.Size = New System.Drawing.Size(480, 29)
        Me.NPToolStrip.TabIndex = 18
        Me.NPToolStrip.Text = "ToolStrip2"
        '
        'NPToolStripLabel
        '
        Me.NPToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.NPToolStripLabel.Name = "NPToolStripLabel"
        Me.NPToolStripLabel.Size = New System.Drawing.Size(43, 26)
        Me.NPToolStripLabel.Text = "0 Items"
        '
        'EToolStripButton
        '
        Me.EToolStripButton.Enabled = False
        Me.EToolStripButton.Image = CType(resources.GetObject("EToolStripButton.Image"), System.Drawing.Image)
        Me.EToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EToolStripButton.Name = "EToolStripButton"
        Me.EToolStripButton.Size = New System.Drawing.Size(95, 26)
        Me.EToolStripButton.Text = "Export playlist"
        '
        'NPRFPToolStripButton
        '
        Me.NPRFPToolStripButton.Enabled = False
        Me.NPRFPToolStripButton.Image = CType(resources.GetObject("NPRFPToolStripButton.Image"), System.Drawing.Image)
        Me.NPRFPToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NPRFPToolStripButton.Name = "NPRFPToolStripButton"
        Me.NPRFPToolStripButton.Size = New System.Drawing.Size(66, 26)
        Me.NPRFPToolStripButton.Text = "Remove"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(238, 26)
        Me.ToolStripLabel2.Text = "Double-click on any song to remove from playlist"
        '
        'ePm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1000, 656)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MinimumSize = New System.Drawing.Size(990, 641)
        Me.Name = "ePm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Easy Playlist Maker"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SRContextMenuStrip.ResumeLayout(False)
        Me.IMLContextMenuStrip.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel1.PerformLayout()
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.Panel2.PerformLayout()
        Me.SplitContainer8.ResumeLayout(False)
        CType(Me.LibraryDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.iLToolStrip.ResumeLayout(False)
        Me.iLToolStrip.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.Panel2.PerformLayout()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.iPDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SRToolStrip.ResumeLayout(False)
        Me.SRToolStrip.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.Panel2.PerformLayout()
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.NPDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NPToolStrip.ResumeLayout(False)
        Me.NPToolStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
