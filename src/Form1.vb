' Implements the main window of an image framing tool. The user picks a frame shape in ListView1
' and opens a picture, and the code clips it to an ellipse or a rounded rectangle. The result is
' shown on PictureBox1 at the chosen zoom and, fitted, as a preview on Form2; Export then passes
' the frame parameters and a proposed output path to Form3. Hidden text boxes hold shared state:
' IndexBox1 has the frame index ("0", "1" or empty), and Form2Box1 becomes "1" once the preview
' has been shown, after which the layout handlers redraw. Each redraw re-reads the file named by
' myFName, builds the frame with xEllipse or xRoundRect using ctrl1 to ctrl4, and sizes it with
' Rescale. Window position and size are written back to the XML settings file named by settingsxml
' as the form moves or is resized.
Imports System.IO
Imports System.Environment
Imports System.Xml
Imports System.Drawing.Drawing2D

Public Class Form1
    ''' <summary>
    ''' These strings are fixed at declaration. CompanyFolder and AppFolder name the two nested
    ''' folders that Form1_Load creates under the user's application data folder. AppTitle becomes
    ''' the window caption and starts the file error messages.
    ''' </summary>
    Public CompanyFolder As String = "BelteZo"
    Public AppFolder As String = "QuickKut"
    Public AppTitle As String = "QuickKut"
    Public AppVersion As String = "1.1.2b"
    Public AppCopyright As String = "2011 © BelteZo"
    Public AppDescription As String = "Whether you want to just trim the corners of a given image or not, QuickKut is a simple solution to frame existing pictures quickly."
    ''' <summary>
    ''' Path of the XML settings file that Form1_Move, Form1_ResizeEnd and
    ''' PreferencesToolStripMenuItem_Click load and save. It has to name a readable file, or those
    ''' handlers fall into their catch blocks.
    ''' </summary>
    Public settingsxml As String
    Public myLength As String

