' Exports a source image as a BMP, JPEG, PNG or TIFF file after clipping it to an ellipse or a
' rounded rectangle, with the area outside the shape either left transparent or filled with a
' background colour. The form's controls hold the state: SourceBox3 names the input, IndexBox3
' picks the shape, ValueBox3a gives the corner size, and FolderBox3, fNameBox3 and ExtBox3 make up
' the target path kept in FileBox3. Timers poll that state. One enables the export button, and
' another records in ExistBox1 whether the target already exists, which ExportButton3_Click reads
' before it asks about overwriting. Edit menu items act on the focused text box, and closing the
' form reports its position back to Form1 and fades it out.
Option Explicit On

Imports System.IO
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Public Class Form3
    ''' <summary>
    ''' Maps the stored format setting set004 "1" to "4" onto a radio button and xExt. Any other
    ''' value leaves all four buttons unchecked with xExt at "png". Checking a button here raises
    ''' its CheckedChanged handler, which rebuilds FileBox3.
    ''' </summary>
    Private sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Me.QuitToolStripMenuItem.Enabled = False
        If set004 = "1" Then RadioButtonB1.Checked = True : xExt = "bmp"
        If set004 = "2" Then RadioButtonB2.Checked = True : xExt = "jpg"
        If set004 = "3" Then RadioButtonB3.Checked = True : xExt = "png"
        If set004 = "4" Then RadioButtonB4.Checked = True : xExt = "tif"
        If Not (set004 = "1" Or set004 = "2" Or set004 = "3" Or set004 = "4") Then
            RadioButtonB1.Checked = False : RadioButtonB2.Checked = False : RadioButtonB3.Checked = False : RadioButtonB4.Checked = False : xExt = "png"
        End If
    End Sub

    ''' <summary>
    ''' A RichTextBox is not a TextBox, so at most one of the two checks fires; any other focused
    ''' control makes the click do nothing.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).SelectAll()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Undo()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Undo()
    End Sub

    ''' <summary>
    ''' Only RichTextBox exposes Redo, so there is no TextBox branch here.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Redo()
    End Sub

    ''' <summary>
    ''' Polls focus to set the edit menu state. Only a focused TextBox enables the items, with Undo
    ''' further gated on CanUndo; any other focused control, RichTextBox included, disables all
    ''' five.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        If TypeOf Me.ActiveControl Is TextBox = True Then

            If CType(Me.ActiveControl, TextBox).CanUndo = True Then
                Me.UndoToolStripMenuItem.Enabled = True
            Else
                Me.UndoToolStripMenuItem.Enabled = False
            End If

            Me.CopyToolStripMenuItem.Enabled = True
            Me.CutToolStripMenuItem.Enabled = True
            Me.PasteToolStripMenuItem.Enabled = True
            Me.SelectAllToolStripMenuItem.Enabled = True
        Else
            Me.CopyToolStripMenuItem.Enabled = False
            Me.CutToolStripMenuItem.Enabled = False
            Me.PasteToolStripMenuItem.Enabled = False
            Me.SelectAllToolStripMenuItem.Enabled = False
            Me.UndoToolStripMenuItem.Enabled = False
        End If
    End Sub

