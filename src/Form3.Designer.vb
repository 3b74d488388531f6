<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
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
        Me.SourceBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBoxB1 = New System.Windows.Forms.GroupBox()
        Me.ColorBox3a = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.RadioButtonB4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB1 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxB2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SelectButtonB1 = New System.Windows.Forms.Button()
        Me.FileBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ValueBox3d = New System.Windows.Forms.TextBox()
        Me.ValueBox3c = New System.Windows.Forms.TextBox()
        Me.ValueBox3b = New System.Windows.Forms.TextBox()
        Me.ValueBox3a = New System.Windows.Forms.TextBox()
        Me.ExportButton3 = New System.Windows.Forms.Button()
        Me.fNameBox3 = New System.Windows.Forms.TextBox()
        Me.ExtBox3 = New System.Windows.Forms.TextBox()
        Me.FolderBox3 = New System.Windows.Forms.TextBox()
        Me.InfoBox3b = New System.Windows.Forms.TextBox()
        Me.InfoBox3a = New System.Windows.Forms.TextBox()
        Me.IndexBox3 = New System.Windows.Forms.TextBox()
        Me.ColorBox3 = New System.Windows.Forms.PictureBox()
        Me.InfoBox3c = New System.Windows.Forms.TextBox()
        Me.InfoBox3d = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ExistBox1 = New System.Windows.Forms.TextBox()
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBoxB1.SuspendLayout()
        CType(Me.ColorBox3a, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxB2.SuspendLayout()
        CType(Me.ColorBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer0
        '
        Me.Timer0.Enabled = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(404, 24)
        Me.MenuStrip1.TabIndex = 8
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
        'SourceBox3
        '
        Me.SourceBox3.Location = New System.Drawing.Point(20, 365)
        Me.SourceBox3.Name = "SourceBox3"
        Me.SourceBox3.Size = New System.Drawing.Size(265, 20)
        Me.SourceBox3.TabIndex = 9
        Me.SourceBox3.TabStop = False
        '
        'GroupBoxB1
        '
        Me.GroupBoxB1.Controls.Add(Me.ColorBox3a)
        Me.GroupBoxB1.Controls.Add(Me.CheckBox1)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB4)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB3)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB2)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB1)
        Me.GroupBoxB1.Location = New System.Drawing.Point(15, 40)
        Me.GroupBoxB1.Name = "GroupBoxB1"
        Me.GroupBoxB1.Size = New System.Drawing.Size(370, 90)
        Me.GroupBoxB1.TabIndex = 10
        Me.GroupBoxB1.TabStop = False
        Me.GroupBoxB1.Text = "Export format"
        '
        'ColorBox3a
        '
        Me.ColorBox3a.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ColorBox3a.Location = New System.Drawing.Point(169, 52)
        Me.ColorBox3a.Name = "ColorBox3a"
        Me.ColorBox3a.Size = New System.Drawing.Size(40, 20)
        Me.ColorBox3a.TabIndex = 109
        Me.ColorBox3a.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(20, 55)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(143, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Transparent background"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButtonB4
        '
        Me.RadioButtonB4.AutoSize = True
        Me.RadioButtonB4.Location = New System.Drawing.Point(230, 25)
        Me.RadioButtonB4.Name = "RadioButtonB4"
        Me.RadioButtonB4.Size = New System.Drawing.Size(47, 17)
        Me.RadioButtonB4.TabIndex = 4
        Me.RadioButtonB4.TabStop = True
        Me.RadioButtonB4.Text = "TIFF"
        Me.RadioButtonB4.UseVisualStyleBackColor = True
        '
        'RadioButtonB3
        '
        Me.RadioButtonB3.AutoSize = True
        Me.RadioButtonB3.Location = New System.Drawing.Point(160, 25)
        Me.RadioButtonB3.Name = "RadioButtonB3"
        Me.RadioButtonB3.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonB3.TabIndex = 3
        Me.RadioButtonB3.TabStop = True
        Me.RadioButtonB3.Text = "PNG"
        Me.RadioButtonB3.UseVisualStyleBackColor = True
        '
        'RadioButtonB2
        '
        Me.RadioButtonB2.AutoSize = True
        Me.RadioButtonB2.Location = New System.Drawing.Point(90, 25)
        Me.RadioButtonB2.Name = "RadioButtonB2"
        Me.RadioButtonB2.Size = New System.Drawing.Size(52, 17)
        Me.RadioButtonB2.TabIndex = 2
        Me.RadioButtonB2.TabStop = True
        Me.RadioButtonB2.Text = "JPEG"
        Me.RadioButtonB2.UseVisualStyleBackColor = True
        '
        'RadioButtonB1
        '
        Me.RadioButtonB1.AutoSize = True
        Me.RadioButtonB1.Location = New System.Drawing.Point(20, 25)
        Me.RadioButtonB1.Name = "RadioButtonB1"
        Me.RadioButtonB1.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonB1.TabIndex = 1
        Me.RadioButtonB1.TabStop = True
        Me.RadioButtonB1.Text = "BMP"
        Me.RadioButtonB1.UseVisualStyleBackColor = True
        '
        'GroupBoxB2
        '
        Me.GroupBoxB2.Controls.Add(Me.Label1)
        Me.GroupBoxB2.Controls.Add(Me.SelectButtonB1)
        Me.GroupBoxB2.Controls.Add(Me.FileBox3)
        Me.GroupBoxB2.Controls.Add(Me.Label4)
        Me.GroupBoxB2.Location = New System.Drawing.Point(15, 150)
        Me.GroupBoxB2.Name = "GroupBoxB2"
        Me.GroupBoxB2.Size = New System.Drawing.Size(370, 90)
        Me.GroupBoxB2.TabIndex = 11
        Me.GroupBoxB2.TabStop = False
        Me.GroupBoxB2.Text = "Export path"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(82, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "Overwriting..."
        Me.Label1.Visible = False
        '
        'SelectButtonB1
        '
        Me.SelectButtonB1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SelectButtonB1.Location = New System.Drawing.Point(285, 50)
        Me.SelectButtonB1.Name = "SelectButtonB1"
        Me.SelectButtonB1.Size = New System.Drawing.Size(60, 23)
        Me.SelectButtonB1.TabIndex = 7
        Me.SelectButtonB1.Text = "Select"
        Me.SelectButtonB1.UseVisualStyleBackColor = True
        '
        'FileBox3
        '
        Me.FileBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.FileBox3.Location = New System.Drawing.Point(85, 22)
        Me.FileBox3.Name = "FileBox3"
        Me.FileBox3.ReadOnly = True
        Me.FileBox3.Size = New System.Drawing.Size(260, 20)
        Me.FileBox3.TabIndex = 1
        Me.FileBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "File path: "
        '
        'ValueBox3d
        '
        Me.ValueBox3d.Location = New System.Drawing.Point(155, 315)
        Me.ValueBox3d.Name = "ValueBox3d"
        Me.ValueBox3d.Size = New System.Drawing.Size(40, 20)
        Me.ValueBox3d.TabIndex = 16
        Me.ValueBox3d.TabStop = False
        Me.ValueBox3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ValueBox3c
        '
        Me.ValueBox3c.Location = New System.Drawing.Point(110, 315)
        Me.ValueBox3c.Name = "ValueBox3c"
        Me.ValueBox3c.Size = New System.Drawing.Size(40, 20)
        Me.ValueBox3c.TabIndex = 15
        Me.ValueBox3c.TabStop = False
        Me.ValueBox3c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ValueBox3b
        '
        Me.ValueBox3b.Location = New System.Drawing.Point(65, 315)
        Me.ValueBox3b.Name = "ValueBox3b"
        Me.ValueBox3b.Size = New System.Drawing.Size(40, 20)
        Me.ValueBox3b.TabIndex = 14
        Me.ValueBox3b.TabStop = False
        Me.ValueBox3b.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ValueBox3a
        '
        Me.ValueBox3a.Location = New System.Drawing.Point(20, 315)
        Me.ValueBox3a.Name = "ValueBox3a"
        Me.ValueBox3a.Size = New System.Drawing.Size(40, 20)
        Me.ValueBox3a.TabIndex = 13
        Me.ValueBox3a.TabStop = False
        Me.ValueBox3a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ExportButton3
        '
        Me.ExportButton3.Enabled = False
        Me.ExportButton3.Location = New System.Drawing.Point(167, 260)
        Me.ExportButton3.Name = "ExportButton3"
        Me.ExportButton3.Size = New System.Drawing.Size(70, 23)
        Me.ExportButton3.TabIndex = 8
        Me.ExportButton3.Text = "Export"
        Me.ExportButton3.UseVisualStyleBackColor = True
        '
        'fNameBox3
        '
        Me.fNameBox3.Location = New System.Drawing.Point(285, 415)
        Me.fNameBox3.Name = "fNameBox3"
        Me.fNameBox3.Size = New System.Drawing.Size(65, 20)
        Me.fNameBox3.TabIndex = 13
        Me.fNameBox3.TabStop = False
        '
        'ExtBox3
        '
        Me.ExtBox3.Location = New System.Drawing.Point(355, 415)
        Me.ExtBox3.Name = "ExtBox3"
        Me.ExtBox3.Size = New System.Drawing.Size(31, 20)
        Me.ExtBox3.TabIndex = 14
        Me.ExtBox3.TabStop = False
        '
        'FolderBox3
        '
        Me.FolderBox3.Location = New System.Drawing.Point(285, 390)
        Me.FolderBox3.Name = "FolderBox3"
        Me.FolderBox3.Size = New System.Drawing.Size(100, 20)
        Me.FolderBox3.TabIndex = 15
        Me.FolderBox3.TabStop = False
        '
        'InfoBox3b
        '
        Me.InfoBox3b.Location = New System.Drawing.Point(155, 340)
        Me.InfoBox3b.Name = "InfoBox3b"
        Me.InfoBox3b.Size = New System.Drawing.Size(40, 20)
        Me.InfoBox3b.TabIndex = 103
        Me.InfoBox3b.TabStop = False
        Me.InfoBox3b.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'InfoBox3a
        '
        Me.InfoBox3a.Location = New System.Drawing.Point(110, 340)
        Me.InfoBox3a.Name = "InfoBox3a"
        Me.InfoBox3a.Size = New System.Drawing.Size(40, 20)
        Me.InfoBox3a.TabIndex = 102
        Me.InfoBox3a.TabStop = False
        Me.InfoBox3a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IndexBox3
        '
        Me.IndexBox3.Location = New System.Drawing.Point(20, 340)
        Me.IndexBox3.Name = "IndexBox3"
        Me.IndexBox3.Size = New System.Drawing.Size(40, 20)
        Me.IndexBox3.TabIndex = 100
        Me.IndexBox3.TabStop = False
        Me.IndexBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColorBox3
        '
        Me.ColorBox3.Location = New System.Drawing.Point(65, 340)
        Me.ColorBox3.Name = "ColorBox3"
        Me.ColorBox3.Size = New System.Drawing.Size(40, 20)
        Me.ColorBox3.TabIndex = 104
        Me.ColorBox3.TabStop = False
        '
        'InfoBox3c
        '
        Me.InfoBox3c.Location = New System.Drawing.Point(200, 340)
        Me.InfoBox3c.Name = "InfoBox3c"
        Me.InfoBox3c.Size = New System.Drawing.Size(40, 20)
        Me.InfoBox3c.TabIndex = 105
        Me.InfoBox3c.TabStop = False
        Me.InfoBox3c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'InfoBox3d
        '
        Me.InfoBox3d.Location = New System.Drawing.Point(245, 340)
        Me.InfoBox3d.Name = "InfoBox3d"
        Me.InfoBox3d.Size = New System.Drawing.Size(40, 20)
        Me.InfoBox3d.TabIndex = 106
        Me.InfoBox3d.TabStop = False
        Me.InfoBox3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 250
        '
        'Timer2
        '
        Me.Timer2.Interval = 750
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 250
        '
        'ExistBox1
        '
        Me.ExistBox1.Location = New System.Drawing.Point(200, 315)
        Me.ExistBox1.Name = "ExistBox1"
        Me.ExistBox1.Size = New System.Drawing.Size(20, 20)
        Me.ExistBox1.TabIndex = 107
        Me.ExistBox1.TabStop = False
        Me.ExistBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 301)
        Me.Controls.Add(Me.ExistBox1)
        Me.Controls.Add(Me.InfoBox3d)
        Me.Controls.Add(Me.InfoBox3c)
        Me.Controls.Add(Me.FolderBox3)
        Me.Controls.Add(Me.ColorBox3)
        Me.Controls.Add(Me.ExtBox3)
        Me.Controls.Add(Me.InfoBox3b)
        Me.Controls.Add(Me.fNameBox3)
        Me.Controls.Add(Me.InfoBox3a)
        Me.Controls.Add(Me.ExportButton3)
        Me.Controls.Add(Me.IndexBox3)
        Me.Controls.Add(Me.GroupBoxB2)
        Me.Controls.Add(Me.ValueBox3d)
        Me.Controls.Add(Me.GroupBoxB1)
        Me.Controls.Add(Me.ValueBox3c)
        Me.Controls.Add(Me.SourceBox3)
        Me.Controls.Add(Me.ValueBox3b)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ValueBox3a)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form3"
        Me.Text = "Export"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBoxB1.ResumeLayout(False)
        Me.GroupBoxB1.PerformLayout()
        CType(Me.ColorBox3a, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxB2.ResumeLayout(False)
        Me.GroupBoxB2.PerformLayout()
        CType(Me.ColorBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer0 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SourceBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxB1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonB4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxB2 As System.Windows.Forms.GroupBox
    Friend WithEvents SelectButtonB1 As System.Windows.Forms.Button
    Friend WithEvents FileBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ExportButton3 As System.Windows.Forms.Button
    Friend WithEvents ValueBox3d As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox3c As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox3b As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox3a As System.Windows.Forms.TextBox
    Friend WithEvents fNameBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ExtBox3 As System.Windows.Forms.TextBox
    Friend WithEvents FolderBox3 As System.Windows.Forms.TextBox
    Friend WithEvents InfoBox3b As System.Windows.Forms.TextBox
    Friend WithEvents InfoBox3a As System.Windows.Forms.TextBox
    Friend WithEvents IndexBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ColorBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents InfoBox3d As System.Windows.Forms.TextBox
    Friend WithEvents InfoBox3c As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ColorBox3a As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ExistBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TimerO As System.Windows.Forms.Timer
End Class