#Region "Startup"
    'Vars
    Private myFName As String
    ''' <summary>
    ''' myFPath holds the full path of the opened image alongside myFName. Export checks that the
    ''' file still exists and builds the output name from it. myFName stays empty until a file is
    ''' opened, and several handlers test it to decide whether anything can be drawn or exported.
    ''' </summary>
    Private myFPath As String
    ''' <summary>
    ''' Frame geometry shared by every redraw and handed to Form3 on export. ctrl1 is the side of
    ''' each corner arc's square in xRoundRect, ctrl2 is passed along as the second value, and ctrl3
    ''' and ctrl4 are the frame's width and height. In this class they are assigned only when a file
    ''' is opened.
    ''' </summary>
    Public ctrl1 As Integer
    Public ctrl2 As Integer
    Public ctrl3 As Integer
    Public ctrl4 As Integer

    ''' <summary>
    ''' Startup runs in a fixed order: the run-window check, the settings folders, settings creation
    ''' and reading, window placement, menu and list setup, then canvas sizing. Open, Properties and
    ''' Export start disabled; IndexBox1_TextChanged and Form2Box1_TextChanged enable them again as
    ''' a frame and a file are chosen.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The seconds elapsed from a fixed reference moment to now decide whether the program
        ' runs. At or above the upper bound, or below the lower one, End stops the whole process
        ' at once, before any folder or window is set up.
        Dim ExpireDate1 As Date = New Date(1980, 1, 1, 0, 0, 0)
        Dim date3 = Date.Now
        Dim SpanIn = date3.Subtract(ExpireDate1)
        Dim Expired As ULong = SpanIn.TotalSeconds

        'Expiration date
        If Expired >= 1012605480 Then
            End 'Expires..
        ElseIf Expired < 1004743080 Then
            End 'Caught Hack
        End If


        'Company folder
        Dim FolderPath1 As String = Path.GetFullPath(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder)
        ' The app folder sits inside the company folder, so the company folder is ensured first.
        ' Both existence checks leave folders from an earlier launch untouched.
        Dim Folder1Exists As Boolean = System.IO.Directory.Exists(FolderPath1)
        If Not Folder1Exists Then
            My.Computer.FileSystem.CreateDirectory(FolderPath1)
        End If

        'App folder
        Dim FolderPath2 As String = Path.GetFullPath(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder)
        Dim Folder2Exists As Boolean = System.IO.Directory.Exists(FolderPath2)
        If Not Folder2Exists Then
            My.Computer.FileSystem.CreateDirectory(FolderPath2)
        End If

        ' CreateSettings runs before ReadSettings, and the window position is taken from set0a and
        ' set0b only after ReadSettings has returned.
        CreateSettings()

        Me.Text = AppTitle

        ReadSettings()
        Me.Left = CInt(set0a)
        Me.Top = CInt(set0b)

        ' An empty or "0" set003 is replaced by the Desktop path. Export later copies set003 into
        ' Form3 as the output folder, and falls back to the Desktop again if that folder no longer
        ' exists.
        If set003 = "" Or set003 = "0" Then
            set003 = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        End If

        ' Open needs a frame chosen in ListView1. Properties needs a file and a frame while
        ' Form2Box1 is not "1". Export also depends on Timer2_Tick, which re-evaluates it on every
        ' tick.
        OpenToolStripMenuItem.Enabled = False
        PropertiesToolStripMenuItem.Enabled = False
        ExportToolStripMenuItem.Enabled = False

        Label1.Text = "Please select a frame"

        'Add to ListView
        ImageList1.Images.Add("imagekey1", My.Resources.Frame01)
        ' The image keys tie each list item to its thumbnail. Item order matters:
        ' ListView1_SelectedIndexChanged stores the selected index in IndexBox1, so Ellipse
        ' becomes "0" and Round rectangle "1", the two values every drawing branch tests.
        ImageList1.Images.Add("imagekey2", My.Resources.Frame02)

        ListView1.Items.Add("Ellipse", "imagekey1")
        ListView1.Items.Add("Round rectangle", "imagekey2")

        'New canvas size
        Dim CanvasSizeW = Me.Width - 40
        ' The split container fills the form less fixed margins of 40 px across and 100 px down,
        ' so an 800 x 600 form gives a 760 x 500 canvas. Form1_Resize and Form1_ResizeEnd repeat
        ' the same arithmetic.
        Dim CanvasSizeH = Me.Height - 100
        SplitContainer1.Width = CanvasSizeW
        SplitContainer1.Height = CanvasSizeH
        ' Index 9 of ComboBox1 is the 100% entry. Setting it raises
        ' ComboBox1_SelectedIndexChanged, which does nothing unless Form2Box1 is already "1".
        Label3.Text = "Canvas size: " & CanvasSizeW & " x " & CanvasSizeH & " px"

        'Set zoom level accordingly
        ComboBox1.SelectedIndex = 9
    End Sub
    ''' <summary>
    ''' Each Move event, which fires repeatedly while the window is dragged, loads, edits and saves
    ''' the whole settings document. The nodes are found by the paths Data/WinLeft and Data/WinTop.
    ''' If either is missing, setting InnerText on Nothing throws and the general catch drops the
    ''' save without a message.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        Dim xmlDoc As XmlDocument = New XmlDocument
        ' With no resolver, loading resolves no external DTDs or entities referenced by the file.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(settingsxml)
            Dim xmlWinLeft As XmlNode = xmlDoc.SelectSingleNode("Data/WinLeft")
            Dim xmlWinTop As XmlNode = xmlDoc.SelectSingleNode("Data/WinTop")
            xmlWinLeft.InnerText = Me.Left
            xmlWinTop.InnerText = Me.Top
            xmlDoc.Save(settingsxml)

        Catch ex As System.IO.FileNotFoundException
            ' Only a missing file is reported to the user; malformed XML ends silently in the next
            ' catch.
            MsgBox("Application has encountered an error in reading its file")

        Catch ex As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Closing fades the window from full opacity down to 20% in seventeen steps of 5 (100, 95, ...
    ''' 20), sleeping 5 ms after each repaint. The fade therefore holds the UI thread for at least
    ''' 85 ms. TimerO is stopped first, and End then terminates the process, which also closes
    ''' Form2, Form3 and any other open window.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TimerO.Enabled = False
        For o As Integer = 100 To 20 Step -5
            Me.Opacity = o / 100
            Me.Refresh()
            Threading.Thread.Sleep(5)
        Next
        End 'Bye
    End Sub

    ''' <summary>
    ''' Fades the window in by a quarter of full opacity per tick, so from zero it takes four ticks
    ''' to become opaque. The form clamps Opacity at 1, so the &gt;= test switches the timer off on
    ''' that fourth tick.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reachable only once IndexBox1 holds a frame index, because IndexBox1_TextChanged enables the
    ''' item then. The chosen file is loaded and the frame for the current index is built twice: at
    ''' the image's own size for PictureBox1 and fitted into Form2.Panel2 for the preview. Form2 is
    ''' then shown and its controls switched to the frame's settings. Load failures show a message;
    ''' any other error is swallowed.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Image Files (bmp, jpg, png, tif)|*.bmp;*.jpg; *.jpeg; *.png; *.tif; *.tiff"
        ' The last folder setting becomes the dialog's starting folder only if it still exists;
        ' otherwise the dialog opens on the Desktop.
        Dim CurrentFolder = B02_Read.set002

        If Not System.IO.Directory.Exists(CurrentFolder) Then
            ofd.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        Else
            ofd.InitialDirectory = CurrentFolder
        End If

        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                myFName = ofd.FileName
                myFPath = System.IO.Path.GetFullPath(ofd.FileName)
                ' Image.FromFile keeps the file open until the image is disposed, so SourceImage
                ' is disposed once both frames are built, and later redraws read the file again.
                Dim SourceImage As Image = Image.FromFile(myFName)

                '-
                WidthBox1.Text = SourceImage.Width
                HeightBox1.Text = SourceImage.Height
                ComboBox1.Enabled = True
                ' WidthBox1 and HeightBox1 now hold the image size, the 100% target. If the
                ' preview is already open and the index was not already 9, this assignment raises
                ' ComboBox1_SelectedIndexChanged. That handler draws the new file with the
                ' previous ctrl3 and ctrl4, and the frame branch below then replaces the image.
                ComboBox1.SelectedIndex = 9 'Default to 100% zoom level
                '-

                PictureBox1.Visible = True
                ' PictureBox1 is sized to the unscaled image, matching the 100% zoom just
                ' selected.
                PictureBox1.Width = SourceImage.Width
                PictureBox1.Height = SourceImage.Height

                Label2.Text = "Dimensions: " & SourceImage.Width & " x " & SourceImage.Height & " px"
                Form2.Label5.Text = "Preview: " & myFName
                PictureBox1.Refresh()

                ' The ellipse spans the whole image from (0,0). The round rectangle keeps the full
                ' size with a 20 px corner, which ctrl1 and ctrl2 hold for either frame, so a switch
                ' to the round rectangle later starts its slider there.
                If IndexBox1.Text = "0" Then
                    ctrl1 = 20
                    ctrl2 = 20
                    ctrl3 = SourceImage.Width
                    ctrl4 = SourceImage.Height
                    ' Each Rescale call disposes the frame it is given, so the canvas and the
                    ' preview each need their own freshly drawn frame. The canvas target WidthBox1
                    ' x HeightBox1 equals the source size here. The preview is fitted into Panel2
                    ' with its aspect kept, and PictureBox2 is then sized to the exact result.
                    PictureBox1.Image = Rescale(xEllipse(SourceImage, 0, 0, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), CInt(WidthBox1.Text), CInt(HeightBox1.Text), InterpolationMode.HighQualityBicubic)
                    Form2.PictureBox2.Image = Rescale(xEllipse(SourceImage, 0, 0, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), Form2.Panel2.Width, Form2.Panel2.Height, InterpolationMode.HighQualityBicubic)
                    Form2.PictureBox2.Width = Form2.PictureBox2.Image.Width
                    Form2.PictureBox2.Height = Form2.PictureBox2.Image.Height
                ElseIf IndexBox1.Text = "1" Then
                    ctrl1 = 20
                    ctrl2 = 20
                    ctrl3 = SourceImage.Width
                    ctrl4 = SourceImage.Height
                    PictureBox1.Image = Rescale(xRoundRect(SourceImage, ctrl1, ctrl2, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), CInt(WidthBox1.Text), CInt(HeightBox1.Text), InterpolationMode.HighQualityBicubic)
                    Form2.PictureBox2.Image = Rescale(xRoundRect(SourceImage, ctrl1, ctrl2, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), Form2.Panel2.Width, Form2.Panel2.Height, InterpolationMode.HighQualityBicubic)
                    Form2.PictureBox2.Width = Form2.PictureBox2.Image.Width
                    Form2.PictureBox2.Height = Form2.PictureBox2.Image.Height
                End If
                SourceImage.Dispose()

                ' On the first showing, Form2 takes the saved position from Form2LBox1 and
                ' Form2TBox1 if both are set. Otherwise it goes half the main window's width to
                ' the right and 50 px below its top, so a 1000 px wide window at Left 100 puts the
                ' preview at Left 600. A saved size in Form2WBox1 and Form2HBox1 is applied the
                ' same way.
                If Form2Box1.Text <> "1" Then 'opens new window Form2 instead of updating main canvas
                    Form2.Show()
                    If Form2LBox1.Text = "" Or Form2TBox1.Text = "" Then
                        Form2.Left = Me.Left + (Me.Width / 2)
                        Form2.Top = Me.Top + 50
                    Else
                        Form2.Left = CInt(Form2LBox1.Text)
                        Form2.Top = CInt(Form2TBox1.Text)
                    End If
                    If Form2WBox1.Text <> "" Or Form2HBox1.Text <> "" Then
                        Form2.Width = CInt(Form2WBox1.Text)
                        Form2.Height = CInt(Form2HBox1.Text)
                    End If
                    ' Setting this flag raises Form2Box1_TextChanged, which disables Properties
                    ' and enables Export. From then on the resize, scroll, splitter, zoom and list
                    ' handlers redraw through myRefresh or myRefresh2.
                    Form2Box1.Text = "1" 'open once and preview will auto update
                Else
                    Form2.Show()
                End If

                ' The two settings groups share the slot at y = 300; the unused one is moved to y
                ' = 1000 and hidden. The ellipse has no corner setting, so its branch leaves
                ' before the slider is configured.
                If IndexBox1.Text = "0" Then
                    Form2.GroupBox2a.Top = 300
                    Form2.GroupBox2b.Top = 1000
                    Form2.GroupBox2a.Visible = True
                    Form2.GroupBox2b.Visible = False
                    Exit Sub
                Else
                    Form2.GroupBox2a.Top = 1000
                    Form2.GroupBox2b.Top = 300
                    Form2.GroupBox2a.Visible = False
                    Form2.GroupBox2b.Visible = True
                End If

                'Limit TrackBar2 value
                Dim maxCorner As Integer = Math.Min(ctrl3, ctrl4)
                ' The slider runs from 1 to the frame's shorter side, for example 1 to 480 for a
                ' 640 x 480 image. Maximum is set before Value because TrackBar rejects a Value
                ' outside its current range. For an image shorter than 20 px on a side, the Value
                ' of 20 is still out of range, and the exception lands in the silent catch.
                Form2.TrackBar2.Minimum = 1
                Form2.TrackBar2.Maximum = maxCorner

                Form2.TrackBar2.Value = ctrl1
                Form2.ValueBox2.Text = ctrl1
                Form2.Label2.Text = "Max: " & maxCorner

            Catch ex As System.IO.FileNotFoundException
                MsgBox(AppTitle & " cannot locate the selected file.")
            Catch ex As System.IO.FileLoadException
                MsgBox(AppTitle & " cannot load the selected file.")
            Catch ex As OutOfMemoryException
                MsgBox(AppTitle & " cannot load the selected file.")
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Returns a new bitmap of the source's size in which only the ellipse inscribed in the
    ''' rectangle (Value1, Value2, Value3, Value4) shows the picture. A new Bitmap starts fully
    ''' transparent, so everything outside the ellipse stays clear. The PictureBox BackColor set by
    ''' the callers shows through there as the frame colour. Callers pass 0, 0 and either ctrl3 and
    ''' ctrl4 or the image size, giving an ellipse that touches all four edges.
    ''' </summary>
    Private Function xEllipse(ByVal Source As Drawing.Image, ByVal Value1 As Integer, ByVal Value2 As Integer, ByVal Value3 As Integer, ByVal Value4 As Integer, Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = InterpolationMode.HighQualityBicubic) As Drawing.Image
        'Targeted Quality - InterpolationMode.HighQualityBicubic
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim tmpResImage As New Bitmap(Source.Width, Source.Height)
        Dim tmpGraphic As Graphics = Graphics.FromImage(tmpResImage)
        Dim imgPath As New Drawing2D.GraphicsPath
        Dim tmpRec As New Rectangle(Value1, Value2, Value3, Value4)
        ' The ellipse is added to a path and turned into a Region so it can serve as the Graphics
        ' clip.
        imgPath.AddEllipse(tmpRec)
        Dim imgRegion As New Region(imgPath)
        tmpGraphic.Clip = imgRegion
        ' VisibleClipBounds is the clip's bounding box within the bitmap, so the whole source is
        ' stretched into the ellipse's bounding rectangle. With that rectangle at (0, 0) and the
        ' image's own size this is a one-to-one copy; a smaller rectangle squeezes the picture
        ' into it.
        tmpGraphic.DrawImage(Source, tmpGraphic.VisibleClipBounds)
        ' The graphics, region and path are disposed once drawing ends. Only the bitmap is
        ' returned, and Rescale disposes it after scaling.
        tmpGraphic.Dispose()
        imgRegion.Dispose()
        imgPath.Dispose()

        Return tmpResImage

    End Function
    ''' <summary>
    ''' Uses the same clipping technique as xEllipse, with a rounded rectangle as the clip. Value1
    ''' is the side of the square that bounds each quarter-circle corner, so it acts as a corner
    ''' diameter, and Value3 and Value4 give the outer width and height. For a 200 x 100 frame with
    ''' Value1 = 20, the right arcs start at x = 200 - 19 = 181 and the bottom arcs at y = 100 - 19
    ''' = 81.
    ''' </summary>
    Private Function xRoundRect(ByVal Source As Drawing.Image, ByVal Value1 As Integer, ByVal Value2 As Integer, ByVal Value3 As Integer, ByVal Value4 As Integer, Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = InterpolationMode.HighQualityBicubic) As Drawing.Image
        'Targeted Quality - InterpolationMode.HighQualityBicubic
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim tmpResImage As New Bitmap(Source.Width, Source.Height)
        Dim tmpGraphic As Graphics = Graphics.FromImage(tmpResImage)
        Dim imgPath As New Drawing2D.GraphicsPath

        'First we are drawing a rounded rectangle in the resulting image
        imgPath.StartFigure()
        ' Angles run clockwise from the positive x axis, so the corners go top-left (180 to 270),
        ' top-right (270 to 360), bottom-right (0 to 90) and bottom-left (90 to 180). Within one
        ' figure, GraphicsPath joins each arc's end to the next arc's start with a straight line,
        ' which forms the top, right and bottom edges.
        imgPath.AddArc(New Rectangle(0, 0, Value1, Value1), 180, 90) 'topLeft
        imgPath.AddArc(New Rectangle(Value3 - (Value1 - 1), 0, Value1, Value1), -90, 90) ' topRight
        imgPath.AddArc(New Rectangle(Value3 - (Value1 - 1), Value4 - (Value1 - 1), Value1, Value1), 0, 90) ' bottomRigth
        imgPath.AddArc(New Rectangle(0, Value4 - (Value1 - 1), Value1, Value1), 90, 90) 'bottomLeft
        ' CloseFigure adds the left edge, from the end of the bottom-left arc back to the start of
        ' the top-left arc.
        imgPath.CloseFigure()
        'Now make the GraphicsPath object
        Dim imgRegion As New Region(imgPath)
        'And in the region we load the one we have made in the graphic path

        ' To make the resulting image retain the graphic drawn by the graphicspath we set the clip property
        tmpGraphic.Clip = imgRegion
        'to complet the expression we draw the source image in the resulting one
        tmpGraphic.DrawImage(Source, tmpGraphic.VisibleClipBounds)
        tmpGraphic.Dispose()
        imgRegion.Dispose()
        imgPath.Dispose()

        Return tmpResImage
    End Function

    ''' <summary>
    ''' Fits Source inside SizeW x SizeH without changing its aspect ratio. The axis with the larger
    ''' ratio gets the full target size and the other axis is scaled to match. Example: 400x200 into
    ''' 100x100 gives ratios 4 and 2, so the result is 100 wide and 200 * 0.25 = 50 high. Equal
    ''' ratios take the target size exactly. Source, a frame just drawn by xEllipse or xRoundRect, is
    ''' released once it is scaled.
    ''' </summary>
    Private Function Rescale(ByVal Source As Drawing.Image, ByVal SizeW As Integer, ByVal SizeH As Integer, Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = InterpolationMode.HighQualityBicubic) As Drawing.Image

        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim tmpSize As New Rectangle

        ' Comparing the two ratios decides which side limits the fit. The computed side is a
        ' Double that becomes an Integer when stored in the Rectangle, rounding halves to even.
        ' For example, 300 x 200 into 100 x 100 gives ratios 3 and 2, so the width is 100 and the
        ' height is 200 / 3 = 66.67, stored as 67.
        If Source.Size.Width / SizeW > Source.Size.Height / SizeH Then
            Dim TmpParam As Double = SizeW / Source.Size.Width
            Dim tmpVal As Double = Source.Size.Height * TmpParam

            tmpSize.Width = SizeW
            tmpSize.Height = tmpVal
        ElseIf Source.Size.Width / SizeW < Source.Size.Height / SizeH Then

            Dim TmpParam As Double = SizeH / Source.Size.Height
            Dim tmpVal As Double = Source.Size.Width * TmpParam

            tmpSize.Width = tmpVal
            tmpSize.Height = SizeH
        Else

            tmpSize.Width = SizeW
            tmpSize.Height = SizeH
        End If

        Dim tmpResImage As New Bitmap(tmpSize.Width, tmpSize.Height)
        Dim tmpGraphic As Graphics = Graphics.FromImage(tmpResImage)
        ' The rectangle stays at (0, 0) with the computed size, so the scaled image fills the new
        ' bitmap exactly, resampled with the requested interpolation mode.
        tmpGraphic.InterpolationMode = Quality
        tmpGraphic.DrawImage(Source, tmpSize)
        tmpGraphic.Dispose()
        Source.Dispose()

        Return tmpResImage

    End Function

    ''' <summary>
    ''' Rebuilds the canvas and the preview from myFName at the image's own size, as Open does, but
    ''' without a file dialog. Form2Box1_TextChanged enables it only while Form2Box1 is not "1" and
    ''' both a file and a frame are set. Unlike Open, it does not reset ctrl1 to ctrl4: the ellipse
    ''' covers the full source size, while the rounded rectangle keeps the current corner and frame
    ''' size.
    ''' </summary>
    Private Sub PropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesToolStripMenuItem.Click
        Try
            Dim SourceImage As Image = Image.FromFile(myFName)
            WidthBox1.Text = SourceImage.Width
            HeightBox1.Text = SourceImage.Height
            PictureBox1.Visible = True
            PictureBox1.Width = SourceImage.Width
            PictureBox1.Height = SourceImage.Height

            Label2.Text = "Dimensions: " & SourceImage.Width & " x " & SourceImage.Height & " px"
            Form2.Label5.Text = "Preview: " & myFName
            PictureBox1.Refresh()
            If IndexBox1.Text = "0" Then
                PictureBox1.Image = Rescale(xEllipse(SourceImage, 0, 0, SourceImage.Width, SourceImage.Height, InterpolationMode.HighQualityBicubic), CInt(WidthBox1.Text), CInt(HeightBox1.Text), InterpolationMode.HighQualityBicubic)
                Form2.PictureBox2.Image = Rescale(xEllipse(SourceImage, 0, 0, SourceImage.Width, SourceImage.Height, InterpolationMode.HighQualityBicubic), Form2.Panel2.Width, Form2.Panel2.Height, InterpolationMode.HighQualityBicubic)
                Form2.PictureBox2.Width = Form2.PictureBox2.Image.Width
                Form2.PictureBox2.Height = Form2.PictureBox2.Image.Height
                ' Areas outside the clip are transparent, so the colour of the matching swatch on
                ' Form2 becomes the visible frame colour on both pictures: cPictureBox2a for the
                ' ellipse, cPictureBox2b for the rounded rectangle.
                PictureBox1.BackColor = Form2.cPictureBox2a.BackColor
                Form2.PictureBox2.BackColor = Form2.cPictureBox2a.BackColor
            ElseIf IndexBox1.Text = "1" Then
                PictureBox1.Image = Rescale(xRoundRect(SourceImage, ctrl1, ctrl2, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), CInt(WidthBox1.Text), CInt(HeightBox1.Text), InterpolationMode.HighQualityBicubic)
                Form2.PictureBox2.Image = Rescale(xRoundRect(SourceImage, ctrl1, ctrl2, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), Form2.Panel2.Width, Form2.Panel2.Height, InterpolationMode.HighQualityBicubic)
                Form2.PictureBox2.Width = Form2.PictureBox2.Image.Width
                Form2.PictureBox2.Height = Form2.PictureBox2.Image.Height
                PictureBox1.BackColor = Form2.cPictureBox2b.BackColor
                Form2.PictureBox2.BackColor = Form2.cPictureBox2b.BackColor
            End If

            If Form2Box1.Text <> "1" Then 'show for first time once
                Form2.Show()
                If Form2LBox1.Text = "" Or Form2TBox1.Text = "" Then
                    ' Without a saved position, the preview is placed at the main window's left
                    ' edge and 50 px below its top, unlike Open, which offsets it by half the
                    ' window width.
                    Form2.Left = Me.Left
                    Form2.Top = Me.Top + 50
                Else
                    Form2.Left = CInt(Form2LBox1.Text)
                    Form2.Top = CInt(Form2TBox1.Text)
                End If
                If Form2WBox1.Text <> "" Or Form2HBox1.Text <> "" Then
                    Form2.Width = CInt(Form2WBox1.Text)
                    Form2.Height = CInt(Form2HBox1.Text)
                End If
                Form2Box1.Text = "1" 'open once and preview will auto update
            Else
                Form2.Show()
            End If

            If IndexBox1.Text = "0" Then
                Form2.GroupBox2a.Top = 300
                Form2.GroupBox2b.Top = 1000
                Form2.GroupBox2a.Visible = True
                Form2.GroupBox2b.Visible = False
                Exit Sub
            Else
                Form2.GroupBox2a.Top = 1000
                Form2.GroupBox2b.Top = 300
                Form2.GroupBox2a.Visible = False
                Form2.GroupBox2b.Visible = True
            End If

            'Limit TrackBar2 value
            Dim maxCorner As Integer = Math.Min(ctrl3, ctrl4)
            Form2.TrackBar2.Minimum = 1
            Form2.TrackBar2.Maximum = maxCorner

            Form2.TrackBar2.Value = ctrl1
            Form2.ValueBox2.Text = ctrl1
            Form2.Label2.Text = "Max: " & maxCorner

        Catch ex As System.IO.FileNotFoundException
            MsgBox(AppTitle & " cannot locate the selected file.")
        Catch ex As System.IO.FileLoadException
            MsgBox(AppTitle & " cannot load the selected file.")
        Catch ex As Exception
            'Do Nothing
        End Try
    End Sub

    'Advanced Functions

    Public Sub myRefresh() 'instead of re-opening myself, i will let my feature paint it automatically...
        ' Redraws both pictures from the file at the current zoom target WidthBox1 x HeightBox1
        ' and the current frame geometry; the picture box sizes are not changed. Any error,
        ' including non-numeric text in the size boxes, is swallowed, so a failed redraw keeps the
        ' old images. The layout handlers call this on each resize, scroll or splitter step while
        ' Form2Box1 is "1", so each step reads the file again.
        If myFName <> "" Then
            Try
                Dim SourceImage As Image = Image.FromFile(myFName)
                ' The previous images are kept so they can be disposed after the new ones are
                ' assigned. The IsNot tests skip disposal when a picture box still holds the same
                ' object, which is the case when IndexBox1 matches neither "0" nor "1".
                Dim OldImage1 As Image = PictureBox1.Image
                Dim OldImage2 As Image = Form2.PictureBox2.Image
                PictureBox1.Refresh()

                If IndexBox1.Text = "0" Then
                    PictureBox1.Image = Rescale(xEllipse(SourceImage, 0, 0, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), CInt(WidthBox1.Text), CInt(HeightBox1.Text), InterpolationMode.HighQualityBicubic)
                    Form2.PictureBox2.Image = Rescale(xEllipse(SourceImage, 0, 0, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), Form2.Panel2.Width, Form2.Panel2.Height, InterpolationMode.HighQualityBicubic)
                    PictureBox1.BackColor = Form2.cPictureBox2a.BackColor
                    Form2.PictureBox2.BackColor = Form2.cPictureBox2a.BackColor
                ElseIf IndexBox1.Text = "1" Then
                    PictureBox1.Image = Rescale(xRoundRect(SourceImage, ctrl1, ctrl2, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), CInt(WidthBox1.Text), CInt(HeightBox1.Text), InterpolationMode.HighQualityBicubic)
                    Form2.PictureBox2.Image = Rescale(xRoundRect(SourceImage, ctrl1, ctrl2, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), Form2.Panel2.Width, Form2.Panel2.Height, InterpolationMode.HighQualityBicubic)
                    PictureBox1.BackColor = Form2.cPictureBox2b.BackColor
                    Form2.PictureBox2.BackColor = Form2.cPictureBox2b.BackColor
                End If
                SourceImage.Dispose()
                If OldImage1 IsNot PictureBox1.Image Then OldImage1.Dispose()
                If OldImage2 IsNot Form2.PictureBox2.Image Then OldImage2.Dispose()

            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Redraw used when the frame choice changes. Like myRefresh, it rebuilds both pictures from
    ''' myFName with ctrl1 to ctrl4. It also makes PictureBox1 visible again, swaps the Form2
    ''' settings groups and resets the corner slider, the same steps that end
    ''' OpenToolStripMenuItem_Click.
    ''' </summary>
    Public Sub myRefresh2() 'refresh version after a new item is selected in 'ListView' script...
        Try
            Dim SourceImage As Image = Image.FromFile(myFName)
            ' ListView1_SelectedIndexChanged hides PictureBox1 when the selection is cleared, and
            ' a switch between items clears it first, so the canvas is made visible again here.
            PictureBox1.Visible = True
            PictureBox1.Refresh()

            If IndexBox1.Text = "0" Then
                PictureBox1.Image = Rescale(xEllipse(SourceImage, 0, 0, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), CInt(WidthBox1.Text), CInt(HeightBox1.Text), InterpolationMode.HighQualityBicubic)
                Form2.PictureBox2.Image = Rescale(xEllipse(SourceImage, 0, 0, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), Form2.Panel2.Width, Form2.Panel2.Height, InterpolationMode.HighQualityBicubic)
                PictureBox1.BackColor = Form2.cPictureBox2a.BackColor
                Form2.PictureBox2.BackColor = Form2.cPictureBox2a.BackColor
            ElseIf IndexBox1.Text = "1" Then
                PictureBox1.Image = Rescale(xRoundRect(SourceImage, ctrl1, ctrl2, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), CInt(WidthBox1.Text), CInt(HeightBox1.Text), InterpolationMode.HighQualityBicubic)
                Form2.PictureBox2.Image = Rescale(xRoundRect(SourceImage, ctrl1, ctrl2, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), Form2.Panel2.Width, Form2.Panel2.Height, InterpolationMode.HighQualityBicubic)
                PictureBox1.BackColor = Form2.cPictureBox2b.BackColor
                Form2.PictureBox2.BackColor = Form2.cPictureBox2b.BackColor
            End If

            ' As in Open, the unused settings group is moved to y = 1000 and hidden, and the
            ' ellipse branch leaves before the slider is configured.
            If IndexBox1.Text = "0" Then
                Form2.GroupBox2a.Top = 300
                Form2.GroupBox2b.Top = 1000
                Form2.GroupBox2a.Visible = True
                Form2.GroupBox2b.Visible = False
                Exit Sub
            Else
                Form2.GroupBox2a.Top = 1000
                Form2.GroupBox2b.Top = 300
                Form2.GroupBox2a.Visible = False
                Form2.GroupBox2b.Visible = True
            End If

            'Limit TrackBar2 value
            Dim maxCorner As Integer = Math.Min(ctrl3, ctrl4)
            ' The slider again spans 1 to the shorter frame side and is set to ctrl1, so the
            ' corner value survives switching from the ellipse to the rounded rectangle and back.
            Form2.TrackBar2.Minimum = 1
            Form2.TrackBar2.Maximum = maxCorner

            Form2.TrackBar2.Value = ctrl1
            Form2.ValueBox2.Text = ctrl1
            Form2.Label2.Text = "Max: " & maxCorner

        Catch ex As System.IO.FileNotFoundException
            MsgBox(AppTitle & " cannot locate the selected file.")
        Catch ex As System.IO.FileLoadException
            MsgBox(AppTitle & " cannot load the selected file.")
        Catch ex As Exception
        End Try
    End Sub