#Region "close form3"
    ''' <summary>
    ''' Marks Form3 as closed in Form1.Form3Box1 and stores its Left and Top in Form1's boxes, then
    ''' shows Form2 again when Form2Box1 is "1".
    ''' </summary>
    Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.Form3Box1.Text = "0"
        Form1.Form3LBox1.Text = CStr(Me.Left)
        Form1.Form3TBox1.Text = CStr(Me.Top)
        If Form1.Form2Box1.Text = "1" then Form2.Show()
    End Sub

    Private Sub Form3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' TimerO is stopped first so its fade-in tick cannot raise the opacity during the fade-out
        ' loop.
        TimerO.Enabled = False
        ' Steps opacity 1.0, 0.9 ... 0.1, ten steps with a 5 ms sleep each, blocking the UI thread
        ' for roughly 50 ms plus repaints.
        For i As Integer = 100 To 10 Step -10
            Me.Opacity = i / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next i
    End Sub
    ''' <summary>
    ''' Fade-in: each tick adds 0.25, so starting from 0 the form reaches 1.0 after four ticks, and
    ''' the timer then stops itself.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1.0 Then TimerO.Enabled = False
    End Sub
#End Region

#Region "export"
    Private Sub RadioButtonB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonB1.CheckedChanged
        ' Builds folder + separator + name + extension; for example, folder "out" and name "pic"
        ' give "out\pic.bmp" on Windows. These handlers also run when a button is unchecked.
        FileBox3.Text = FolderBox3.Text & Path.DirectorySeparatorChar & fNameBox3.Text & ".bmp" : ExtBox3.Text = "bmp"
    End Sub
    Private Sub RadioButtonB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonB2.CheckedChanged
        FileBox3.Text = FolderBox3.Text & Path.DirectorySeparatorChar & fNameBox3.Text & ".jpg" : ExtBox3.Text = "jpg"
    End Sub
    Private Sub RadioButtonB3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonB3.CheckedChanged
        FileBox3.Text = FolderBox3.Text & Path.DirectorySeparatorChar & fNameBox3.Text & ".png" : ExtBox3.Text = "png"
    End Sub
    Private Sub RadioButtonB4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonB4.CheckedChanged
        FileBox3.Text = FolderBox3.Text & Path.DirectorySeparatorChar & fNameBox3.Text & ".tif" : ExtBox3.Text = "tif"
    End Sub

    ''' <summary>
    ''' Opens a save dialog pre-filled with FileBox3 and filtered to the chosen format, falling back
    ''' to PNG when no button is checked. On OK the chosen path is split back into FolderBox3 and
    ''' fNameBox3.
    ''' </summary>
    Private Sub SelectButtonB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectButtonB1.Click
        Dim savefile As New SaveFileDialog
        With savefile
            .AddExtension = True: .CheckPathExists = True : .CreatePrompt = False : .OverwritePrompt = True
            .ValidateNames = True : .ShowHelp = False : .FileName = FileBox3.Text
            If RadioButtonB1.Checked = True Then
                savefile.Filter = "Image files (*.bmp)|*.bmp" : ExtBox3.Text = "bmp"
            ElseIf RadioButtonB2.Checked = True Then
                savefile.Filter = "Image files (*.jpg)|*.jpg" : ExtBox3.Text = "jpg"
            ElseIf RadioButtonB3.Checked = True Then
                savefile.Filter = "Image files (*.png)|*.png" : ExtBox3.Text = "png"
            ElseIf RadioButtonB4.Checked = True Then
                savefile.Filter = "Image files (*.tif)|*.tif" : ExtBox3.Text = "tif"
            Else : savefile.Filter = "Image files (*.png)|*.png" : ExtBox3.Text = "png" : End If
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                FileBox3.Text = .FileName : FolderBox3.Text = System.IO.Path.GetDirectoryName(.FileName)
                ' Replace removes every occurrence of the extension text, case-sensitively:
                ' "a.bmp.bmp" becomes "a", while "A.BMP" keeps its extension.
                If RadioButtonB1.Checked = True Then fNameBox3.Text = Replace(System.IO.Path.GetFileName(.FileName), ".bmp", "")
                If RadioButtonB2.Checked = True Then fNameBox3.Text = Replace(System.IO.Path.GetFileName(.FileName), ".jpg", "")
                If RadioButtonB3.Checked = True Then fNameBox3.Text = Replace(System.IO.Path.GetFileName(.FileName), ".png", "")
                If RadioButtonB4.Checked = True Then fNameBox3.Text = Replace(System.IO.Path.GetFileName(.FileName), ".tif", "")
                If Not (RadioButtonB1.Checked = True Or RadioButtonB2.Checked = True Or RadioButtonB3.Checked = True Or RadioButtonB4.Checked = True) Then fNameBox3.Text = Replace(System.IO.Path.GetFileName(.FileName), ".png", "")
            End If : End With
    End Sub

    Private Sub ExportButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton3.Click
        ' The overwrite question is skipped when Timer3 found no existing file (ExistBox1 not "1")
        ' or when set005 is "1"; answering No aborts the export.
        If Not ExistBox1.Text = "1" Then GoTo gosave
        If set005 = "1" Then GoTo gosave
        If MessageBox.Show("There already exists a file with the same name.  Overwrite this file?", "Confirm Closing", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
gosave:
        Dim img1 As Image = Nothing
        Try
            ' Image.FromFile keeps the source file open until img1 is disposed.
            img1 = Image.FromFile(SourceBox3.Text)
            ' Starts as an empty, fully transparent bitmap of the source size. Index "0" replaces
            ' it with the ellipse and "1" with the rounded rectangle, and any other index exports
            ' it blank.
            Dim img2 As New Bitmap(img1.Width, img1.Height)
            If IndexBox3.Text = "0" Then img2.Dispose() : img2 = CType(xEllipse(img1, 0, 0, img1.Width, img1.Height, System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic), Bitmap)
            ' CInt throws on non-numeric ValueBox3a text; the Catch below turns that into the
            ' error message.
            If IndexBox3.Text = "1" Then img2.Dispose() : img2 = CType(xRoundRect(img1, CInt(ValueBox3a.Text), CInt(ValueBox3a.Text), img1.Width, img1.Height, System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic), Bitmap)
            ' When checked, the clipped image is saved as is, so pixels outside the shape stay
            ' transparent in formats that keep alpha.
            If CheckBox1.Checked = True Then
                If RadioButtonB1.Checked = True Then
                    img2.Save(FileBox3.Text, Imaging.ImageFormat.Bmp)
                ElseIf RadioButtonB2.Checked = True Then
                    img2.Save(FileBox3.Text, Imaging.ImageFormat.Jpeg)
                ElseIf RadioButtonB3.Checked = True Then
                    img2.Save(FileBox3.Text, Imaging.ImageFormat.Png)
                ElseIf RadioButtonB4.Checked = True Then
                    img2.Save(FileBox3.Text, Imaging.ImageFormat.Tiff)
                Else : img2.Save(FileBox3.Text, Imaging.ImageFormat.Png)
                End If
                img1.Dispose()
                img2.Dispose()
                Exit Sub
            End If
            ' Otherwise the clipped image is drawn over a canvas cleared to ColorBox3's BackColor,
            ' so pixels outside the shape take that colour.
            Dim img3 As New Bitmap(img2.Width, img2.Height)
            Dim g As Graphics = FromImage(img3)
            g.Clear(ColorBox3.BackColor)
            g.DrawImage(img2, 0, 0, img2.Width, img2.Height)
            If RadioButtonB1.Checked = True Then
                img3.Save(FileBox3.Text, Imaging.ImageFormat.Bmp)
            ElseIf RadioButtonB2.Checked = True Then
                img3.Save(FileBox3.Text, Imaging.ImageFormat.Jpeg)
            ElseIf RadioButtonB3.Checked = True Then
                img3.Save(FileBox3.Text, Imaging.ImageFormat.Png)
            ElseIf RadioButtonB4.Checked = True Then
                img3.Save(FileBox3.Text, Imaging.ImageFormat.Tiff)
            Else : img3.Save(FileBox3.Text, Imaging.ImageFormat.Png)
            End If
            ' Success path disposes all four objects; the Catch only disposes img1.
            img1.Dispose() : img2.Dispose() : g.Dispose() : img3.Dispose()
        Catch ex As Exception : If img1 IsNot Nothing Then img1.Dispose()
            MsgBox("An error has occured, and " & Form1.AppTitle & " is unable to create a new image.") : End Try
    End Sub

    ''' <summary>
    ''' Clips a new bitmap of the source size to the ellipse in the rectangle (Value1, Value2,
    ''' Value3, Value4). DrawImage fills VisibleClipBounds, the clip's bounding box within the
    ''' bitmap, so the source is scaled into that box. The export passes (0, 0, width, height),
    ''' which draws it unscaled.
    ''' </summary>
    Private Function xEllipse(ByVal Source As Image, ByVal Value1 As Integer, ByVal Value2 As Integer, ByVal Value3 As Integer, ByVal Value4 As Integer, _
                                      Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim dst As Bitmap = New Bitmap(Source.Width, Source.Height), g As Graphics = FromImage(dst)
        Dim gp As New GraphicsPath(), R As Rectangle = New Rectangle(Value1, Value2, Value3, Value4) : gp.AddEllipse(R)
        With g : .Clip = New Region(gp) : .DrawImage(Source, .VisibleClipBounds) : End With : g.Dispose() : gp.Dispose() : Return dst
    End Function

    ''' <summary>
    ''' Builds a rounded rectangle from four arcs of diameter Value1 within width Value3 and height
    ''' Value4, going clockwise from the top-left corner. For 200x100 with Value1 = 20, the
    ''' right-hand arcs sit at x = 200 - 19 = 181 and the bottom ones at y = 81. CloseFigure joins
    ''' the last arc back to the first.
    ''' </summary>
    Private Function xRoundRect(ByVal Source As Image, ByVal Value1 As Integer, ByVal Value2 As Integer, ByVal Value3 As Integer, ByVal Value4 As Integer, _
                                      Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim dst As Bitmap = New Bitmap(Source.Width, Source.Height), g As Graphics = FromImage(dst)
        Dim gp As New GraphicsPath() : gp.StartFigure() : gp.AddArc(New Rectangle(0, 0, Value1, Value1), 180, 90)
        gp.AddArc(New Rectangle(Value3 - (Value1 - 1), 0, Value1, Value1), -90, 90)
        gp.AddArc(New Rectangle(Value3 - (Value1 - 1), Value4 - (Value1 - 1), Value1, Value1), 0, 90)
        gp.AddArc(New Rectangle(0, Value4 - (Value1 - 1), Value1, Value1), 90, 90) : gp.CloseFigure()
        With g : .Clip = New Region(gp) : .DrawImage(Source, .VisibleClipBounds) : End With : g.Dispose() : gp.Dispose() : Return dst
    End Function
#End Region

    ''' <summary>
    ''' Enables export only when FolderBox3 names an existing directory and a format is checked; an
    ''' empty folder box fails Directory.Exists and disables the button.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim folderFound As Integer, formatChosen As Integer
        If Directory.Exists(FolderBox3.Text) Then folderFound = 1 Else folderFound = 0
        If RadioButtonB1.Checked = True Or RadioButtonB2.Checked = True Or RadioButtonB3.Checked = True Or RadioButtonB4.Checked = True Then formatChosen = 1 Else formatChosen = 0
        If folderFound = 1 And formatChosen = 1 Then ExportButton3.Enabled = True Else ExportButton3.Enabled = False
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The colour control is hidden while transparent output (CheckBox1) is chosen.
        If CheckBox1.Checked = True Then ColorBox3a.Visible = False Else ColorBox3a.Visible = True
    End Sub

    ''' <summary>
    ''' Alternates Label1 between light grey and blue on each tick: blinkState runs 1, 2, 1, 2...,
    ''' starting from 0, so the first tick gives 1.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        blinkState += 1
        If blinkState > 2 Then blinkState = 1
        Select Case blinkState
            Case 1 : Label1.ForeColor = Color.LightGray
            Case 2 : Label1.ForeColor = Color.DodgerBlue
        End Select
    End Sub

    ''' <summary>
    ''' Polls whether FileBox3 names an existing file and records "1" or "0" in ExistBox1 for the
    ''' export click. When set006 is "1", the flag is still set but the blinking warning stays
    ''' hidden.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If File.Exists(FileBox3.Text) = True Then
            ExistBox1.Text = "1"
            Timer2.Enabled = True
            Label1.Visible = True
            If set006 = "1" Then Timer2.Enabled = False : Label1.Visible = False
        Else
            ExistBox1.Text = "0" : Timer2.Enabled = False : Label1.Visible = False
        End If
    End Sub

#Region "variables"
    Dim xName As String
    Dim xPath As String
    ''' <summary>
    ''' Set at load from set004, with "png" when no format is stored.
    ''' </summary>
    Dim xExt As String
    ''' <summary>
    ''' Phase of the Label1 blink, 0 until Timer2's first tick.
    ''' </summary>
    Dim blinkState As Integer
#End Region
End Class
