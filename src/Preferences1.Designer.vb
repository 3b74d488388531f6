<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences1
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
        Me.CheckBoxP1 = New System.Windows.Forms.CheckBox()
        Me.LabelP2 = New System.Windows.Forms.Label()
        Me.FolderBoxP2 = New System.Windows.Forms.TextBox()
        Me.BrowseButtonP2 = New System.Windows.Forms.Button()
        Me.LabelP3 = New System.Windows.Forms.Label()
        Me.FolderBoxP3 = New System.Windows.Forms.TextBox()
        Me.BrowseButtonP3 = New System.Windows.Forms.Button()
        Me.GroupBoxP4 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonP1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonP2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonP3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonP4 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxP5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP6 = New System.Windows.Forms.CheckBox()
        Me.SaveButtonP = New System.Windows.Forms.Button()
        Me.CancelButtonP = New System.Windows.Forms.Button()
        Me.GroupBoxP4.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBoxP1
        '
        Me.CheckBoxP1.AutoSize = True
        Me.CheckBoxP1.Location = New System.Drawing.Point(20, 15)
        Me.CheckBoxP1.Name = "CheckBoxP1"
        Me.CheckBoxP1.TabIndex = 0
        Me.CheckBoxP1.Text = "Open web pages without asking"
        '
        'LabelP2
        '
        Me.LabelP2.AutoSize = True
        Me.LabelP2.Location = New System.Drawing.Point(20, 45)
        Me.LabelP2.Name = "LabelP2"
        Me.LabelP2.Text = "Open images from (0 = Desktop):"
        '
        'FolderBoxP2
        '
        Me.FolderBoxP2.Location = New System.Drawing.Point(20, 62)
        Me.FolderBoxP2.Name = "FolderBoxP2"
        Me.FolderBoxP2.Size = New System.Drawing.Size(280, 20)
        Me.FolderBoxP2.TabIndex = 1
        '
        'BrowseButtonP2
        '
        Me.BrowseButtonP2.Location = New System.Drawing.Point(305, 60)
        Me.BrowseButtonP2.Name = "BrowseButtonP2"
        Me.BrowseButtonP2.Size = New System.Drawing.Size(65, 23)
        Me.BrowseButtonP2.TabIndex = 2
        Me.BrowseButtonP2.Text = "Browse"
        '
        'LabelP3
        '
        Me.LabelP3.AutoSize = True
        Me.LabelP3.Location = New System.Drawing.Point(20, 92)
        Me.LabelP3.Name = "LabelP3"
        Me.LabelP3.Text = "Export to (0 = Desktop):"
        '
        'FolderBoxP3
        '
        Me.FolderBoxP3.Location = New System.Drawing.Point(20, 109)
        Me.FolderBoxP3.Name = "FolderBoxP3"
        Me.FolderBoxP3.Size = New System.Drawing.Size(280, 20)
        Me.FolderBoxP3.TabIndex = 3
        '
        'BrowseButtonP3
        '
        Me.BrowseButtonP3.Location = New System.Drawing.Point(305, 107)
        Me.BrowseButtonP3.Name = "BrowseButtonP3"
        Me.BrowseButtonP3.Size = New System.Drawing.Size(65, 23)
        Me.BrowseButtonP3.TabIndex = 4
        Me.BrowseButtonP3.Text = "Browse"
        '
        'GroupBoxP4
        '
        Me.GroupBoxP4.Controls.Add(Me.RadioButtonP1)
        Me.GroupBoxP4.Controls.Add(Me.RadioButtonP2)
        Me.GroupBoxP4.Controls.Add(Me.RadioButtonP3)
        Me.GroupBoxP4.Controls.Add(Me.RadioButtonP4)
        Me.GroupBoxP4.Location = New System.Drawing.Point(15, 140)
        Me.GroupBoxP4.Name = "GroupBoxP4"
        Me.GroupBoxP4.Size = New System.Drawing.Size(355, 50)
        Me.GroupBoxP4.TabIndex = 5
        Me.GroupBoxP4.Text = "Export format"
        '
        'RadioButtonP1
        '
        Me.RadioButtonP1.AutoSize = True
        Me.RadioButtonP1.Location = New System.Drawing.Point(20, 20)
        Me.RadioButtonP1.Name = "RadioButtonP1"
        Me.RadioButtonP1.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonP1.Text = "BMP"
        '
        'RadioButtonP2
        '
        Me.RadioButtonP2.AutoSize = True
        Me.RadioButtonP2.Location = New System.Drawing.Point(100, 20)
        Me.RadioButtonP2.Name = "RadioButtonP2"
        Me.RadioButtonP2.Size = New System.Drawing.Size(52, 17)
        Me.RadioButtonP2.Text = "JPEG"
        '
        'RadioButtonP3
        '
        Me.RadioButtonP3.AutoSize = True
        Me.RadioButtonP3.Location = New System.Drawing.Point(180, 20)
        Me.RadioButtonP3.Name = "RadioButtonP3"
        Me.RadioButtonP3.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonP3.Text = "PNG"
        '
        'RadioButtonP4
        '
        Me.RadioButtonP4.AutoSize = True
        Me.RadioButtonP4.Location = New System.Drawing.Point(260, 20)
        Me.RadioButtonP4.Name = "RadioButtonP4"
        Me.RadioButtonP4.Size = New System.Drawing.Size(47, 17)
        Me.RadioButtonP4.Text = "TIFF"
        '
        'CheckBoxP5
        '
        Me.CheckBoxP5.AutoSize = True
        Me.CheckBoxP5.Location = New System.Drawing.Point(20, 200)
        Me.CheckBoxP5.Name = "CheckBoxP5"
        Me.CheckBoxP5.TabIndex = 6
        Me.CheckBoxP5.Text = "Overwrite without asking"
        '
        'CheckBoxP6
        '
        Me.CheckBoxP6.AutoSize = True
        Me.CheckBoxP6.Location = New System.Drawing.Point(20, 225)
        Me.CheckBoxP6.Name = "CheckBoxP6"
        Me.CheckBoxP6.TabIndex = 7
        Me.CheckBoxP6.Text = "Hide the file-exists warning"
        '
        'SaveButtonP
        '
        Me.SaveButtonP.Location = New System.Drawing.Point(214, 255)
        Me.SaveButtonP.Name = "SaveButtonP"
        Me.SaveButtonP.Size = New System.Drawing.Size(75, 23)
        Me.SaveButtonP.TabIndex = 8
        Me.SaveButtonP.Text = "Save"
        '
        'CancelButtonP
        '
        Me.CancelButtonP.Location = New System.Drawing.Point(295, 255)
        Me.CancelButtonP.Name = "CancelButtonP"
        Me.CancelButtonP.Size = New System.Drawing.Size(75, 23)
        Me.CancelButtonP.TabIndex = 9
        Me.CancelButtonP.Text = "Cancel"
        '
        'Preferences1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 290)
        Me.Controls.Add(Me.CheckBoxP1)
        Me.Controls.Add(Me.LabelP2)
        Me.Controls.Add(Me.FolderBoxP2)
        Me.Controls.Add(Me.BrowseButtonP2)
        Me.Controls.Add(Me.LabelP3)
        Me.Controls.Add(Me.FolderBoxP3)
        Me.Controls.Add(Me.BrowseButtonP3)
        Me.Controls.Add(Me.GroupBoxP4)
        Me.Controls.Add(Me.CheckBoxP5)
        Me.Controls.Add(Me.CheckBoxP6)
        Me.Controls.Add(Me.SaveButtonP)
        Me.Controls.Add(Me.CancelButtonP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Preferences1"
        Me.Text = "Preferences"
        Me.GroupBoxP4.ResumeLayout(False)
        Me.GroupBoxP4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBoxP1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelP2 As System.Windows.Forms.Label
    Friend WithEvents FolderBoxP2 As System.Windows.Forms.TextBox
    Friend WithEvents BrowseButtonP2 As System.Windows.Forms.Button
    Friend WithEvents LabelP3 As System.Windows.Forms.Label
    Friend WithEvents FolderBoxP3 As System.Windows.Forms.TextBox
    Friend WithEvents BrowseButtonP3 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxP4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonP1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonP2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonP3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonP4 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxP5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxP6 As System.Windows.Forms.CheckBox
    Friend WithEvents SaveButtonP As System.Windows.Forms.Button
    Friend WithEvents CancelButtonP As System.Windows.Forms.Button
End Class