#End Region

    '==================================================================================================================================

#Region "Re-size"
    ''' <summary>
    ''' ResizeEnd fires once when a drag-resize finishes, so WinWidth and WinHeight record only the
    ''' final size. The canvas resizing below repeats what Form1_Resize already did during the drag.
    ''' A missing node throws on InnerText and skips the save silently.
    ''' </summary>
    Private Sub Form1_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        Dim xmlDoc As XmlDocument = New XmlDocument
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(settingsxml)
            Dim xmlWinWidth As XmlNode = xmlDoc.SelectSingleNode("Data/WinWidth")
            Dim xmlWinHeight As XmlNode = xmlDoc.SelectSingleNode("Data/WinHeight")
            xmlWinWidth.InnerText = Me.Width
            xmlWinHeight.InnerText = Me.Height
            xmlDoc.Save(settingsxml)

        Catch ex As System.IO.FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")

        Catch ex As Exception

        Finally

        End Try

        ' The margins match Form1_Load: 40 px across and 100 px down.
        Dim CanvasSizeW2 = Me.Width - 40
        Dim CanvasSizeH2 = Me.Height - 100

        SplitContainer1.Width = CanvasSizeW2
        SplitContainer1.Height = CanvasSizeH2
        Label3.Text = "Canvas size: " & CanvasSizeW2 & " x " & CanvasSizeH2 & " px"

        'Change position of main picture
        If Form2Box1.Text = "1" Then
            myRefresh() 'instead of re-opening myself, i will let my feature paint it automatically...
        End If
    End Sub

    ''' <summary>
    ''' Applies the zoom choice to PictureBox1 only; the Form2 preview keeps its fitted size. The
    ''' chosen percentage multiplies the source size, and the results go into WidthBox1 and
    ''' HeightBox1. myRefresh and myRefresh2 use those boxes as the canvas target too, so the zoom
    ''' persists through later redraws. Nothing happens until Form2Box1 is "1".
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Form2Box1.Text = "1" Then
            Try
                Dim SrcImg As Image = Image.FromFile(myFName)

                '10% 20% 30% 40% 50% 60% 70% 80% 90% 100% 150% 200% 300%
                Dim tmpWdth As Integer
                Dim tmpHght As Integer

                ' Math.Round on a Double rounds halves to even: a 333 px side at 10% is 33.3 and
                ' becomes 33, and a 45 px side is 4.5 and becomes 4. Index 9 is 100%, and 10 to 12
                ' enlarge by 1.5, 2 and 3. Any other index, such as -1 with nothing selected,
                ' falls back to 100%.
                If ComboBox1.SelectedIndex = 0 Then
                    tmpWdth = Math.Round(SrcImg.Width * 0.1)
                    tmpHght = Math.Round(SrcImg.Height * 0.1)
                ElseIf ComboBox1.SelectedIndex = 1 Then
                    tmpWdth = Math.Round(SrcImg.Width * 0.2)
                    tmpHght = Math.Round(SrcImg.Height * 0.2)
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    tmpWdth = Math.Round(SrcImg.Width * 0.3)
                    tmpHght = Math.Round(SrcImg.Height * 0.3)
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    tmpWdth = Math.Round(SrcImg.Width * 0.4)
                    tmpHght = Math.Round(SrcImg.Height * 0.4)
                ElseIf ComboBox1.SelectedIndex = 4 Then
                    tmpWdth = Math.Round(SrcImg.Width * 0.5)
                    tmpHght = Math.Round(SrcImg.Height * 0.5)
                ElseIf ComboBox1.SelectedIndex = 5 Then
                    tmpWdth = Math.Round(SrcImg.Width * 0.6)
                    tmpHght = Math.Round(SrcImg.Height * 0.6)
                ElseIf ComboBox1.SelectedIndex = 6 Then
                    tmpWdth = Math.Round(SrcImg.Width * 0.7)
                    tmpHght = Math.Round(SrcImg.Height * 0.7)
                ElseIf ComboBox1.SelectedIndex = 7 Then
                    tmpWdth = Math.Round(SrcImg.Width * 0.8)
                    tmpHght = Math.Round(SrcImg.Height * 0.8)
                ElseIf ComboBox1.SelectedIndex = 8 Then
                    tmpWdth = Math.Round(SrcImg.Width * 0.9)
                    tmpHght = Math.Round(SrcImg.Height * 0.9)
                ElseIf ComboBox1.SelectedIndex = 9 Then
                    tmpWdth = Math.Round(SrcImg.Width)
                    tmpHght = Math.Round(SrcImg.Height)
                ElseIf ComboBox1.SelectedIndex = 10 Then
                    tmpWdth = Math.Round(SrcImg.Width * 1.5)
                    tmpHght = Math.Round(SrcImg.Height * 1.5)
                ElseIf ComboBox1.SelectedIndex = 11 Then
                    tmpWdth = Math.Round(SrcImg.Width * 2)
                    tmpHght = Math.Round(SrcImg.Height * 2)
                ElseIf ComboBox1.SelectedIndex = 12 Then
                    tmpWdth = Math.Round(SrcImg.Width * 3)
                    tmpHght = Math.Round(SrcImg.Height * 3)
                Else
                    tmpWdth = Math.Round(SrcImg.Width)
                    tmpHght = Math.Round(SrcImg.Height)
                End If

                WidthBox1.Text = tmpWdth
                HeightBox1.Text = tmpHght

                ' The frame bitmap has the source's aspect ratio and both targets were scaled by
                ' the same factor, so Rescale returns the computed size up to rounding.
                If IndexBox1.Text = "0" Then
                    PictureBox1.Image = Rescale(xEllipse(SrcImg, 0, 0, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), tmpWdth, tmpHght, InterpolationMode.HighQualityBicubic)
                ElseIf IndexBox1.Text = "1" Then
                    PictureBox1.Image = Rescale(xRoundRect(SrcImg, ctrl1, ctrl2, ctrl3, ctrl4, InterpolationMode.HighQualityBicubic), tmpWdth, tmpHght, InterpolationMode.HighQualityBicubic)
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fires for every size change, including each step of a drag. It only resizes the canvas and
    ''' redraws, and leaves saving the size to Form1_ResizeEnd.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Dim CanvasSizeW2 = Me.Width - 40
        Dim CanvasSizeH2 = Me.Height - 100

        SplitContainer1.Width = CanvasSizeW2
        SplitContainer1.Height = CanvasSizeH2
        Label3.Text = "Canvas size: " & CanvasSizeW2 & " x " & CanvasSizeH2 & " px"

        'Change position of main picture
        If Form2Box1.Text = "1" Then
            myRefresh() 'instead of re-opening myself, i will let my feature paint it automatically...
        End If

    End Sub

    ''' <summary>
    ''' While the preview is shown, scrolling Panel1 or moving, dragging or resizing the splitter
    ''' redraws both pictures through myRefresh.
    ''' </summary>
    Private Sub Panel1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Panel1.Scroll
        If Form2Box1.Text = "1" Then
            myRefresh() 'instead of re-opening myself, i will let my feature paint it automatically...
        End If
    End Sub

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        If Form2Box1.Text = "1" Then
            myRefresh() 'instead of re-opening myself, i will let my feature paint it automatically...
        End If
    End Sub
    ''' <summary>
    ''' SplitterMoving fires continually during a drag, so the pictures are rebuilt from disk at
    ''' each step.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoving(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterCancelEventArgs) Handles SplitContainer1.SplitterMoving
        If Form2Box1.Text = "1" Then
            myRefresh() 'instead of re-opening myself, i will let my feature paint it automatically...
        End If
    End Sub
    Private Sub Panel2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        If Form2Box1.Text = "1" Then
            myRefresh() 'instead of re-opening myself, i will let my feature paint it automatically...
        End If
    End Sub

    Private Sub SplitContainer1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitContainer1.SizeChanged
        If Form2Box1.Text = "1" Then
            myRefresh() 'instead of re-opening myself, i will let my feature paint it automatically...
        End If
    End Sub
