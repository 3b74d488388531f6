Imports QuickKut.My

''' <summary>The rules and branches the jobs rest on.</summary>
Public Class RuleTests

    <Fact>
    Public Sub Settings_CreatedWithDefaults_ExistingFileKept_ReadBack()
        Run(Sub()
                NewHome()
                ' Built with "/", while CreateSettings joins with "\" and GetFullPath. The
                ' equality check below shows the two paths agree here.
                Dim file As String = Directory.CreateDirectory(Path.Combine(Home, ".config", "BelteZo", "QuickKut")).FullName & "/settings.xml"
                B01_Create.CreateSettings()
                Assert.Equal(file, MyProject.Forms.Form1.settingsxml)
                B02_Read.ReadSettings()
                ' These are the defaults in the order WinLeft, WinTop, set001 to set006.
                Assert.Equal({"100", "100", "0", "0", "0", "3", "0", "0"}, {B02_Read.set0a, B02_Read.set0b, B02_Read.set001, B02_Read.set002, B02_Read.set003, B02_Read.set004, B02_Read.set005, B02_Read.set006})
                Assert.Equal("800", ReadNode("WinWidth"))
                ' The file is edited on disk and CreateSettings runs again; ReadSettings then
                ' returns the edits, so an existing file is kept.
                IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("<WinLeft>100<", "<WinLeft>321<").Replace("<set005>0<", "<set005>1<"))
                B01_Create.CreateSettings()
                B02_Read.ReadSettings()
                Assert.Equal("321", B02_Read.set0a)
                Assert.Equal("1", B02_Read.set005)
            End Sub)
    End Sub

    <Fact>
    Public Sub Properties_TypedCornerSizeTakenOnlyWhenAWholeNumberInRange()
        Run(Sub()
                Dim f = Start()
                OpenImage(f, 1)
                Dim props = MyProject.Forms.Form2
                ' Only "30" is taken. "2.5", "abc" and "" are not whole numbers, and "99" and "0"
                ' fall outside the slider's range, so ctrl1 stays 30.
                For Each typed In {"30", "2.5", "abc", "", "99", "0"}
                    props.ValueBox2.Text = typed
                    ' Enter is raised through OnKeyDown, as a key press in the box would.
                    Raise(props.ValueBox2, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                    Assert.Equal(30, f.ctrl1)
                Next
                Assert.Equal(30, props.TrackBar2.Value)
                ' Text that is not taken is put back to the slider's value.
                props.ValueBox2.Text = "x1"
                ' A Timer1 tick puts any text that was not taken back to the slider's value.
                Raise(props.Timer1, "OnTick", EventArgs.Empty)
                Assert.Equal("30", props.ValueBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_TransparentRoundRectangle()
        Run(Sub()
                Dim export = ExportWindow(1)
                export.CheckBox1.Checked = True
                ' Checking transparency hides ColorBox3a, and the corner pixel is then exported
                ' with alpha 0.
                Assert.False(export.ColorBox3a.Visible)
                export.ExportButton3.PerformClick()
                Using saved As New Bitmap(Path.Combine(Home, "out", "cat.png"))
                    Assert.Equal(0, saved.GetPixel(0, 0).A)
                    Assert.Equal(Color.Red.ToArgb(), saved.GetPixel(30, 20).ToArgb())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_ExistingFileWarnsAndAsks_Set005Skips_Set006Hides()
        Run(Sub()
                Dim export = ExportWindow(0)
                Dim target As String = export.FileBox3.Text
                export.ExportButton3.PerformClick()
                Dim written As Date = IO.File.GetLastWriteTimeUtc(target)
                Pump()
                ' After the first export the file exists, so ExistBox1 reads "1" and the warning
                ' shows.
                Assert.Equal("1", export.ExistBox1.Text)
                Assert.True(export.Label1.Visible)
                Dim asked As Integer = 0
                Answer(Sub(d)
                           asked += 1
                           Find(Of Button)(d, "No").PerformClick()
                       End Sub)
                ' The 20 ms pause means a rewrite would leave a later write time, so the unchanged
                ' time proves No kept the file.
                Threading.Thread.Sleep(20)
                export.ExportButton3.PerformClick()
                Assert.Equal(1, asked)
                Assert.Equal(written, IO.File.GetLastWriteTimeUtc(target))

                ' With set005 at "1" nothing is asked, and no Answer is armed, so a question here
                ' would block until Run's limit.
                B02_Read.set005 = "1"
                export.ExportButton3.PerformClick()
                Assert.NotEqual(written, IO.File.GetLastWriteTimeUtc(target))

                B02_Read.set006 = "1"
                ' set006 at "1" hides the warning once the Pump lets it refresh.
                Pump()
                Assert.False(export.Label1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_SelectSetsNameAndFolder()
        Run(Sub()
                Dim export = ExportWindow(0)
                Dim chosen As String = Directory.CreateDirectory(Path.Combine(Home, "other")).FullName
                Answer(Sub(d)
                           ' The save dialog opens with "cat.png" in its name box, which is how
                           ' Find locates that box.
                           Find(Of ComboBox)(d, "cat.png").Text = Path.Combine(chosen, "framed.png")
                           Find(Of Button)(d, "Save").PerformClick()
                       End Sub)
                export.SelectButtonB1.PerformClick()
                Assert.Equal(chosen, export.FolderBox3.Text)
                ' The chosen path is split into a folder and a name without its extension, and
                ' Export then writes there.
                Assert.Equal("framed", export.fNameBox3.Text)
                export.ExportButton3.PerformClick()
                Assert.True(IO.File.Exists(Path.Combine(chosen, "framed.png")))
            End Sub)
    End Sub
End Class
