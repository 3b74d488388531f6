Imports System.Reflection
Imports System.Threading
Imports QuickKut.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs on a thread of its own, so it gets fresh default forms (My.Forms), with HOME
''' and XDG_CONFIG_HOME in a new temp folder. The program starts as Form1_Load leaves it after its
''' expiry check, which no test runs.
''' </summary>
Module Harness
    ''' <summary>
    ''' Temp folder made by NewHome for the current test; OpenImage, ExportWindow and several tests
    ''' write their pictures and output under it.
    ''' </summary>
    Public Home As String

    ''' <summary>
    ''' Runs body on a new STA thread and waits for it. An exception thrown by body is caught there
    ''' and kept, then rethrown on the calling thread once the thread has joined, so xunit reports
    ''' it as the test's failure.
    ''' </summary>
    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     body()
                                 Catch ex As Exception
                                     failure = ex
                                 Finally
                                     ' This runs in Finally, so windows are disposed even after a
                                     ' failure. ToList copies OpenForms first, because disposing a
                                     ' form takes it out of that collection while it is being
                                     ' walked.
                                     For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                         f.Dispose()
                                     Next
                                 End Try
                             End Sub)
        ' The apartment state has to be set before Start; it cannot be changed once the thread
        ' runs.
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ' A body stuck in a modal dialog that no Answer closes fails here after 60 seconds instead
        ' of hanging the run.
        Assert.True(ui.Join(60000), "the test did not end")
        ' The failure is wrapped as InnerException, so its own stack trace is still reported.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public Sub NewHome()
        ' A GUID in "N" form gives a new folder on every call, so no settings file from an earlier
        ' test is found.
        Home = Path.Combine(Path.GetTempPath(), "qk-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Home)
        ' RuleTests expects settings.xml under Home/.config, so ApplicationData is taken from
        ' XDG_CONFIG_HOME here.
        Environment.SetEnvironmentVariable("HOME", Home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Home, ".config"))
    End Sub

    ''' <summary>Form1 shown, its Load handler taken off, then what Form1_Load does after the check.</summary>
    Public Function Start() As Form1
        NewHome()
        Dim f As Form1 = MyProject.Forms.Form1
        ' CreateDelegate builds a delegate with the same target and method as the one the Handles
        ' clause attached, and delegates with equal target and method compare equal. RemoveHandler
        ' can therefore find that delegate and drop it, and Show later raises Load with no
        ' handler.
        Dim load As EventHandler = [Delegate].CreateDelegate(GetType(EventHandler), f, GetType(Form1).GetMethod("Form1_Load", BindingFlags.NonPublic Or BindingFlags.Instance))
        RemoveHandler f.Load, load
        Dim appData As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' Form1_Load makes this folder before CreateSettings runs, and XmlDocument.Save does not
        ' create missing folders.
        Directory.CreateDirectory(Path.GetFullPath(appData & "\" & f.CompanyFolder & "\" & f.AppFolder))
        B01_Create.CreateSettings()
        f.Text = f.AppTitle
        B02_Read.ReadSettings()
        ' CInt turns the default "100" into 100; text that is not a number in WinLeft would throw
        ' here.
        f.Left = CInt(B02_Read.set0a)
        f.Top = CInt(B02_Read.set0b)
        ' This is the same Desktop fallback SaveButtonP_Click applies to an empty or "0" set003.
        If B02_Read.set003 = "" Or B02_Read.set003 = "0" Then B02_Read.set003 = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        f.OpenToolStripMenuItem.Enabled = False
        f.PropertiesToolStripMenuItem.Enabled = False
        f.ExportToolStripMenuItem.Enabled = False
        f.Label1.Text = "Please select a frame"
        f.ImageList1.Images.Add("imagekey1", Global.QuickKut.My.Resources.Resources.Frame01)
        f.ImageList1.Images.Add("imagekey2", Global.QuickKut.My.Resources.Resources.Frame02)
        ' Item 0 is the ellipse and item 1 the round rectangle; these are the frame indexes
        ' OpenImage and ExportWindow take.
        f.ListView1.Items.Add("Ellipse", "imagekey1")
        f.ListView1.Items.Add("Round rectangle", "imagekey2")
        ' The canvas is the window less 40 in width and 100 in height, so for a 900 x 600 window
        ' the label reads 860 x 500.
        f.SplitContainer1.Width = f.Width - 40
        f.SplitContainer1.Height = f.Height - 100
        f.Label3.Text = "Canvas size: " & (f.Width - 40) & " x " & (f.Height - 100) & " px"
        f.ComboBox1.SelectedIndex = 9
        f.Show()
        ' Lets Load, layout and any queued messages run before a test touches the form.
        Pump()
        Return f
    End Function

    ''' <summary>
    ''' Runs the message loop for ms milliseconds by calling DoEvents every 10 ms, so timers and
    ''' queued messages fire on this thread between test steps.
    ''' </summary>
    Public Sub Pump(Optional ByVal ms As Integer = 300)
        Dim stopAt As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < stopAt
            System.Windows.Forms.Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Answers the next modal dialog as a person would, once it is up.</summary>
    Public Sub Answer(ByVal act As Action(Of Form))
        ' A WinForms timer ticks through whichever message loop is running, including a modal
        ' dialog's loop. act therefore runs while ShowDialog is still blocking the caller. The
        ' timer must be armed before the click that opens the dialog.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal)
                               If dlg Is Nothing Then Exit Sub
                               ' The timer stops before act, so it answers one dialog only, and a
                               ' dialog that act itself opens is left alone.
                               t.Stop()
                               act(dlg)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Depth-first search for the first control of type T whose text, with "&amp;" mnemonic markers
    ''' removed, equals text. For example, "Open" matches a button labelled "&amp;Open", and Nothing
    ''' as text matches any T.
    ''' </summary>
    Public Function Find(Of T As Control)(ByVal parent As Control, Optional ByVal text As String = Nothing) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso (text Is Nothing OrElse c.Text.Replace("&", "") = text) Then Return c
            ' Returns the first match at any depth, in Controls order.
            Dim inner As T = Find(Of T)(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Raises a control's event as the window system would, through its On... method.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        ' Invokes the protected On... method with args, so handlers run as if the window system
        ' had raised the event. A wrong name makes GetMethod return Nothing, and Invoke then
        ' fails.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>Makes a w x h red picture, picks frame index, and opens it through File > Open.</summary>
    Public Function OpenImage(ByVal f As Form1, ByVal frame As Integer, Optional ByVal w As Integer = 60, Optional ByVal h As Integer = 40) As String
        ' Every call writes the same Home/cat.png, overwriting the picture from any earlier call.
        Dim img As String = Path.Combine(Home, "cat.png")
        Using b As New Bitmap(w, h)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(Color.Red)
            End Using
            b.Save(img)
        End Using
        ' A frame has to be picked before File > Open, since Job03 shows Open is disabled while
        ' nothing is selected.
        f.ListView1.Items(frame).Selected = True
        Answer(Sub(d)
                   ' The file-name box is the one ComboBox in the dialog whose text is empty.
                   Find(Of ComboBox)(d, "").Text = img
                   Find(Of Button)(d, "Open").PerformClick()
               End Sub)
        f.OpenToolStripMenuItem.PerformClick()
        Pump()
        Return img
    End Function

    ''' <summary>The Export window for a blue-framed red picture, exporting to Home/out.</summary>
    Public Function ExportWindow(ByVal frame As Integer) As Form3
        Dim f = Start()
        OpenImage(f, frame)
        ' Index 7 is the blue frame colour, as Job06 asserts; Job08 shows the Export window takes
        ' it up.
        MyProject.Forms.Form2.ComboBox2a.SelectedIndex = 7
        ' set003 is set directly, not through Preferences, so Export writes under Home/out.
        ' FullName is the folder's absolute path.
        B02_Read.set003 = Directory.CreateDirectory(Path.Combine(Home, "out")).FullName
        f.ExportToolStripMenuItem.PerformClick()
        Pump()
        Return MyProject.Forms.Form3
    End Function

    ''' <summary>
    ''' Reads straight from settings.xml on disk rather than from B02_Read's fields, so tests see
    ''' what was actually saved. A missing node makes InnerText throw.
    ''' </summary>
    Public Function ReadNode(ByVal name As String) As String
        Dim xmlDoc As New Xml.XmlDocument
        xmlDoc.Load(MyProject.Forms.Form1.settingsxml)
        Return xmlDoc.SelectSingleNode("Data/" & name).InnerText
    End Function
End Module