#End Region

    '==================================================================================================================================

#Region "ToolStrip functions"

    ''' <summary>
    ''' With set001 equal to "1" the page opens directly; otherwise the user confirms first.
    ''' Process.Start with a web address hands it to the system's default handler. The other help
    ''' items below follow the same pattern with different pages.
    ''' </summary>
    Private Sub MyAppsWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.apps-site.example/quicktime/eng/quickkut.php") 'Browser not shown yet
        Else
            If MessageBox.Show("Access developer's web site?", "prompt", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.apps-site.example/quicktime/eng/quickkut.php") 'Browser not shown yet
            End If
        End If
    End Sub

    Private Sub UsersGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.apps-site.example/quicktime/eng/quickkut/usersguide.php") 'Browser not shown yet
        Else
            If MessageBox.Show("Access developer's web site?", "prompt", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.apps-site.example/quicktime/eng/quickkut/usersguide.php") 'Browser not shown yet
            End If
        End If
    End Sub

    Private Sub VersionHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionHistoryToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.apps-site.example/quicktime/eng/quickkut.php#history") 'Browser not shown yet
        Else
            If MessageBox.Show("Access developer's web site?", "prompt", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.apps-site.example/quicktime/eng/quickkut.php#history") 'Browser not shown yet
            End If
        End If
    End Sub

    Private Sub SupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://support.apps-site.example/?p=2304") 'Browser not shown yet
        Else
            If MessageBox.Show("Access developer's web site?", "prompt", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://support.apps-site.example/?p=2304") 'Browser not shown yet
            End If
        End If
    End Sub

    ''' <summary>
    ''' The settings file is loaded before anything is shown, as a readability check. If loading
    ''' fails, the message appears and Preferences1 stays hidden.
    ''' </summary>
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(settingsxml)
            PaintBox1.Text = "0" 'load form based on coords from xml not hidden boxes
            Preferences1.Show()
            ' Without a saved position, Preferences1 is aligned with the main window's top and
            ' centred horizontally on it. Both branches work out to Me.Left + (Me.Width -
            ' Preferences1.Width) / 2: for example 100 + (800 - 400) / 2 = 300, or 100 - (400 -
            ' 300) / 2 = 50 when the main window is narrower.
            If (FormPLBox1.Text = "") Or (FormPTBox1.Text = "") Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + (Me.Width - Preferences1.Width) / 2
                Else
                    Preferences1.Left = Me.Left - (Preferences1.Width - Me.Width) / 2
                End If
            Else
                Preferences1.Left = CInt(FormPLBox1.Text)
                Preferences1.Top = CInt(FormPTBox1.Text)
            End If

            FormPBox1.Text = "1" 'Record form's status

        Catch ex As System.IO.FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally

        End Try
    End Sub
    Private Sub AboutMyAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMyAppToolStripMenuItem.Click

        ' ShowDialog blocks the main window until Startup1 is closed.
        Startup1.ShowDialog()

    End Sub

#End Region

    '==================================================================================================================================

#Region "Edit menu functions"

    'Edit
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' Edit commands act on whichever control has focus. RichTextBox and TextBox are separate
        ' subclasses of TextBoxBase, so at most one of the two tests matches, and with any other
        ' control focused nothing happens. Copy, Paste, Select All and Undo below follow the same
        ' pattern.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub
    'Context Menu
    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        ' The context menu items act only on a focused RichTextBox. Timer1_Tick enables them in
        ' its RichTextBox branch and disables them when neither text control has focus.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub

#End Region

    '==================================================================================================================================

#Region "Export menu functions"

    ''' <summary>
    ''' Polls the Export state on each tick. It is enabled only while the preview flag is "1", a
    ''' file is loaded and a frame is chosen.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        'ExportToolStripMenuItem.Enabled
        If Form2Box1.Text = "1" And myFName <> "" And IndexBox1.Text <> "" Then
            ExportToolStripMenuItem.Enabled = True
        Else
            ExportToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Prepares Form3 for export rather than writing a file itself. It shows and positions Form3,
    ''' fills its boxes with the frame geometry, source path, output folder, extension, proposed
    ''' file path, frame colour and corner value, then hides the preview. It does nothing without an
    ''' open preview or file, and reports a source file that was moved or deleted after opening.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        If Form2Box1.Text = "1" Then
            If myFName = "" Then
                Exit Sub
            End If
            If System.IO.File.Exists(myFPath) Then
                Form3.Show()
                ' A saved Form3 position is used only when both coordinates are present; otherwise
                ' Form3 opens at the main window's top-left corner.
                If (Form3LBox1.Text = "") Or (Form3TBox1.Text = "") Then
                    Form3.Left = Me.Left
                    Form3.Top = Me.Top
                Else
                    Form3.Left = CInt(Form3LBox1.Text)
                    Form3.Top = CInt(Form3TBox1.Text)
                End If

                Form3.ValueBox3a.Text = ctrl1 'int
                Form3.ValueBox3b.Text = ctrl2 'int
                Form3.ValueBox3c.Text = ctrl3 'int
                Form3.ValueBox3d.Text = ctrl4 'int

                Form3Box1.Text = "1" 'Record its status

                Form3.SourceBox3.Text = myFPath 'param1 string

                'Folder
                Form3.FolderBox3.Text = B02_Read.set003

                'File
                Dim myNewExt As String
                ' set004 selects the output format: "1" bmp, "2" jpg, "3" png, "4" tif, and any
                ' other value, including empty, gives png.
                Try
                    'define ext for later use
                    If B02_Read.set004 = "1" Then
                        myNewExt = "bmp"
                    ElseIf B02_Read.set004 = "2" Then
                        myNewExt = "jpg"
                    ElseIf B02_Read.set004 = "3" Then
                        myNewExt = "png"
                    ElseIf B02_Read.set004 = "4" Then
                        myNewExt = "tif"
                    Else
                        myNewExt = "png"
                    End If

                    Form3.ExtBox3.Text = myNewExt

                    ' The proposed file keeps the source's base name with the new extension. A
                    ' source named photo.jpeg with set004 "3" becomes photo.png inside the
                    ' preference folder, or on the Desktop if that folder no longer exists.
                    ' FolderBox3 still receives set003 unchanged when the Desktop fallback is
                    ' used.
                    Dim myNewFName As String = Path.GetFileNameWithoutExtension(myFPath)
                    Form3.fNameBox3.Text = myNewFName
                    Dim tmpDest As String = B02_Read.set003 'preference folder
                    If Not Directory.Exists(tmpDest) Then
                        Form3.FileBox3.Text = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & Path.DirectorySeparatorChar & myNewFName & "." & myNewExt 'param2 string
                    Else
                        Form3.FileBox3.Text = tmpDest & Path.DirectorySeparatorChar & myNewFName & "." & myNewExt 'param2 string
                    End If

                    Form3.IndexBox3.Text = IndexBox1.Text

                    If IndexBox1.Text = "0" Then
                        Form3.ColorBox3.BackColor = Form2.cPictureBox2a.BackColor
                        Form3.ColorBox3a.BackColor = Form2.cPictureBox2a.BackColor
                    ElseIf IndexBox1.Text = "1" Then
                        Form3.ColorBox3.BackColor = Form2.cPictureBox2b.BackColor
                        Form3.ColorBox3a.BackColor = Form2.cPictureBox2b.BackColor
                    End If

                    If IndexBox1.Text = "0" Then
                        Form3.InfoBox3a.Text = "-"
                    ElseIf IndexBox1.Text = "1" Then
                        ' Only the rounded rectangle has a corner value, copied from Form2's
                        ' ValueBox2; the other three info boxes read "-" for both frames.
                        Form3.InfoBox3a.Text = Form2.ValueBox2.Text
                    End If
                    If IndexBox1.Text = "0" Then
                        Form3.InfoBox3b.Text = "-"
                    ElseIf IndexBox1.Text = "1" Then
                        Form3.InfoBox3b.Text = "-"
                    End If
                    If IndexBox1.Text = "0" Then
                        Form3.InfoBox3c.Text = "-"
                    ElseIf IndexBox1.Text = "1" Then
                        Form3.InfoBox3c.Text = "-"
                    End If
                    If IndexBox1.Text = "0" Then
                        Form3.InfoBox3d.Text = "-"
                    ElseIf IndexBox1.Text = "1" Then
                        Form3.InfoBox3d.Text = "-"
                    End If

                    If Form2Box1.Text = "1" Then
                        ' Form2 is hidden, not closed, so Form2Box1 stays "1" and the layout
                        ' handlers keep redrawing into the hidden preview.
                        Form2.Hide()
                    End If


                Catch ex As Exception
                    MsgBox("An error has occured")
                End Try

            Else
                MsgBox("The selected file cannot be found")
                Exit Sub

            End If
        End If
    End Sub
#End Region

    '==================================================================================================================================

#Region "Other functions"
    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Me.Close()
    End Sub

    'Edit
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'ToolStripMenuItem
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Timer1 polls the focused control to keep the Edit menu and the context menu in step
            ' with it. For a TextBox, Undo and Select All follow CanUndo and CanSelect, and Cut,
            ' Copy and Paste are enabled without a check. The context menu items keep their
            ' previous state.
            If DirectCast(Me.ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, TextBox).CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            ' For a RichTextBox both menus are driven: the two Undo items follow CanUndo, Redo
            ' follows CanRedo, the context Select All follows CanSelect, and the other edit items
            ' are enabled.
            If DirectCast(Me.ActiveControl, RichTextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).CanSelect Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True
            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True
        Else
            ' With neither text control focused, all eleven edit items handled above are disabled.
            UndoToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
            RedoToolStripMenuItem.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False
        End If

    End Sub

    Private Sub PictureBox0_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox0.Paint
    End Sub


    ''' <summary>
    ''' A ListView selection change can arrive as two events, one clearing the old item and one
    ''' selecting the new. The else branch therefore runs briefly during a switch: IndexBox1
    ''' empties, which disables Open, and PictureBox1 is hidden until myRefresh2 shows it again. The
    ''' item's index becomes the frame code in IndexBox1.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count >= 1 Then
            Label1.Text = "Frame selection: " & ListView1.SelectedItems(0).SubItems(0).Text
            Label1.ForeColor = Color.Black
            IndexBox1.Text = ListView1.SelectedItems(0).Index
            If Form2Box1.Text = "1" Then
                myRefresh2()
            End If
        Else
            Label1.Text = "Please select a frame"
            IndexBox1.Text = ""
            Label1.ForeColor = Color.DarkGray
            PictureBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' IndexBox1 is the only gate for Open: a file can be chosen only once a frame is selected.
    ''' </summary>
    Private Sub IndexBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexBox1.TextChanged
        'OpenToolStripMenuItem.Enabled
        If IndexBox1.Text = "" Then
            OpenToolStripMenuItem.Enabled = False
        Else
            OpenToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' When the preview flag becomes "1", Properties is disabled and Export is enabled if a file is
    ''' loaded. Otherwise Properties is offered only with both a file and a frame. Timer2_Tick
    ''' re-evaluates Export on every tick, so the state set here can change at the next tick.
    ''' </summary>
    Private Sub Form2Box1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form2Box1.TextChanged
        If Form2Box1.Text = "1" Then
            PropertiesToolStripMenuItem.Enabled = False
            If myFName <> "" Then
                ExportToolStripMenuItem.Enabled = True
            End If
        Else
            If myFName <> "" And IndexBox1.Text <> "" Then
                PropertiesToolStripMenuItem.Enabled = True
            Else
                PropertiesToolStripMenuItem.Enabled = False
            End If
        End If
    End Sub

#End Region

End Class
