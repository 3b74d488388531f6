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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2b = New System.Windows.Forms.GroupBox()
        Me.ComboBox2b = New System.Windows.Forms.ComboBox()
        Me.cPictureBox2b = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ValueBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.GroupBox2a = New System.Windows.Forms.GroupBox()
        Me.ComboBox2a = New System.Windows.Forms.ComboBox()
        Me.cPictureBox2a = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2b.SuspendLayout()
        CType(Me.cPictureBox2b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2a.SuspendLayout()
        CType(Me.cPictureBox2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(414, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.QuitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.ToolStripSeparator2, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator1, Me.SelectAllToolStripMenuItem})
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(160, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'Timer0
        '
        Me.Timer0.Enabled = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'GroupBox2b
        '
        Me.GroupBox2b.Controls.Add(Me.ComboBox2b)
        Me.GroupBox2b.Controls.Add(Me.cPictureBox2b)
        Me.GroupBox2b.Controls.Add(Me.Label3)
        Me.GroupBox2b.Controls.Add(Me.Label1)
        Me.GroupBox2b.Controls.Add(Me.ValueBox2)
        Me.GroupBox2b.Controls.Add(Me.Label2)
        Me.GroupBox2b.Controls.Add(Me.TrackBar2)
        Me.GroupBox2b.Location = New System.Drawing.Point(17, 300)
        Me.GroupBox2b.Name = "GroupBox2b"
        Me.GroupBox2b.Size = New System.Drawing.Size(380, 140)
        Me.GroupBox2b.TabIndex = 9
        Me.GroupBox2b.TabStop = False
        Me.GroupBox2b.Text = "Round rectangle settings"
        Me.GroupBox2b.Visible = False
        '
        'ComboBox2b
        '
        Me.ComboBox2b.AccessibleDescription = "Watermark color"
        Me.ComboBox2b.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2b.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox2b.FormattingEnabled = True
        Me.ComboBox2b.Items.AddRange(New Object() {"- Color -", "Custom color", "Black", "White", "Aqua", "Azure", "Beige", "Blue", "Brown", "Chocolate", "Coral", "Crimson", "Cyan", "Dark blue", "Dark cyan", "Dark gray", "Dark green", "Dark magenta", "Dark olive green", "Dark orange", "Dark red", "Dark turquoise", "Dim gray", "Fire brick", "Forest green", "Gainsboro", "Gold", "Green yellow", "Hot pink", "Indigo", "Khaki", "Lavender", "Light blue", "Light coral", "Light cyan", "Light gray", "Light green", "Light pink", "Light sky blue", "Light yellow", "Lime", "Magenta", "Maroon", "Mint cream", "Navy", "Olive", "Orange", "Orchid", "Pink", "Plum", "Purple", "Red", "Rosy brown", "Salmon", "Silver", "Sky blue", "Tan", "Turquoise", "Wheat", "Yellow", "Yellow green"})
        Me.ComboBox2b.Location = New System.Drawing.Point(146, 93)
        Me.ComboBox2b.Name = "ComboBox2b"
        Me.ComboBox2b.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox2b.TabIndex = 12
        '
        'cPictureBox2b
        '
        Me.cPictureBox2b.BackColor = System.Drawing.Color.White
        Me.cPictureBox2b.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cPictureBox2b.Location = New System.Drawing.Point(100, 93)
        Me.cPictureBox2b.Name = "cPictureBox2b"
        Me.cPictureBox2b.Size = New System.Drawing.Size(40, 23)
        Me.cPictureBox2b.TabIndex = 13
        Me.cPictureBox2b.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Color: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Roundness: "
        '
        'ValueBox2
        '
        Me.ValueBox2.HideSelection = False
        Me.ValueBox2.Location = New System.Drawing.Point(100, 63)
        Me.ValueBox2.Name = "ValueBox2"
        Me.ValueBox2.Size = New System.Drawing.Size(40, 20)
        Me.ValueBox2.TabIndex = 2
        Me.ValueBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValueBox2.WordWrap = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(255, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(15, 30)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(350, 45)
        Me.TrackBar2.TabIndex = 1
        Me.TrackBar2.TickFrequency = 20
        '
        'GroupBox2a
        '
        Me.GroupBox2a.Controls.Add(Me.ComboBox2a)
        Me.GroupBox2a.Controls.Add(Me.cPictureBox2a)
        Me.GroupBox2a.Controls.Add(Me.Label4)
        Me.GroupBox2a.Location = New System.Drawing.Point(17, 1000)
        Me.GroupBox2a.Name = "GroupBox2a"
        Me.GroupBox2a.Size = New System.Drawing.Size(380, 140)
        Me.GroupBox2a.TabIndex = 10
        Me.GroupBox2a.TabStop = False
        Me.GroupBox2a.Text = "Ellipse settings"
        Me.GroupBox2a.Visible = False
        '
        'ComboBox2a
        '
        Me.ComboBox2a.AccessibleDescription = "Watermark color"
        Me.ComboBox2a.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2a.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox2a.FormattingEnabled = True
        Me.ComboBox2a.Items.AddRange(New Object() {"- Color -", "Custom color", "Black", "White", "Aqua", "Azure", "Beige", "Blue", "Brown", "Chocolate", "Coral", "Crimson", "Cyan", "Dark blue", "Dark cyan", "Dark gray", "Dark green", "Dark magenta", "Dark olive green", "Dark orange", "Dark red", "Dark turquoise", "Dim gray", "Fire brick", "Forest green", "Gainsboro", "Gold", "Green yellow", "Hot pink", "Indigo", "Khaki", "Lavender", "Light blue", "Light coral", "Light cyan", "Light gray", "Light green", "Light pink", "Light sky blue", "Light yellow", "Lime", "Magenta", "Maroon", "Mint cream", "Navy", "Olive", "Orange", "Orchid", "Pink", "Plum", "Purple", "Red", "Rosy brown", "Salmon", "Silver", "Sky blue", "Tan", "Turquoise", "Wheat", "Yellow", "Yellow green"})
        Me.ComboBox2a.Location = New System.Drawing.Point(146, 30)
        Me.ComboBox2a.Name = "ComboBox2a"
        Me.ComboBox2a.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox2a.TabIndex = 12
        '
        'cPictureBox2a
        '
        Me.cPictureBox2a.BackColor = System.Drawing.Color.White
        Me.cPictureBox2a.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cPictureBox2a.Location = New System.Drawing.Point(100, 30)
        Me.cPictureBox2a.Name = "cPictureBox2a"
        Me.cPictureBox2a.Size = New System.Drawing.Size(40, 23)
        Me.cPictureBox2a.TabIndex = 13
        Me.cPictureBox2a.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Color: "
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(275, 121)
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Preview"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(17, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(380, 230)
        Me.Panel2.TabIndex = 13
        '
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 456)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2a)
        Me.Controls.Add(Me.GroupBox2b)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Properties"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2b.ResumeLayout(False)
        Me.GroupBox2b.PerformLayout()
        CType(Me.cPictureBox2b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2a.ResumeLayout(False)
        Me.GroupBox2a.PerformLayout()
        CType(Me.cPictureBox2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer0 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2b As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2b As System.Windows.Forms.ComboBox
    Friend WithEvents cPictureBox2b As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ValueBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox2a As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2a As System.Windows.Forms.ComboBox
    Friend WithEvents cPictureBox2a As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TimerO As System.Windows.Forms.Timer
End Class
