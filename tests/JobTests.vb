Imports System.Diagnostics
Imports QuickKut.My

''' <summary>One short test a job, numbered as in JOBS.md.</summary>
Public Class JobTests

    <Fact>
    Public Sub Job01_StartEndsAtTheExpiryCheck()
        ' With UseShellExecute off, the child process inherits this process's environment,
        ' including the HOME that NewHome just set.
        NewHome()
        ' Runs the real program under mono with Form1_Load left intact; the quotes keep a
        ' BaseDirectory that contains spaces as one argument.
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuickKut.exe") & """") With {.UseShellExecute = False}
        ' MONO_IOMAP set to all makes Mono accept backslashes and any letter case in paths, as
        ' built with "\" in CreateSettings.
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p As Process = Process.Start(psi)
            ' The program is expected to end by itself with exit code 0 within 20 seconds.
            Assert.True(p.WaitForExit(20000), "the program did not end by itself")
            Assert.Equal(0, p.ExitCode)
        End Using
        ' The check comes before the settings folder is made.
        Assert.False(Directory.Exists(Path.Combine(Home, ".config", "BelteZo")))
    End Sub

    <Fact>
    Public Sub Job02_MovingAndResizingAreKept()
        Run(Sub()
                Dim f = Start()
                ' A move alone, followed by a Pump, is expected to have written WinLeft and WinTop
                ' to the file.
                f.Left = 150
                f.Top = 160
                Pump()
                Assert.Equal("150", ReadNode("WinLeft"))
                Assert.Equal("160", ReadNode("WinTop"))
                f.Size = New Size(900, 600)
                ' Setting Size does not end a drag, so OnResizeEnd is raised by hand. After it,
                ' the new size is expected in the file and the canvas is expected at 900 - 40 by
                ' 600 - 100.
                Raise(f, "OnResizeEnd", EventArgs.Empty)
                Assert.Equal("900", ReadNode("WinWidth"))
                Assert.Equal("600", ReadNode("WinHeight"))
                Assert.Equal("Canvas size: 860 x 500 px", f.Label3.Text)
                ' With a picture open, a resize redraws it and lets the picture shown before go.
                OpenImage(f, 0)
                Dim before As Image = f.PictureBox1.Image
                f.Size = New Size(950, 650)
                Assert.NotSame(before, f.PictureBox1.Image)
                ' GDI+ throws ArgumentException when a property of a disposed Image is read, which
                ' shows the old picture was disposed.
                Assert.Throws(Of ArgumentException)(Function() before.Width)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job03_ChoosingAFrame()
        Run(Sub()
                Dim f = Start()
                Assert.False(f.OpenToolStripMenuItem.Enabled)
                ' Selecting item 1 fires the ListView's selection handling: the label, an
                ' IndexBox1 of "1" and the enabled Open item are checked, then deselecting undoes
                ' all three.
                f.ListView1.Items(1).Selected = True
                Assert.Equal("Frame selection: Round rectangle", f.Label1.Text)
                Assert.Equal("1", f.IndexBox1.Text)
                Assert.True(f.OpenToolStripMenuItem.Enabled)
                f.ListView1.Items(1).Selected = False
                Assert.Equal("Please select a frame", f.Label1.Text)
                Assert.False(f.OpenToolStripMenuItem.Enabled)
                ' Opened with the ellipse, then the round rectangle picked: its corner slider is set up.
                OpenImage(f, 0)
                f.ListView1.Items(1).Selected = True
                ' The picture is 60 x 40, so the slider's maximum is 40, the shorter side, and its
                ' value is 20.
                Assert.Equal(20, MyProject.Forms.Form2.TrackBar2.Value)
                Assert.Equal("Max: 40", MyProject.Forms.Form2.Label2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job04_OpenFramesThePicture()
        Run(Sub()
                Dim f = Start()
                OpenImage(f, 0)
                Dim shown As Bitmap = f.PictureBox1.Image
                ' The ellipse leaves the corner pixel of the 60 x 40 picture fully transparent,
                ' while the centre pixel at (30, 20) keeps the red.
                Assert.Equal(0, shown.GetPixel(0, 0).A)
                Assert.Equal(Color.Red.ToArgb(), shown.GetPixel(30, 20).ToArgb())
                Assert.Equal("Dimensions: 60 x 40 px", f.Label2.Text)
                Assert.True(MyProject.Forms.Form2.Visible)
                Assert.NotNull(MyProject.Forms.Form2.PictureBox2.Image)
                Assert.EndsWith("cat.png", MyProject.Forms.Form2.Label5.Text)
                ' For the round rectangle the corner slider goes up to the shorter side.
                OpenImage(f, 1)
                Assert.Equal(40, MyProject.Forms.Form2.TrackBar2.Maximum)
                Assert.Equal(20, MyProject.Forms.Form2.TrackBar2.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job04_OpenStartsInTheSet002Folder()
        Run(Sub()
                Dim f = Start()
                OpenImage(f, 0)
                ' set002 is changed after the first opening. The second dialog is given only the
                ' bare name "cat.png", and Label2 is cleared first, so the dimensions reappear
                ' only if the dialog started in Home and the picture was loaded again.
                B02_Read.set002 = Home
                ' The name alone is found only where the dialog starts.
                Answer(Sub(d)
                           Find(Of ComboBox)(d, "").Text = "cat.png"
                           Find(Of Button)(d, "Open").PerformClick()
                       End Sub)
                f.Label2.Text = ""
                f.OpenToolStripMenuItem.PerformClick()
                Assert.Equal("Dimensions: 60 x 40 px", f.Label2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job05_Zoom()
        Run(Sub()
                Dim f = Start()
                OpenImage(f, 0)
                ' Index 4 is expected to show the 60 x 40 picture at half size, 30 x 20, in both
                ' boxes and in the image.
                f.ComboBox1.SelectedIndex = 4
                Assert.Equal("30", f.WidthBox1.Text)
                Assert.Equal("20", f.HeightBox1.Text)
                Assert.Equal(New Size(30, 20), f.PictureBox1.Image.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job06_PropertiesColourAndCorner()
        Run(Sub()
                Dim f = Start()
                OpenImage(f, 0)
                Dim props = MyProject.Forms.Form2
                props.ComboBox2a.SelectedIndex = 7
                Assert.Equal(Color.Blue, props.cPictureBox2a.BackColor)
                Assert.Equal(Color.Blue, f.PictureBox1.BackColor)
                ' Custom color: the colour dialog, accepted as it comes up.
                Answer(Sub(d) Find(Of Button)(d, "OK").PerformClick())
                props.ComboBox2a.SelectedIndex = 1
                Assert.NotEqual(Color.Blue, props.cPictureBox2a.BackColor)
                Assert.Equal(props.cPictureBox2a.BackColor, f.PictureBox1.BackColor)

                OpenImage(f, 1)
                props.ComboBox2b.SelectedIndex = 51
                Assert.Equal(Color.Red, props.cPictureBox2b.BackColor)
                ' Pixel (5, 5), near a corner, shows the red frame while the corner is small.
                ' After the corner size is raised to 40, that pixel is expected to be transparent.
                Assert.Equal(Color.Red.ToArgb(), CType(f.PictureBox1.Image, Bitmap).GetPixel(5, 5).ToArgb())
                props.TrackBar2.Value = 40
                ' Setting Value raises ValueChanged but not Scroll, so OnScroll is raised by hand
                ' as a drag would.
                Raise(props.TrackBar2, "OnScroll", EventArgs.Empty)
                Assert.Equal(40, f.ctrl1)
                Assert.Equal("40", props.ValueBox2.Text)
                Assert.Equal(0, CType(f.PictureBox1.Image, Bitmap).GetPixel(5, 5).A)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job07_ShowPropertiesAgain()
        Run(Sub()
                Dim f = Start()
                OpenImage(f, 0)
                MyProject.Forms.Form2.Close()
                Pump()
                ' Closing Form2 is expected to report "0" in Form2Box1; reopening through the menu
                ' reports "1" and shows the preview again.
                Assert.Equal("0", f.Form2Box1.Text)
                Assert.True(f.PropertiesToolStripMenuItem.Enabled)
                f.PropertiesToolStripMenuItem.PerformClick()
                Assert.True(MyProject.Forms.Form2.Visible)
                Assert.NotNull(MyProject.Forms.Form2.PictureBox2.Image)
                Assert.Equal("1", f.Form2Box1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job08_ExportWindowFilled()
        Run(Sub()
                Dim f = Start()
                Dim img = OpenImage(f, 0)
                MyProject.Forms.Form2.ComboBox2a.SelectedIndex = 7
                f.ExportToolStripMenuItem.PerformClick()
                Pump()
                Dim export = MyProject.Forms.Form3
                Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                Assert.Equal(img, export.SourceBox3.Text)
                ' With set003 at its "0" default, Start's fallback makes the Desktop the export
                ' folder. The default set004 of "3" gives png and RadioButtonB3.
                Assert.Equal(desktop, export.FolderBox3.Text)
                Assert.Equal("cat", export.fNameBox3.Text)
                Assert.Equal("png", export.ExtBox3.Text)
                Assert.True(export.RadioButtonB3.Checked)
                Assert.Equal(Path.Combine(desktop, "cat.png"), export.FileBox3.Text)
                Assert.Equal(Color.Blue, export.ColorBox3.BackColor)
                ' The Properties window is hidden while Export is open and shown again once Export
                ' closes.
                Assert.False(MyProject.Forms.Form2.Visible)
                export.Close()
                Pump()
                Assert.True(MyProject.Forms.Form2.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job09_ExportWritesTheFramedPicture()
        Run(Sub()
                Dim export = ExportWindow(0)
                export.ExportButton3.PerformClick()
                Using saved As New Bitmap(Path.Combine(Home, "out", "cat.png"))
                    ' The ellipse leaves the corner pixel outside the picture, so in the exported
                    ' file it carries the blue frame colour while the centre stays red.
                    Assert.Equal(Color.Blue.ToArgb(), saved.GetPixel(0, 0).ToArgb())
                    Assert.Equal(Color.Red.ToArgb(), saved.GetPixel(30, 20).ToArgb())
                End Using
                Pump()
                ' After a Pump the warning label shows, because the file just written now exists.
                Assert.True(export.Label1.Visible)
                ' A format whose file does not exist takes the warning away, and Export does not ask.
                export.RadioButtonB4.Checked = True
                Assert.Equal(Path.Combine(Home, "out", "cat.tif"), export.FileBox3.Text)
                Pump()
                Assert.False(export.Label1.Visible)
                Dim asked As Boolean = False
                Answer(Sub(d)
                           asked = True
                           Find(Of Button)(d, "Yes").PerformClick()
                       End Sub)
                export.ExportButton3.PerformClick()
                ' Answer stays armed but never fires, since no cat.tif exists yet and so no
                ' question is asked.
                Assert.False(asked)
                Using saved As Image = Image.FromFile(export.FileBox3.Text)
                    ' ImageFormat equality compares format Guids, so this checks the file really
                    ' is TIFF, not just named .tif.
                    Assert.Equal(Imaging.ImageFormat.Tiff, saved.RawFormat)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Job10_Preferences()
        Run(Sub()
                Dim f = Start()
                f.PreferencesToolStripMenuItem.PerformClick()
                Dim prefs = MyProject.Forms.Preferences1
                ' Preferences1_Load shows the defaults: set004 of "3" checks RadioButtonP3, and
                ' set003 of "0" appears as the literal text.
                Assert.True(prefs.RadioButtonP3.Checked)
                Assert.Equal("0", prefs.FolderBoxP3.Text)
                prefs.RadioButtonP1.Checked = True
                prefs.FolderBoxP3.Text = Home
                prefs.CheckBoxP5.Checked = True
                prefs.Left = 220
                ' Save writes the file and calls ReadSettings, so B02_Read's fields change at
                ' once. On closing, FormClosing records Left 220 in Form1's boxes.
                prefs.SaveButtonP.PerformClick()
                Pump()
                Assert.Equal("1", ReadNode("set004"))
                Assert.Equal(Home, ReadNode("set003"))
                Assert.Equal("1", ReadNode("set005"))
                Assert.Equal("1", B02_Read.set004)
                Assert.Equal("1", B02_Read.set005)
                ' The Export window follows set004 and set003 at once.
                OpenImage(f, 0)
                f.ExportToolStripMenuItem.PerformClick()
                Assert.True(MyProject.Forms.Form3.RadioButtonB1.Checked)
                ' With set004 now "1", the Export window picks RadioButtonB1 and a .bmp name in
                ' the new set003 folder.
                Assert.Equal(Path.Combine(Home, "cat.bmp"), MyProject.Forms.Form3.FileBox3.Text)
                ' A second opening comes up where the first was closed.
                f.PreferencesToolStripMenuItem.PerformClick()
                ' The second opening comes up at Left 220 and shows the saved format.
                Assert.Equal(220, MyProject.Forms.Preferences1.Left)
                Assert.True(MyProject.Forms.Preferences1.RadioButtonP1.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job11_About()
        Run(Sub()
                Dim f = Start()
                Dim seen As String = ""
                Answer(Sub(d)
                           For Each c As Control In d.Controls
                               seen &= c.Text & "|"
                           Next
                           Find(Of Button)(d, "OK").PerformClick()
                       End Sub)
                f.AboutMyAppToolStripMenuItem.PerformClick()
                Assert.Contains("QuickKut 1.1.2b|", seen)
                Assert.Contains(f.AppCopyright & "|", seen)
                Assert.Contains(f.AppDescription & "|", seen)
                Assert.False(MyProject.Forms.Startup1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job12_WebPagesAskFirst()
        Run(Sub()
                Dim f = Start()
                Dim asked As String = Nothing
                ' The dialog's title is recorded and No is clicked, so the test only checks that
                ' the user's guide asks first.
                Answer(Sub(d)
                           asked = d.Text
                           Find(Of Button)(d, "No").PerformClick()
                       End Sub)
                f.UsersGuideToolStripMenuItem.PerformClick()
                Assert.Equal("prompt", asked)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job13_EditInThePropertiesAndExportWindows()
        Run(Sub()
                Dim f = Start()
                OpenImage(f, 1)
                Dim props = MyProject.Forms.Form2
                ' Focus is put in ValueBox2 and given a Pump before the Edit items act on it. Cut
                ' empties the box and Paste brings the 20 back from the clipboard.
                props.ActiveControl = props.ValueBox2
                Pump()
                props.SelectAllToolStripMenuItem.PerformClick()
                props.CutToolStripMenuItem.PerformClick()
                Assert.Equal("", props.ValueBox2.Text)
                props.PasteToolStripMenuItem.PerformClick()
                Assert.Equal("20", props.ValueBox2.Text)

                f.ExportToolStripMenuItem.PerformClick()
                Dim export = MyProject.Forms.Form3
                export.ActiveControl = export.fNameBox3
                Pump()
                export.SelectAllToolStripMenuItem.PerformClick()
                export.CopyToolStripMenuItem.PerformClick()
                ' Text copied from fNameBox3 is pasted over all of ExtBox3, so the extension box
                ' then reads "cat".
                export.ActiveControl = export.ExtBox3
                Pump()
                export.SelectAllToolStripMenuItem.PerformClick()
                export.PasteToolStripMenuItem.PerformClick()
                Assert.Equal("cat", export.ExtBox3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job14_ExitEndsTheProgram()
        ' Runs this test assembly itself as a program, with the Main below. Both streams are
        ' redirected and read asynchronously, so a full pipe cannot stall the child before
        ' WaitForExit.
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuickKut.Tests.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p As Process = Process.Start(psi)
            Dim output = p.StandardOutput.ReadToEndAsync()
            Dim errors = p.StandardError.ReadToEndAsync()
            Assert.True(p.WaitForExit(30000), "File > Exit did not end the program")
            Assert.Contains("Properties open", output.Result)
            Assert.DoesNotContain("Exception", output.Result & errors.Result)
            ' Main prints "ended without" only if Application.Run returns, so its absence shows
            ' the process ended on the way out through Exit.
            Assert.DoesNotContain("ended without", output.Result)
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ''' <summary>Job 14's program: started behind the check, it opens a picture, then clicks File > Exit, the main window running as My.Application runs it.</summary>
    <STAThread>
    Public Shared Sub Main()
        ' Main is on an STA thread through STAThread, so it calls Start directly, without Run.
        Dim f = Start()
        OpenImage(f, 0)
        If MyProject.Forms.Form2.Visible Then Console.WriteLine("Properties open")
        ' Clicks File > Exit 300 ms after the loop starts; Application.Run makes f the main form.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub() f.QuitToolStripMenuItem.PerformClick()
        t.Start()
        System.Windows.Forms.Application.Run(f)
        Console.WriteLine("ended without Form1_FormClosed")
    End Sub
End Class
