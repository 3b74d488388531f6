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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyAppsWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMyAppToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FormPTBox1 = New System.Windows.Forms.TextBox()
        Me.FormPLBox1 = New System.Windows.Forms.TextBox()
        Me.FormPBox1 = New System.Windows.Forms.TextBox()
        Me.FormPHBox1 = New System.Windows.Forms.TextBox()
        Me.FormPWBox1 = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox0 = New System.Windows.Forms.PictureBox()
        Me.Form2HBox1 = New System.Windows.Forms.TextBox()
        Me.Form2Box1 = New System.Windows.Forms.TextBox()
        Me.Form2WBox1 = New System.Windows.Forms.TextBox()
        Me.Form2TBox1 = New System.Windows.Forms.TextBox()
        Me.Form2LBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IndexBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PaintBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Form4HBox1 = New System.Windows.Forms.TextBox()
        Me.Form4Box1 = New System.Windows.Forms.TextBox()
        Me.Form4WBox1 = New System.Windows.Forms.TextBox()
        Me.Form4TBox1 = New System.Windows.Forms.TextBox()
        Me.Form4LBox1 = New System.Windows.Forms.TextBox()
        Me.Form3HBox1 = New System.Windows.Forms.TextBox()
        Me.Form3Box1 = New System.Windows.Forms.TextBox()
        Me.Form3WBox1 = New System.Windows.Forms.TextBox()
        Me.Form3TBox1 = New System.Windows.Forms.TextBox()
        Me.Form3LBox1 = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.WidthBox1 = New System.Windows.Forms.TextBox()
        Me.HeightBox1 = New System.Windows.Forms.TextBox()
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.WindowToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator6, Me.ExportToolStripMenuItem, Me.ToolStripSeparator7, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(146, 6)
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(146, 6)
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.QuitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.ToolStripSeparator2, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator4, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(160, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(160, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'WindowToolStripMenuItem
        '
        Me.WindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PropertiesToolStripMenuItem})
        Me.WindowToolStripMenuItem.Name = "WindowToolStripMenuItem"
        Me.WindowToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.WindowToolStripMenuItem.Text = "Window"
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PropertiesToolStripMenuItem.Text = "Show Properties"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MyAppsWebsiteToolStripMenuItem, Me.UsersGuideToolStripMenuItem, Me.VersionHistoryToolStripMenuItem, Me.SupportToolStripMenuItem, Me.ToolStripSeparator1, Me.PreferencesToolStripMenuItem, Me.AboutMyAppToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'MyAppsWebsiteToolStripMenuItem
        '
        Me.MyAppsWebsiteToolStripMenuItem.Name = "MyAppsWebsiteToolStripMenuItem"
        Me.MyAppsWebsiteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MyAppsWebsiteToolStripMenuItem.Text = "QuickKut's Website"
        '
        'UsersGuideToolStripMenuItem
        '
        Me.UsersGuideToolStripMenuItem.Name = "UsersGuideToolStripMenuItem"
        Me.UsersGuideToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UsersGuideToolStripMenuItem.Text = "User's Guide"
        '
        'VersionHistoryToolStripMenuItem
        '
        Me.VersionHistoryToolStripMenuItem.Name = "VersionHistoryToolStripMenuItem"
        Me.VersionHistoryToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VersionHistoryToolStripMenuItem.Text = "Version History"
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SupportToolStripMenuItem.Text = "Support"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'AboutMyAppToolStripMenuItem
        '
        Me.AboutMyAppToolStripMenuItem.Name = "AboutMyAppToolStripMenuItem"
        Me.AboutMyAppToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutMyAppToolStripMenuItem.Text = "About QuickKut"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'FormPTBox1
        '
        Me.FormPTBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPTBox1.Location = New System.Drawing.Point(690, 460)
        Me.FormPTBox1.Name = "FormPTBox1"
        Me.FormPTBox1.ShortcutsEnabled = False
        Me.FormPTBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPTBox1.TabIndex = 54
        Me.FormPTBox1.TabStop = False
        Me.FormPTBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPTBox1.Visible = False
        '
        'FormPLBox1
        '
        Me.FormPLBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPLBox1.Location = New System.Drawing.Point(665, 460)
        Me.FormPLBox1.Name = "FormPLBox1"
        Me.FormPLBox1.ShortcutsEnabled = False
        Me.FormPLBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPLBox1.TabIndex = 53
        Me.FormPLBox1.TabStop = False
        Me.FormPLBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPLBox1.Visible = False
        '
        'FormPBox1
        '
        Me.FormPBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPBox1.Location = New System.Drawing.Point(640, 460)
        Me.FormPBox1.Name = "FormPBox1"
        Me.FormPBox1.ShortcutsEnabled = False
        Me.FormPBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPBox1.TabIndex = 52
        Me.FormPBox1.TabStop = False
        Me.FormPBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPBox1.Visible = False
        '
        'FormPHBox1
        '
        Me.FormPHBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPHBox1.Location = New System.Drawing.Point(740, 460)
        Me.FormPHBox1.Name = "FormPHBox1"
        Me.FormPHBox1.ShortcutsEnabled = False
        Me.FormPHBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPHBox1.TabIndex = 56
        Me.FormPHBox1.TabStop = False
        Me.FormPHBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPHBox1.Visible = False
        '
        'FormPWBox1
        '
        Me.FormPWBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPWBox1.Location = New System.Drawing.Point(715, 460)
        Me.FormPWBox1.Name = "FormPWBox1"
        Me.FormPWBox1.ShortcutsEnabled = False
        Me.FormPWBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPWBox1.TabIndex = 55
        Me.FormPWBox1.TabStop = False
        Me.FormPWBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPWBox1.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem, Me.ToolStripSeparator3, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 148)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.RedoToolStripMenuItem.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(121, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(121, 6)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 60)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Panel1MinSize = 20
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(760, 380)
        Me.SplitContainer1.SplitterDistance = 176
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 57
        Me.SplitContainer1.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(176, 380)
        Me.ListView1.TabIndex = 0
        Me.ListView1.TabStop = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(128, 128)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.PictureBox0)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(579, 380)
        Me.Panel1.TabIndex = 4
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox0
        '
        Me.PictureBox0.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.PictureBox0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox0.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox0.Name = "PictureBox0"
        Me.PictureBox0.Size = New System.Drawing.Size(579, 380)
        Me.PictureBox0.TabIndex = 5
        Me.PictureBox0.TabStop = False
        '
        'Form2HBox1
        '
        Me.Form2HBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2HBox1.Location = New System.Drawing.Point(740, 485)
        Me.Form2HBox1.Name = "Form2HBox1"
        Me.Form2HBox1.ShortcutsEnabled = False
        Me.Form2HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2HBox1.TabIndex = 68
        Me.Form2HBox1.TabStop = False
        Me.Form2HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2HBox1.Visible = False
        '
        'Form2Box1
        '
        Me.Form2Box1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2Box1.Location = New System.Drawing.Point(640, 485)
        Me.Form2Box1.Name = "Form2Box1"
        Me.Form2Box1.ShortcutsEnabled = False
        Me.Form2Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form2Box1.TabIndex = 64
        Me.Form2Box1.TabStop = False
        Me.Form2Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2Box1.Visible = False
        '
        'Form2WBox1
        '
        Me.Form2WBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2WBox1.Location = New System.Drawing.Point(715, 485)
        Me.Form2WBox1.Name = "Form2WBox1"
        Me.Form2WBox1.ShortcutsEnabled = False
        Me.Form2WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2WBox1.TabIndex = 67
        Me.Form2WBox1.TabStop = False
        Me.Form2WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2WBox1.Visible = False
        '
        'Form2TBox1
        '
        Me.Form2TBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2TBox1.Location = New System.Drawing.Point(690, 485)
        Me.Form2TBox1.Name = "Form2TBox1"
        Me.Form2TBox1.ShortcutsEnabled = False
        Me.Form2TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2TBox1.TabIndex = 66
        Me.Form2TBox1.TabStop = False
        Me.Form2TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2TBox1.Visible = False
        '
        'Form2LBox1
        '
        Me.Form2LBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2LBox1.Location = New System.Drawing.Point(665, 485)
        Me.Form2LBox1.Name = "Form2LBox1"
        Me.Form2LBox1.ShortcutsEnabled = False
        Me.Form2LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2LBox1.TabIndex = 65
        Me.Form2LBox1.TabStop = False
        Me.Form2LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2LBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "                           "
        '
        'IndexBox1
        '
        Me.IndexBox1.Location = New System.Drawing.Point(614, 460)
        Me.IndexBox1.Name = "IndexBox1"
        Me.IndexBox1.Size = New System.Drawing.Size(20, 20)
        Me.IndexBox1.TabIndex = 73
        Me.IndexBox1.TabStop = False
        Me.IndexBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IndexBox1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(180, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "                           "
        '
        'PaintBox1
        '
        Me.PaintBox1.Location = New System.Drawing.Point(614, 485)
        Me.PaintBox1.Name = "PaintBox1"
        Me.PaintBox1.Size = New System.Drawing.Size(20, 20)
        Me.PaintBox1.TabIndex = 6
        Me.PaintBox1.TabStop = False
        Me.PaintBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaintBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(634, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "                           "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Form4HBox1
        '
        Me.Form4HBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4HBox1.Location = New System.Drawing.Point(740, 535)
        Me.Form4HBox1.Name = "Form4HBox1"
        Me.Form4HBox1.ShortcutsEnabled = False
        Me.Form4HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4HBox1.TabIndex = 95
        Me.Form4HBox1.TabStop = False
        Me.Form4HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4HBox1.Visible = False
        '
        'Form4Box1
        '
        Me.Form4Box1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4Box1.Location = New System.Drawing.Point(640, 535)
        Me.Form4Box1.Name = "Form4Box1"
        Me.Form4Box1.ShortcutsEnabled = False
        Me.Form4Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form4Box1.TabIndex = 91
        Me.Form4Box1.TabStop = False
        Me.Form4Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4Box1.Visible = False
        '
        'Form4WBox1
        '
        Me.Form4WBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4WBox1.Location = New System.Drawing.Point(715, 535)
        Me.Form4WBox1.Name = "Form4WBox1"
        Me.Form4WBox1.ShortcutsEnabled = False
        Me.Form4WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4WBox1.TabIndex = 94
        Me.Form4WBox1.TabStop = False
        Me.Form4WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4WBox1.Visible = False
        '
        'Form4TBox1
        '
        Me.Form4TBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4TBox1.Location = New System.Drawing.Point(690, 535)
        Me.Form4TBox1.Name = "Form4TBox1"
        Me.Form4TBox1.ShortcutsEnabled = False
        Me.Form4TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4TBox1.TabIndex = 93
        Me.Form4TBox1.TabStop = False
        Me.Form4TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4TBox1.Visible = False
        '
        'Form4LBox1
        '
        Me.Form4LBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4LBox1.Location = New System.Drawing.Point(665, 535)
        Me.Form4LBox1.Name = "Form4LBox1"
        Me.Form4LBox1.ShortcutsEnabled = False
        Me.Form4LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4LBox1.TabIndex = 92
        Me.Form4LBox1.TabStop = False
        Me.Form4LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4LBox1.Visible = False
        '
        'Form3HBox1
        '
        Me.Form3HBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3HBox1.Location = New System.Drawing.Point(740, 510)
        Me.Form3HBox1.Name = "Form3HBox1"
        Me.Form3HBox1.ShortcutsEnabled = False
        Me.Form3HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3HBox1.TabIndex = 90
        Me.Form3HBox1.TabStop = False
        Me.Form3HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3HBox1.Visible = False
        '
        'Form3Box1
        '
        Me.Form3Box1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3Box1.Location = New System.Drawing.Point(640, 510)
        Me.Form3Box1.Name = "Form3Box1"
        Me.Form3Box1.ShortcutsEnabled = False
        Me.Form3Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form3Box1.TabIndex = 86
        Me.Form3Box1.TabStop = False
        Me.Form3Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3Box1.Visible = False
        '
        'Form3WBox1
        '
        Me.Form3WBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3WBox1.Location = New System.Drawing.Point(715, 510)
        Me.Form3WBox1.Name = "Form3WBox1"
        Me.Form3WBox1.ShortcutsEnabled = False
        Me.Form3WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3WBox1.TabIndex = 89
        Me.Form3WBox1.TabStop = False
        Me.Form3WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3WBox1.Visible = False
        '
        'Form3TBox1
        '
        Me.Form3TBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3TBox1.Location = New System.Drawing.Point(690, 510)
        Me.Form3TBox1.Name = "Form3TBox1"
        Me.Form3TBox1.ShortcutsEnabled = False
        Me.Form3TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3TBox1.TabIndex = 88
        Me.Form3TBox1.TabStop = False
        Me.Form3TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3TBox1.Visible = False
        '
        'Form3LBox1
        '
        Me.Form3LBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3LBox1.Location = New System.Drawing.Point(665, 510)
        Me.Form3LBox1.Name = "Form3LBox1"
        Me.Form3LBox1.ShortcutsEnabled = False
        Me.Form3LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3LBox1.TabIndex = 87
        Me.Form3LBox1.TabStop = False
        Me.Form3LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3LBox1.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 250
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"10%", "20%", "30%", "40%", "50%", "60%", "70%", "80%", "90%", "100%", "150%", "200%", "300%"})
        Me.ComboBox1.Location = New System.Drawing.Point(400, 32)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox1.TabIndex = 96
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(360, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "View: "
        '
        'WidthBox1
        '
        Me.WidthBox1.Location = New System.Drawing.Point(470, 32)
        Me.WidthBox1.Name = "WidthBox1"
        Me.WidthBox1.ReadOnly = True
        Me.WidthBox1.Size = New System.Drawing.Size(40, 20)
        Me.WidthBox1.TabIndex = 98
        Me.WidthBox1.TabStop = False
        Me.WidthBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WidthBox1.Visible = False
        '
        'HeightBox1
        '
        Me.HeightBox1.Location = New System.Drawing.Point(520, 32)
        Me.HeightBox1.Name = "HeightBox1"
        Me.HeightBox1.ReadOnly = True
        Me.HeightBox1.Size = New System.Drawing.Size(40, 20)
        Me.HeightBox1.TabIndex = 99
        Me.HeightBox1.TabStop = False
        Me.HeightBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HeightBox1.Visible = False
        '
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 445)
        Me.Controls.Add(Me.HeightBox1)
        Me.Controls.Add(Me.WidthBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Form4HBox1)
        Me.Controls.Add(Me.Form4Box1)
        Me.Controls.Add(Me.Form4WBox1)
        Me.Controls.Add(Me.Form4TBox1)
        Me.Controls.Add(Me.Form4LBox1)
        Me.Controls.Add(Me.Form3HBox1)
        Me.Controls.Add(Me.Form3Box1)
        Me.Controls.Add(Me.Form3WBox1)
        Me.Controls.Add(Me.Form3TBox1)
        Me.Controls.Add(Me.Form3LBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PaintBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Form2HBox1)
        Me.Controls.Add(Me.IndexBox1)
        Me.Controls.Add(Me.Form2Box1)
        Me.Controls.Add(Me.Form2WBox1)
        Me.Controls.Add(Me.Form2TBox1)
        Me.Controls.Add(Me.Form2LBox1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.FormPHBox1)
        Me.Controls.Add(Me.FormPLBox1)
        Me.Controls.Add(Me.FormPBox1)
        Me.Controls.Add(Me.FormPWBox1)
        Me.Controls.Add(Me.FormPTBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(720, 480)
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyAppsWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsersGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMyAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FormPTBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPLBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPHBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPWBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Form2HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IndexBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PaintBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Form4HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WidthBox1 As System.Windows.Forms.TextBox
    Friend WithEvents HeightBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TimerO As System.Windows.Forms.Timer

End Class
